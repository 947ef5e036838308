''' <summary>
''' Shows details and timing for one message chosen in a tree. ShowNodeDetails fills the description
''' and type labels from the message table. LoadTimeEntries computes a runtime text for each row of
''' a second table, a total runtime label and a filtered grid. Both take the message ID from the
''' node's Tag minus its first character.
''' </summary>
Public Class TimeReportView

#Region "Control Events"
    ''' <summary>
    ''' Indents the caption labels
    ''' </summary>
    Private Sub TimeReportView_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        DescrLabel1.Text = Space(5) + DescrLabel1.Text
        DescrLabel2.Text = Space(5) + DescrLabel2.Text

    End Sub
#End Region

#Region "Public Subs/Functions"
    Public Sub ShowNodeDetails(ByVal aNode As TreeNode)

        ' Drops the tag's first character, so a tag of X42 gives 42, which is spliced unquoted
        ' into the filter expression.
        Dim MsgID As String = aNode.Tag.ToString.Substring(1)

        ' Rows with specified MsgID
        Dim oRowMsgs() As DataRow = DataStore.Database.Tables("tblMessages").Select("MsgID=" & MsgID & "")

        ' Only the first matching row is read; with no match, indexing the empty array throws.
        DescriptionLabel.Text = CStr(oRowMsgs(0)("Description"))
        ' Any other code leaves TypeLabel showing its previous text.
        Select Case oRowMsgs(0)("Type")

            Case "E" ' Error
                TypeLabel.Text = DataStore.Identity("NotifT.Error")
            Case "W" ' Warning
                TypeLabel.Text = DataStore.Identity("NotifT.Warning")
            Case "S" ' Stop
                TypeLabel.Text = DataStore.Identity("NotifT.Stop")
            Case "PR" ' Prio
                TypeLabel.Text = DataStore.Identity("NotifT.Prio")
            Case "EL" ' Error Log
                TypeLabel.Text = DataStore.Identity("NotifT.ErrorLog")
            Case "D" ' Debug
                TypeLabel.Text = DataStore.Identity("NotifT.Debug")
        End Select

    End Sub

    Public Sub LoadTimeEntries(ByVal aNode As TreeNode)

        Dim MsgID As String = aNode.Tag.ToString.Substring(1)

        Dim IntRuntime As Integer
        Dim oRow As DataRow
        Dim oTable As DataTable = DataStore.Database.Tables("tblNotInCOllMDG_DCS").Copy
        Dim IntHours, IntMinutes, IntSeconds, IntTotalRuntimeSeconds As Integer

        oTable.Columns.Add("Runtime", Type.GetType("System.String"))

        For Each oRow In oTable.Rows
            ' Only rows with OKRequest F and a non-null ProcTime get Runtime text; the other rows
            ' keep DBNull.
            If oRow("OKRequest") = "F" AndAlso oRow("ProcTime") IsNot System.DBNull.Value Then
                IntRuntime = oRow("ProcTime")
                ' Integer division splits the seconds: 3725 gives 1 hour, leaving 125, then 2
                ' minutes and 5 seconds, shown as 1, 2 and 05.
                IntHours = IntRuntime \ 3600
                IntRuntime -= IntHours * 3600
                IntMinutes = IntRuntime \ 60
                IntSeconds = IntRuntime - (IntMinutes * 60)
                oRow("Runtime") = IntHours.ToString & DataStore.Identity("Header.Hours") & _
                                  IntMinutes.ToString & DataStore.Identity("Time.mm") & _
                                  IntSeconds.ToString("00") & DataStore.Identity("Time.ss")
                If oRow("LinkMasterID") IsNot System.DBNull.Value Then
                    ' Linked rows add ProcTime divided by StageNo; the Double sum is rounded back
                    ' to Integer on each addition, so 100 over 3 stages adds 33.
                    If oRow("LinkMasterID") = MsgID Then
                        IntTotalRuntimeSeconds += (oRow("ProcTime") / oRow("StageNo"))
                    End If
                End If
            End If
        Next
        ' Commits Runtime as the original row version; the view shows only OriginalRows, which
        ' would otherwise give modified rows their empty pre-change Runtime.
        oTable.AcceptChanges()
        IntHours = IntTotalRuntimeSeconds \ 3600
        IntTotalRuntimeSeconds -= IntHours * 3600
        IntMinutes = IntTotalRuntimeSeconds \ 60
        IntSeconds = IntTotalRuntimeSeconds - (IntMinutes * 60)
        RuntimeLabel.Text = IntHours.ToString & DataStore.Identity("Header.Hours") & _
                            IntMinutes.ToString & DataStore.Identity("Time.mm") & _
                            IntSeconds.ToString("00") & DataStore.Identity("Time.ss")

        ' Keeps only user rows (UserOrProc U) with OKRequest F for this message, ordered by
        ' TimeInsert.
        Dim oDV As DataView = New DataView(oTable, "MsgID = " & MsgID & " AND UserOrProc = 'U' AND OKRequest = 'F' ", _
                                           "TimeInsert", DataViewRowState.OriginalRows)


        Grid.SuspendLayout()

        Grid.DataSource = oDV

        Grid.Columns("MsgID").HeaderText = DataStore.Identity("DCSMsg.MsgID")
        Grid.Columns("Runtime").HeaderText = DataStore.Identity("Runtime")
        Grid.Columns("FirstLine").HeaderText = DataStore.Identity("Header.firstline")
        Grid.Columns("StageNo").HeaderText = DataStore.Identity("DCSMsg.StageNo")
        Grid.Columns("LinkMasterID").HeaderText = DataStore.Identity("DCSMsg.LinkMasterID")

        Grid.Columns("TimeInsert").Visible = False
        Grid.Columns("LinkLevel").Visible = False
        Grid.Columns("OKRequest").Visible = False
        Grid.Columns("ProcTime").Visible = False
        Grid.Columns("UserOrProc").Visible = False
        Grid.Columns("LinkMasterID").Visible = True
        Grid.Columns("LinkName").Visible = False
        Grid.Columns("LinkSum").Visible = False
        Grid.Columns("LinkType").Visible = False
        Grid.Columns("LinkInfo").Visible = False
        Grid.Columns("StageNo").Visible = True

        Grid.Columns("MsgID").DisplayIndex = 1
        Grid.Columns("Runtime").DisplayIndex = 2
        Grid.Columns("FirstLine").DisplayIndex = 3
        Grid.Columns("StageNo").DisplayIndex = 4
        Grid.Columns("LinkMasterID").DisplayIndex = 5

        Grid.Columns("MsgID").Width = 110
        Grid.Columns("Runtime").Width = 80
        Grid.Columns("FirstLine").Width = 50
        Grid.Columns("StageNo").Width = 50
        ' The last visible column takes the grid width less 380 pixels; the four fixed columns
        ' above use 290 of that.
        Grid.Columns("LinkMasterID").Width = Grid.Width - 380

        Grid.Columns("MsgID").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns("Runtime").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.Columns("FirstLine").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Grid.Columns("StageNo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        Grid.ResumeLayout()
    End Sub

#End Region

End Class
