''' <summary>
''' A dialog that adds a battery row to, or edits one in, the batteries table held in
''' DataStore.Database. The caller sets OpenMode, and CurrentCode for an edit, before the form
''' loads. Load then fills the pick lists and, when editing, copies the matching row into the
''' controls. UpdateButton runs SaveItem, which validates the input, writes the row, accepts the
''' changes, refreshes the store and leaves a joined copy of most fields in DataStore.StoredValue.
''' PasteButton reads that copy back into a later dialog, and the DialogResult tells the caller
''' whether anything was saved.
''' </summary>
Public Class BatteryFrm

    ''' <summary>
    ''' GetCopyItem reads OpenMode and CurrentCode here, so both must be set before the form is
    ''' shown.
    ''' </summary>
    Private Sub BatteryFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        GetCopyItem()

    End Sub

    Private Sub UpdateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateButton.Click

        ' The two branches differ only in the flag passed to SaveItem. When a save fails,
        ' DialogResult is left unset and the form stays open so the user can correct the input.
        Select Case OpenMode
            Case FormMode.Insert
                If SaveItem(True) Then
                    DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If
            Case FormMode.Update
                If SaveItem(False) Then
                    DialogResult = Windows.Forms.DialogResult.OK
                    Me.Close()
                End If
        End Select

    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click

        ' Cancel tells the caller that nothing was saved by this dialog.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    ''' <summary>
    ''' The checks run in a fixed order and stop at the first failure, which shows a message,
    ''' focuses the offending box and returns False. Nothing is written to the table until every
    ''' check has passed.
    ''' </summary>
    Private Function SaveItem(ByVal InsertMode As Boolean) As Boolean

        ' This rejects a code that contains the suffix text appended after the code in the row
        ' filters below, or that starts with the text used as the field joiner for StoredValue.
        If CodeBox.Text.Contains(StringLookup.GetString(-508886269)) = True Or CodeBox.Text.StartsWith(StringLookup.GetString(-508883447)) = True Then
            MsgBox(DataStore.Identity(StringLookup.GetString(-508881030)), MsgBoxStyle.Exclamation, Me.Text)
            CodeBox.Focus()
            Return False
        End If

        ' Five exact code values are refused outright.
        If CodeBox.Text = StringLookup.GetString(-508880991) Or CodeBox.Text = StringLookup.GetString(-508878922) Or CodeBox.Text = StringLookup.GetString(-508878888) Or _
            CodeBox.Text = StringLookup.GetString(-508878878) Or CodeBox.Text = StringLookup.GetString(-508880966) Then
            MsgBox(DataStore.Identity(StringLookup.GetString(-508880951)), MsgBoxStyle.Exclamation, Me.Text)
            CodeBox.Focus()
            Return False
        End If

        If CodeBox.Text = String.Empty Then
            MsgBox(DataStore.Identity(StringLookup.GetString(-508881401)), MsgBoxStyle.Exclamation, Me.Text)
            CodeBox.Focus()
            Return False
        End If

        ' Cycles is the only required field besides the code; empty capacity, discharge, voltage
        ' and cell count are stored as DBNull instead.
        If CyclesBox.Text = String.Empty Then
            MsgBox(DataStore.Identity(StringLookup.GetString(-508881361)), MsgBoxStyle.Exclamation, Me.Text)
            CyclesBox.Focus()
            Return False
        End If

        Dim NewRow As DataRow
        If InsertMode Then
            ' The filter is built by concatenating the lookup prefix, the raw code and the lookup
            ' suffix. Any match at all counts as a duplicate, so a new code must be unique in the
            ' table.
            If DataStore.Database.Tables(MainFrm.FNBatteries).Select(StringLookup.GetString(-508885774) & CodeBox.Text & StringLookup.GetString(-508886269)).Length > 0 Then
                MsgBox(DataStore.Identity(StringLookup.GetString(-508881359)), MsgBoxStyle.Exclamation, Me.Text)
                CodeBox.Focus()
                Return False
            End If
            NewRow = DataStore.Database.Tables(MainFrm.FNBatteries).NewRow
        Else
            ' CodeBox is read-only in update mode, so this code is the one loaded in GetCopyItem.
            ' The first matching row is edited in place and is expected to exist.
            NewRow = DataStore.Database.Tables(MainFrm.FNBatteries).Select(StringLookup.GetString(-508885774) & CodeBox.Text & StringLookup.GetString(-508886269))(0)
        End If

        NewRow(StringLookup.GetString(-508883490)) = CodeBox.Text
        NewRow(StringLookup.GetString(-508883790)) = BrandBox.Text
        NewRow(StringLookup.GetString(-508883770)) = CType(TypeBox.SelectedItem, ComboItem).GetId
        ' IIf evaluates both branches, and the non-empty text is handed to the column as is,
        ' leaving any type conversion to the DataTable.
        NewRow(StringLookup.GetString(-508884214)) = IIf(CapacityBox.Text = String.Empty, DBNull.Value, CapacityBox.Text)
        NewRow(StringLookup.GetString(-508884180)) = IIf(DischargeBox.Text = String.Empty, DBNull.Value, DischargeBox.Text)
        NewRow(StringLookup.GetString(-508886373)) = IIf(VoltageBox.Text = String.Empty, DBNull.Value, VoltageBox.Text)
        NewRow(StringLookup.GetString(-508879356)) = IIf(CellNumberBox.Text = String.Empty, DBNull.Value, CellNumberBox.Text)
        NewRow(StringLookup.GetString(-508883475)) = CType(DestinationBox.SelectedItem, ComboItem).GetId
        NewRow(StringLookup.GetString(-508883778)) = CyclesBox.Text
        ' The purchase date is stored as text in the lookup format. StoredValue below instead uses
        ' the default string form of PurchaseBox.Value.
        NewRow(StringLookup.GetString(-508884154)) = PurchaseBox.Value.ToString(StringLookup.GetString(-508881300))
        NewRow(StringLookup.GetString(-508884137)) = PriceBox.Text
        NewRow(StringLookup.GetString(-508883857)) = CType(StatusBox.SelectedItem, ComboItem).GetId

        If InsertMode Then
            ' Only a new row needs adding; an edited row already belongs to the table.
            DataStore.Database.Tables(MainFrm.FNBatteries).Rows.Add(NewRow)
        End If

        ' AcceptChanges marks every row in the table unchanged, so the edit is not left pending as
        ' a modified row.
        DataStore.Database.Tables(MainFrm.FNBatteries).AcceptChanges()
        DataStore.RefreshStore()

        ' The field order must match the indexes read in PasteButton_Click (0 brand through 10
        ' status), and PasteButton_Click splits on "#"c, so this joiner and that character have to
        ' agree. Brand and price are typed freely, so they are kept escaped and a "#" in them cannot
        ' shift the fields. The code is not stored, so a paste never fills CodeBox.
        DataStore.StoredValue = Uri.EscapeDataString(BrandBox.Text) & StringLookup.GetString(-508883447) & _
        CType(TypeBox.SelectedItem, ComboItem).GetId & StringLookup.GetString(-508883447) & _
        CapacityBox.Text & StringLookup.GetString(-508883447) & _
        DischargeBox.Text & StringLookup.GetString(-508883447) & _
        VoltageBox.Text & StringLookup.GetString(-508883447) & _
        CellNumberBox.Text & StringLookup.GetString(-508883447) & _
        CType(DestinationBox.SelectedItem, ComboItem).GetId & StringLookup.GetString(-508883447) & _
        CyclesBox.Text & StringLookup.GetString(-508883447) & _
        PurchaseBox.Value & StringLookup.GetString(-508883447) & _
        Uri.EscapeDataString(PriceBox.Text) & StringLookup.GetString(-508883447) & _
        CType(StatusBox.SelectedItem, ComboItem).GetId

        Return True

    End Function

    ''' <summary>
    ''' The lists must be filled before the update branch, because IndexOf and SelectItemById search
    ''' the items already added.
    ''' </summary>
    Private Sub GetCopyItem()

        BrandBox.Items.Add(StringLookup.GetString(-508881281))
        BrandBox.Items.Add(StringLookup.GetString(-508881293))
        BrandBox.Items.Add(StringLookup.GetString(-508881251))
        BrandBox.Items.Add(StringLookup.GetString(-508881262))
        BrandBox.Items.Add(StringLookup.GetString(-508881245))
        BrandBox.Items.Add(StringLookup.GetString(-508881225))
        BrandBox.Items.Add(StringLookup.GetString(-508881205))
        BrandBox.Items.Add(StringLookup.GetString(-508881189))
        BrandBox.Items.Add(StringLookup.GetString(-508881169))
        BrandBox.Items.Add(StringLookup.GetString(-508881183))
        BrandBox.Items.Add(StringLookup.GetString(-508881651))
        BrandBox.Items.Add(StringLookup.GetString(-508881662))
        BrandBox.Items.Add(StringLookup.GetString(-508881648))

        ' Each ComboItem carries two lookup strings, and SaveItem stores its GetId for type,
        ' destination and status.
        TypeBox.Items.Add(New ComboItem(StringLookup.GetString(-508883749), StringLookup.GetString(-508883912)))
        TypeBox.Items.Add(New ComboItem(StringLookup.GetString(-508886651), StringLookup.GetString(-508883732)))
        TypeBox.Items.Add(New ComboItem(StringLookup.GetString(-508883727), StringLookup.GetString(-508883719)))

        DestinationBox.Items.Add(New ComboItem(StringLookup.GetString(-508883462), StringLookup.GetString(-508883486)))
        DestinationBox.Items.Add(New ComboItem(StringLookup.GetString(-508883967), StringLookup.GetString(-508883959)))
        DestinationBox.Items.Add(New ComboItem(StringLookup.GetString(-508883922), StringLookup.GetString(-508883946)))
        DestinationBox.Items.Add(New ComboItem(StringLookup.GetString(-508883920), StringLookup.GetString(-508883912)))
        DestinationBox.Items.Add(New ComboItem(StringLookup.GetString(-508883877), StringLookup.GetString(-508883901)))

        StatusBox.Items.Add(New ComboItem(StringLookup.GetString(-508883845), StringLookup.GetString(-508883869)))
        StatusBox.Items.Add(New ComboItem(StringLookup.GetString(-508883839), StringLookup.GetString(-508883831)))
        StatusBox.Items.Add(New ComboItem(StringLookup.GetString(-508883800), StringLookup.GetString(-508883824)))

        Select Case OpenMode
            Case FormMode.Insert
                Me.Text = DataStore.Identity(StringLookup.GetString(-508881048))
                ' Preselecting the first entry gives SaveItem's SelectedItem casts an item even if
                ' the user changes nothing. BrandBox keeps its text free in insert mode.
                TypeBox.SelectedIndex = 0
                DestinationBox.SelectedIndex = 0
                StatusBox.SelectedIndex = 0
            Case FormMode.Update
                Me.Text = DataStore.Identity(StringLookup.GetString(-508881628))
                ' Locking the code keeps the key that SaveItem searches on equal to CurrentCode.
                CodeBox.ReadOnly = True
                UpdateButton.Text = DataStore.Identity(StringLookup.GetString(-508881613))
                Dim CurrentBatt() As DataRow = DataStore.Database.Tables(MainFrm.FNBatteries).Select(StringLookup.GetString(-508885774) & CurrentCode & StringLookup.GetString(-508886269))
                CodeBox.Text = CurrentBatt(0)(StringLookup.GetString(-508883490))
                Dim BrandIndex As Integer = BrandBox.Items.IndexOf(CurrentBatt(0)(StringLookup.GetString(-508883790)))

                ' A stored brand not in the fixed list, spelled exactly, is added so the saved value
                ' still shows.
                If BrandIndex <> -1 Then
                    BrandBox.SelectedIndex = BrandIndex
                Else
                    BrandBox.Items.Add(CurrentBatt(0)(StringLookup.GetString(-508883790)))
                    BrandBox.SelectedIndex = BrandBox.Items.IndexOf(CurrentBatt(0)(StringLookup.GetString(-508883790)))
                End If

                ' The stored ids pick the matching list entries, so the combos show the row's
                ' saved choices.
                TypeBox.SelectItemById(CurrentBatt(0)(StringLookup.GetString(-508883770)))
                ' ConvertToString is used on the columns that SaveItem may set to DBNull. Code and
                ' cycles are read directly because a save always writes them.
                CapacityBox.Text = DataStore.ConvertToString(CurrentBatt(0)(StringLookup.GetString(-508884214)))
                DischargeBox.Text = DataStore.ConvertToString(CurrentBatt(0)(StringLookup.GetString(-508884180)))
                VoltageBox.Text = DataStore.ConvertToString(CurrentBatt(0)(StringLookup.GetString(-508886373)))
                CellNumberBox.Text = DataStore.ConvertToString(CurrentBatt(0)(StringLookup.GetString(-508879356)))
                DestinationBox.SelectItemById(CurrentBatt(0)(StringLookup.GetString(-508883475)))
                CyclesBox.Text = CurrentBatt(0)(StringLookup.GetString(-508883778))
                PurchaseBox.Text = DataStore.ConvertToString(CurrentBatt(0)(StringLookup.GetString(-508884154)))
                StatusBox.SelectItemById(CurrentBatt(0)(StringLookup.GetString(-508883857)))
                PriceBox.Text = DataStore.ConvertToString(CurrentBatt(0)(StringLookup.GetString(-508884137)))
        End Select

        ' StoredValue lives in DataStore, so a copy saved in an earlier dialog enables Paste here.
        PasteButton.Enabled = Not DataStore.StoredValue = String.Empty

    End Sub

    Private Sub PasteButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PasteButton.Click
        ' Every field is taken from its fixed position in a fresh split of StoredValue. Brand and
        ' price are unescaped because SaveItem escaped them.
        If DataStore.StoredValue <> String.Empty Then

            BrandBox.Text = Uri.UnescapeDataString(DataStore.StoredValue.Split("#"c)(0))
            TypeBox.SelectItemById(DataStore.StoredValue.Split("#"c)(1))
            CapacityBox.Text = DataStore.StoredValue.Split("#"c)(2)
            DischargeBox.Text = DataStore.StoredValue.Split("#"c)(3)
            VoltageBox.Text = DataStore.StoredValue.Split("#"c)(4)
            CellNumberBox.Text = DataStore.StoredValue.Split("#"c)(5)
            DestinationBox.SelectItemById(DataStore.StoredValue.Split("#"c)(6))
            CyclesBox.Text = DataStore.StoredValue.Split("#"c)(7)
            ' A string is assigned to Value here, so its conversion back to a date depends on the
            ' default string form written by SaveItem.
            PurchaseBox.Value = DataStore.StoredValue.Split("#"c)(8)
            PriceBox.Text = Uri.UnescapeDataString(DataStore.StoredValue.Split("#"c)(9))
            StatusBox.SelectItemById(DataStore.StoredValue.Split("#"c)(10))
            ' The code is never part of the copy, so focus goes to CodeBox for the user to enter a
            ' new one.
            CodeBox.Focus()

        End If

    End Sub

#Region "Standard Item"

    ''' <summary>
    ''' The dialog's two modes.
    ''' </summary>
    Public Enum FormMode
        ''' <summary>
        ''' Insert is value 0, so a dialog whose OpenMode is never set opens in insert mode.
        ''' </summary>
        Insert
        Update
    End Enum

    ''' <summary>
    ''' This code is read only in update mode, to find the row to load.
    ''' </summary>
    Private _CurrentCode As String
    Public Property CurrentCode() As String
        Get
            Return _CurrentCode
        End Get
        Set(ByVal value As String)
            _CurrentCode = value
        End Set
    End Property

    Private _OpenMode As FormMode
    Public Property OpenMode() As FormMode
        Get
            Return _OpenMode
        End Get
        Set(ByVal value As FormMode)
            _OpenMode = value
        End Set
    End Property

#End Region

End Class
