Partial Public Class DescriptionGridPanel

    Public Sub New()
        InitializeComponent()
        ' Setup is deferred to Load, so the grid and label already exist.
        AddHandler Me.Load, AddressOf InitObject
    End Sub

    Private Sub InitObject(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Five spaces keep the caption clear of its left-aligned image, as in the other panels.
        DescrLabel.Text = Space(5) & DescrLabel.Text
        Grid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
    End Sub

    ''' <summary>
    ''' Lists the batteries under the tree node whose tag is given: those of its category for a
    ''' category node, all of them for the root's tag, an empty tag or any other tag. A battery's
    ''' code as the tag leaves that battery selected.
    ''' </summary>
    Public Sub RefreshGrid(ByVal Tag As String)
        Dim Batteries As DataTable = DataStore.Database.Tables(MainFrm.FNBatteries)
        Dim Listed As DataTable = Batteries.Clone
        Dim Category As String = String.Empty

        ' Each category node holds the battery type that MainFrm.RefreshView files under it.
        Select Case Tag
            Case My.Resources.ServerBatteriesTag
                Category = My.Resources.ServerBattery
            Case My.Resources.SingleBatteriesTag
                Category = My.Resources.SingleBattery
            Case My.Resources.RemovedBatteriesTag
                Category = My.Resources.RemovedBattery
        End Select

        For Each Battery As DataRow In Batteries.Rows
            If Category = String.Empty OrElse DataStore.ConvertToString(Battery(My.Resources.BatteryTypeField)) = Category Then
                Listed.ImportRow(Battery)
            End If
        Next

        Grid.DataSource = Listed
        SelectBattery(Tag)
    End Sub

    ''' <summary>
    ''' Selects the row of the battery with this code; no row stays selected when none has it.
    ''' </summary>
    Public Sub SelectBattery(ByVal Code As String)
        Grid.ClearSelection()
        For Each Row As DataGridViewRow In Grid.Rows
            If DataStore.ConvertToString(Row.Cells(My.Resources.IdColumn).Value) = Code Then
                Row.Selected = True
            End If
        Next
    End Sub

    ''' <summary>
    ''' The code of the selected battery, String.Empty when no row is selected.
    ''' </summary>
    Public ReadOnly Property SelectedBattery() As String
        Get
            If Grid.SelectedRows.Count = 0 Then
                Return String.Empty
            End If
            Return DataStore.ConvertToString(Grid.SelectedRows(0).Cells(My.Resources.IdColumn).Value)
        End Get
    End Property

End Class
