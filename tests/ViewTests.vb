''' <summary>
''' The model list (ItemListView) and a model's time report (TimeReportView) on rows the tests
''' build, since DataStore.LoadTables cannot run with its hidden type names.
''' </summary>
<TestFixture>
Public Class ViewTests

    <SetUp>
    Public Sub Build()
        NewDatabase()
    End Sub

    <Test>
    Public Sub ItemListViewNamesEachKnownTypeAndLeavesOthersEmpty()
        Dim Models As DataTable = DataStore.Database.Tables(MainFrm.TblModels)
        For Each Type As String In {"E", "W", "S", "PR", "EL", "D", "SMG"}
            Models.Rows.Add(Nothing, "Model " & Type, Type)
        Next
        Dim List As New ItemListView
        Using Frame As Form = Host(List)
            List.LoadItems()
            Dim Shown As DataTable = CType(List.Grid.DataSource, DataTable)
            Assert.That(Shown.Rows.Cast(Of DataRow).Select(Function(Row) DataStore.ConvertToString(Row("TypeFriendlyName"))), _
                [Is].EqualTo({"NotifT.Error", "NotifT.Warning", "NotifT.Stop", "NotifT.Prio", "NotifT.ErrorLog", "NotifT.Debug", ""}))
            Assert.That(List.Grid.Columns("Type").Visible, [Is].False)
            Assert.That(Models.Columns.Contains("TypeFriendlyName"), [Is].False)
        End Using
    End Sub

    <Test>
    Public Sub TimeReportViewAddsEachLinkedOpenEntryDividedByItsStages()
        Dim Entries As DataTable = DataStore.Database.Tables("tblNotInCOllMDG_DCS")
        ' MsgID, StageNo, LinkMasterID, ProcTime, OKRequest: the open entries linked to message 5 add
        ' 600 / 3 and 3725 / 1; a closed one, another message's and one without a time add nothing.
        For Each Entry As Object() In {New Object() {1, 3, 5, 600, "F"}, New Object() {5, 1, 5, 3725, "F"}, _
                                       New Object() {3, 1, 5, 1000, "T"}, New Object() {4, 1, 6, 1000, "F"}, _
                                       New Object() {7, 1, 5, DBNull.Value, "F"}}
            Dim Row As DataRow = Entries.NewRow
            Row("MsgID") = Entry(0)
            Row("StageNo") = Entry(1)
            Row("LinkMasterID") = Entry(2)
            Row("ProcTime") = Entry(3)
            Row("OKRequest") = Entry(4)
            Row("UserOrProc") = "U"
            Row("TimeInsert") = Now
            Entries.Rows.Add(Row)
        Next
        Dim Report As New TimeReportView
        Using Frame As Form = Host(Report)
            Report.LoadTimeEntries(New TreeNode With {.Tag = My.Resources.ModelTagPrefix & "5"})
            Assert.That(Report.RuntimeLabel.Text, [Is].EqualTo("1Header.Hours5Time.mm25Time.ss"))
            ' The grid shows the open user entry of message 5 with its own run time.
            Dim Shown As DataView = CType(Report.Grid.DataSource, DataView)
            Assert.That(Shown.Count, [Is].EqualTo(1))
            Assert.That(Shown(0)("Runtime"), [Is].EqualTo("1Header.Hours2Time.mm05Time.ss"))
        End Using
    End Sub

End Class
