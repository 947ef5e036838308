''' <summary>
''' Edits one existing event record in a dialog: the caller sets IdRecord, and on load the form
''' fills its lists, fetches the matching row from the events table and copies its columns into the
''' controls. The row is kept in m_drEvent, so UpdateButton can write the control values back into
''' that same row, accept the changes and refresh the DataStore before closing with OK. ExitButton
''' closes with Cancel and leaves the row untouched. Empty text fields and a zero run time are
''' stored as DBNull, and a loaded DBNull leaves the control at its default.
''' </summary>
Public Class EventFrm


    Private m_IdRecord As Integer               '  Record index in dataset
    ''' <summary>
    ''' ShowFrm fetches this row and UpdateRecord writes into it. The form edits the DataTable's row
    ''' directly rather than a copy.
    ''' </summary>
    Private m_drEvent As DataRow                '  Row with event data


    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub


    Private Sub EventFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' InitFrmCntrl must run first, because ShowFrm selects a series by its id and needs the
        ' series items already in the list.
        Call InitFrmCntrl()
        Call ShowFrm()

    End Sub


    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click

        ' The caller reads DialogResult to tell a cancelled edit from a saved one.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()

    End Sub


    Private Sub UpdateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateButton.Click

        Call UpdateRecord()
        ' UpdateRecord has already changed the row by now, so OK tells the caller the data
        ' changed.
        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    '  Populate form and its controls
    '
    Private Sub ShowFrm()

        ' The filter is built from IdRecord, so an id of 7 gives "indEvent = 7". If no row
        ' matches, indexing the empty result throws, so IdRecord must name an existing event
        ' before the form loads.
        Dim sel As String = "indEvent = " & CStr(Me.IdRecord)

        '  Select record with specific event ID
        '
        Me.m_drEvent = DataStore.Database.Tables(MainFrm.FNEvents).Select(sel)(0)

        '  Add list items to EventComboBox
        '
        Me.EventComboBox.Items.Add(New ComboItem(StringLookup.GetString(-508883845), StringLookup.GetString(-508883869)))
        Me.EventComboBox.Items.Add(New ComboItem(StringLookup.GetString(-508883839), StringLookup.GetString(-508883831)))
        Me.EventComboBox.Items.Add(New ComboItem(StringLookup.GetString(-508883800), StringLookup.GetString(-508883824)))

        '  Add list items to ModelComboBox
        '
        Me.ModelComboBox.Items.Add(String.Empty)

        Dim drnRow As DataRow

        For Each drnRow In DataStore.Database.Tables(StringLookup.GetString(-508887005)).Rows

            ' Each row of the lookup table adds one entry after the empty entry at index 0. That
            ' empty entry is how "no model" is shown and later saved as DBNull.
            Me.ModelComboBox.Items.Add(drnRow(StringLookup.GetString(-508886746)))

        Next

        Me.ModelComboBox.SelectedIndex = 0

        '  Load the common attributes of events
        '
        Me.EventDatePicker.Value = CDate(Me.m_drEvent(StringLookup.GetString(-508886453)))
        Me.EventComboBox.SelectItemById(CStr(m_drEvent(StringLookup.GetString(-508885946))))

        ' A DBNull run time leaves RunTimeBox at its default, and UpdateRecord turns a zero total
        ' back into DBNull.
        If Not (Me.m_drEvent(StringLookup.GetString(-508886436)) Is System.DBNull.Value) Then Me.RunTimeBox.SetTotalSeconds(CInt(Me.m_drEvent(StringLookup.GetString(-508886436))))
        Me.TemperatureTextBox.Text = DataStore.ConvertToString(Me.m_drEvent(StringLookup.GetString(-508886431)))
        ' FindStringExact returns -1 when the stored text is not in the list, which leaves the
        ' combo with no selection.
        If Not (Me.m_drEvent(StringLookup.GetString(-508886445)) Is System.DBNull.Value) Then Me.ModelComboBox.SelectedIndex = Me.ModelComboBox.FindStringExact(CStr(Me.m_drEvent(StringLookup.GetString(-508886445))))

        If Not (Me.m_drEvent(StringLookup.GetString(-508886393)) Is System.DBNull.Value) Then Me.SeriesBox.SelectItemById(CStr(Me.m_drEvent(StringLookup.GetString(-508886393))))

        Me.VoltageTextBox.Text = DataStore.ConvertToString(Me.m_drEvent(StringLookup.GetString(-508886373)))
        Me.ChargingTextBox.Text = DataStore.ConvertToString(Me.m_drEvent(StringLookup.GetString(-508886360)))
        Me.SuppliedTextBox.Text = DataStore.ConvertToString(Me.m_drEvent(StringLookup.GetString(-508886346)))
        Me.ResistanceTextBox.Text = DataStore.ConvertToString(Me.m_drEvent(StringLookup.GetString(-508886305)))
        Me.NoteTextBox.Text = DataStore.ConvertToString(Me.m_drEvent(StringLookup.GetString(-508886290)))

        '  Load information about the number of cycles
        '
        Me.CyclesLabel.Text = DataStore.ConvertToString(Me.m_drEvent(StringLookup.GetString(-508886413)))
        ' The cycles group is shown only for rows whose event type equals the id of the second
        ' EventComboBox item.
        Me.CyclesGroupBox.Visible = (Me.m_drEvent(StringLookup.GetString(-508885946)) = StringLookup.GetString(-508883831))

    End Sub


    Private Sub InitFrmCntrl()

        '  Add list items to SeriesBox
        '
        Me.SeriesBox.AddSeriesItems()

        '  Disable editing of several fields
        '
        Me.EventDatePicker.Enabled = False
        ' Date and event type are read-only here, so UpdateRecord writes back the values ShowFrm
        ' loaded.
        Me.EventComboBox.Enabled = False

        '  Hide several fields
        '
        Me.EventPictureBox.Visible = False

        Me.EventNoteLabel.Visible = False

    End Sub


    Private Sub UpdateRecord()

        '  Event data
        '
        Me.m_drEvent(StringLookup.GetString(-508886453)) = Me.EventDatePicker.Value

        ' A total of 0 seconds counts as "not entered" and is stored as DBNull, not 0.
        If Me.RunTimeBox.GetTotalSeconds() <> 0 Then
            Me.m_drEvent(StringLookup.GetString(-508886436)) = Me.RunTimeBox.GetTotalSeconds()
        Else
            Me.m_drEvent(StringLookup.GetString(-508886436)) = System.DBNull.Value
        End If

        Me.m_drEvent(StringLookup.GetString(-508885946)) = CType(Me.EventComboBox.SelectedItem, ComboItem).GetId

        If Me.ModelComboBox.Text <> String.Empty Then
            Me.m_drEvent(StringLookup.GetString(-508886445)) = Me.ModelComboBox.Text
        Else
            Me.m_drEvent(StringLookup.GetString(-508886445)) = System.DBNull.Value
        End If

        If Me.TemperatureTextBox.Text <> String.Empty Then
            Me.m_drEvent(StringLookup.GetString(-508886431)) = Me.TemperatureTextBox.Text
        Else
            Me.m_drEvent(StringLookup.GetString(-508886431)) = System.DBNull.Value
        End If

        '  Series
        '
        Me.m_drEvent(StringLookup.GetString(-508886393)) = System.DBNull.Value

        If Not Me.SeriesBox.Text = String.Empty Then Me.m_drEvent(StringLookup.GetString(-508886393)) = CType(Me.SeriesBox.SelectedItem, ComboItem).GetId

        '  If no series is chosen for a charge event
        '  set series 1
        '
        If Me.SeriesBox.Text = String.Empty And Me.m_drEvent(StringLookup.GetString(-508885946)) = StringLookup.GetString(-508883831) Then
            Me.m_drEvent(StringLookup.GetString(-508886393)) = 1
        End If

        If Me.VoltageTextBox.Text <> String.Empty Then
            Me.m_drEvent(StringLookup.GetString(-508886373)) = Me.VoltageTextBox.Text
        Else
            Me.m_drEvent(StringLookup.GetString(-508886373)) = System.DBNull.Value
        End If

        If Me.ChargingTextBox.Text <> String.Empty Then
            Me.m_drEvent(StringLookup.GetString(-508886360)) = Me.ChargingTextBox.Text
        Else
            Me.m_drEvent(StringLookup.GetString(-508886360)) = System.DBNull.Value
        End If

        If Me.SuppliedTextBox.Text <> String.Empty Then
            Me.m_drEvent(StringLookup.GetString(-508886346)) = Me.SuppliedTextBox.Text
        Else
            Me.m_drEvent(StringLookup.GetString(-508886346)) = System.DBNull.Value
        End If

        If Me.ResistanceTextBox.Text <> String.Empty Then
            Me.m_drEvent(StringLookup.GetString(-508886305)) = Me.ResistanceTextBox.Text
        Else
            Me.m_drEvent(StringLookup.GetString(-508886305)) = System.DBNull.Value
        End If

        If Me.NoteTextBox.Text <> String.Empty Then
            ' Only non-empty text is trimmed. A note of just spaces, "  ", is stored as "" rather
            ' than DBNull.
            Me.m_drEvent(StringLookup.GetString(-508886290)) = Me.NoteTextBox.Text.Trim
        Else
            Me.m_drEvent(StringLookup.GetString(-508886290)) = System.DBNull.Value
        End If

        '  Number of accumulated cycles
        '
        If Me.CyclesLabel.Text <> String.Empty Then
            ' The label is not user-editable, so this round-trips the value ShowFrm showed.
            Me.m_drEvent(StringLookup.GetString(-508886413)) = Me.CyclesLabel.Text.Trim
        Else
            Me.m_drEvent(StringLookup.GetString(-508886413)) = System.DBNull.Value
        End If

        ' AcceptChanges makes the edited values the row's original values, so the row state
        ' returns to Unchanged. The table call does the same for every row in the events table.
        Me.m_drEvent.AcceptChanges()

        DataStore.Database.Tables(MainFrm.FNEvents).AcceptChanges()

        Call DataStore.RefreshStore()

    End Sub


    ''' <summary>
    ''' This must be set before the form is shown, because Load reads it through ShowFrm.
    ''' </summary>
    Public Property IdRecord() As Integer

        Get

            Return Me.m_IdRecord

        End Get

        Set(ByVal Value As Integer)

            Me.m_IdRecord = Value

        End Set

    End Property

End Class
