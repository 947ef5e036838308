''' <summary>
''' A dialog for keeping the models table in DataStore.Database. On load it fills a type drop-down
''' with six entries whose display text comes from DataStore.Identity, and lists every stored model
''' name. Add and Remove change both the list box and the table, then call DataStore.RefreshStore.
''' m_OkFlag records whether any change happened, so Exit returns OK or Cancel to the caller.
''' </summary>
Public Class ModelFrm

    ''' <summary>
    ''' Stays False until an add or remove completes, and is read only by ExitButton_Click.
    ''' </summary>
    Dim m_OkFlag As Boolean

    Private Sub ModelFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ModelTypeBox.Items.Add(New ComboItem(DataStore.Identity("Back-up"), "SMG"))
        Me.ModelTypeBox.Items.Add(New ComboItem(DataStore.Identity("Lead Acid"), "DCS"))
        Me.ModelTypeBox.Items.Add(New ComboItem(DataStore.Identity("Nickel Cadmium"), "NIC"))
        Me.ModelTypeBox.Items.Add(New ComboItem(DataStore.Identity("SMF"), "VRLA"))
        Me.ModelTypeBox.Items.Add(New ComboItem(DataStore.Identity("NetSure"), "NetSure"))
        Me.ModelTypeBox.Items.Add(New ComboItem(DataStore.Identity("UPS"), "UPS"))

        ' Selecting the first entry means SelectedItem is never Nothing when AddButton_Click casts
        ' it, so a new model defaults to the "SMG" type.
        Me.ModelTypeBox.SelectedIndex = 0

        Me.LoadData()
    End Sub

    Private Sub LoadData()
        Dim dRecord As DataRow

        For Each dRecord In DataStore.Database.Tables(MainFrm.TblModels).Rows
            ' The list shows model names only, and RemoveButton_Click later finds the row again by
            ' this text.
            Me.ModelListBox.Items.Add(dRecord.Item(MainFrm.ModelCol))
        Next
    End Sub

    Private Sub AddButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddButton.Click
        ' Empty names, and names containing a single quote or starting with a dash, are refused
        ' before anything is stored.
        If Me.DescriptionBox.Text = String.Empty Or Me.DescriptionBox.Text.Contains("'") Or Me.DescriptionBox.Text.StartsWith("-") Then
            MsgBox(DataStore.Identity(MainFrm.ChgInvalidInput), MsgBoxStyle.Exclamation, Me.Text)
            Me.DescriptionBox.Focus()
            Exit Sub
        End If

        ' The comparison is exact, so only these five spellings are refused.
        If Me.DescriptionBox.Text = "Dummy" Or Me.DescriptionBox.Text = "dummy" _
                Or Me.DescriptionBox.Text = "Nomount" Or Me.DescriptionBox.Text = "nomount" Or Me.DescriptionBox.Text = "NOMOUNT" Then

            MsgBox(DataStore.Identity(MainFrm.ChgInvalidInput), MsgBoxStyle.Exclamation, Me.Text)
            Me.DescriptionBox.Focus()
            Exit Sub
        End If

        Me.ModelListBox.Items.Add(Me.DescriptionBox.Text)

        Dim dRow As DataRow = DataStore.Database.Tables(MainFrm.TblModels).NewRow
        dRow(MainFrm.ModelCol) = Me.DescriptionBox.Text
        dRow(MainFrm.ModelTypeCol) = CType(Me.ModelTypeBox.SelectedItem, ComboItem).GetId
        DataStore.Database.Tables(MainFrm.TblModels).Rows.Add(dRow)
        ' AcceptChanges marks the new row as unchanged right after it is added.
        DataStore.Database.Tables(MainFrm.TblModels).AcceptChanges()

        Me.DescriptionBox.Text = String.Empty

        DataStore.RefreshStore()

        m_OkFlag = True
    End Sub

    Private Sub RemoveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveButton.Click
        Dim drSel() As DataRow

        If Me.ModelListBox.SelectedIndex = -1 Then
            MsgBox(DataStore.Identity(MainFrm.ChgSelectFirst), MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End If

        ' Single quotes are doubled so the name fits inside the quoted filter literal; if several
        ' rows share the name, only the first match is removed.
        drSel = DataStore.Database.Tables(MainFrm.TblModels).Select(MainFrm.ModelCol & " = '" & Me.ModelListBox.Text.Replace("'", "''") & "'")

        DataStore.Database.Tables(MainFrm.TblModels).Rows.Remove(drSel(0))
        Me.ModelListBox.Items.RemoveAt(Me.ModelListBox.SelectedIndex)

        DataStore.RefreshStore()

        m_OkFlag = True
    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        ' OK tells the caller that the models table changed while the dialog was open.
        If m_OkFlag Then DialogResult = Windows.Forms.DialogResult.OK _
                Else DialogResult = Windows.Forms.DialogResult.Cancel

        Close()
    End Sub
End Class
