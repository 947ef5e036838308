''' <summary>
''' Shows the message table in a grid with a readable type column, turning each one- or two-letter
''' type code into caption text looked up through DataStore.Identity. LoadItems builds its own copy
''' of the table, fills that column, binds the copy and arranges the columns. The two event handlers
''' only pad the caption and clear the grid's current cell.
''' </summary>
Public Class ItemListView

#Region "Control Events"
    ''' <summary>
    ''' Indents the caption label
    ''' </summary>
    Private Sub ItemListView_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        ' Five spaces are put in front of the caption each time the Load event fires.
        DescrLabel.Text = Space(5) + DescrLabel.Text

    End Sub

    Private Sub Grid_LostFocus(sender As System.Object, e As System.EventArgs) Handles Grid.LostFocus
        ' Clearing the current cell when focus leaves means no cell stays marked current while the
        ' user works elsewhere.
        Grid.CurrentCell = Nothing
    End Sub
#End Region

#Region "Public Subs/Functions"
    ''' <summary>
    ''' Adds Special calculated columns
    ''' </summary>
    Public Sub LoadItems()

        ' Works on a copy, so the added display column never alters the shared table in DataStore.
        Dim oTable As DataTable = DataStore.Database.Tables("tblMessages").Copy

        oTable.Columns.Add("TypeFriendlyName", Type.GetType("System.String"))

        For Each oRow As DataRow In oTable.Rows
            ' Codes outside these six leave TypeFriendlyName as DBNull, so such rows show an empty
            ' type cell.
            Select Case oRow("Type")
                Case "E"
                    oRow("TypeFriendlyName") = DataStore.Identity("NotifT.Error")
                Case "W"
                    oRow("TypeFriendlyName") = DataStore.Identity("NotifT.Warning")
                Case "S"
                    oRow("TypeFriendlyName") = DataStore.Identity("NotifT.Stop")
                Case "PR"
                    oRow("TypeFriendlyName") = DataStore.Identity("NotifT.Prio")
                Case "EL"
                    oRow("TypeFriendlyName") = DataStore.Identity("NotifT.ErrorLog")
                Case "D"
                    oRow("TypeFriendlyName") = DataStore.Identity("NotifT.Debug")
            End Select
        Next

        Grid.SuspendLayout()
        Grid.DataSource = oTable
        Grid.Columns("Description").HeaderText = DataStore.Identity("Description")
        Grid.Columns("TypeFriendlyName").HeaderText = DataStore.Identity("Type")

        ' The raw code column is hidden, and the friendly column takes its place beside
        ' Description.
        Grid.Columns("Type").Visible = False
        Grid.Columns("Description").DisplayIndex = 0
        Grid.Columns("TypeFriendlyName").DisplayIndex = 1

        Grid.Columns("Description").Width = 400
        Grid.Columns("TypeFriendlyName").Width = 100

        Grid.ResumeLayout()
        Me.Focus()

    End Sub
#End Region

End Class
