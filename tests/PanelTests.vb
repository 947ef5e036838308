Imports System.Reflection

''' <summary>
''' The battery grid and the battery details panel, shown in a form of the test's own on battery
''' and event rows the tests build.
''' </summary>
<TestFixture>
Public Class PanelTests

    <SetUp>
    Public Sub Build()
        ' Every test sees these rows: S1 and S2 as server batteries, N1 as single, R1 as removed,
        ' and one model. Only S1 gets the status value given here.
        NewDatabase()
        AddBattery("S1", My.Resources.ServerBattery, Field(-508883831))
        AddBattery("N1", My.Resources.SingleBattery)
        AddBattery("S2", My.Resources.ServerBattery)
        AddBattery("R1", My.Resources.RemovedBattery)
        DataStore.Database.Tables(MainFrm.TblModels).Rows.Add(1, "AGM 12V", "SMG")
    End Sub

    ''' <summary>
    ''' Reads one column of every grid row through ConvertToString, so null cells come out as empty
    ''' text. ToList takes the values at call time, before later clicks change the grid.
    ''' </summary>
    Private Shared Function Listed(ByVal Grid As DataGridView, ByVal Column As String) As IEnumerable(Of String)
        Return Grid.Rows.Cast(Of DataGridViewRow).Select(Function(Row) DataStore.ConvertToString(Row.Cells(Column).Value)).ToList()
    End Function

    <Test>
    Public Sub GridListsTheBatteriesOfEachCategory()
        Dim Batteries As New DescriptionGridPanel
        Using Frame As Form = Host(Batteries)
            ' Each category tag must list only its own batteries, in the order they were added.
            For Each Category As String() In {New String() {My.Resources.ServerBatteriesTag, "S1 S2"}, _
                                              New String() {My.Resources.SingleBatteriesTag, "N1"}, _
                                              New String() {My.Resources.RemovedBatteriesTag, "R1"}}
                Batteries.RefreshGrid(Category(0))
                Assert.That(String.Join(" ", Listed(Batteries.Grid, My.Resources.IdColumn)), [Is].EqualTo(Category(1)), Category(0))
            Next
        End Using
    End Sub

    <Test>
    Public Sub GridListsAllBatteriesForTheRootAndForAnEmptyTag()
        Dim Batteries As New DescriptionGridPanel
        Using Frame As Form = Host(Batteries)
            ' The root's tag and an empty tag both list all four batteries in the order they were
            ' added.
            For Each Tag As String In {My.Resources.AllBatteriesTag, String.Empty}
                Batteries.RefreshGrid(Tag)
                Assert.That(String.Join(" ", Listed(Batteries.Grid, My.Resources.IdColumn)), [Is].EqualTo("S1 N1 S2 R1"), Tag)
            Next
        End Using
    End Sub

    <Test>
    Public Sub GridSelectsTheBatteryChosenAndNothingElse()
        Dim Batteries As New DescriptionGridPanel
        Using Frame As Form = Host(Batteries)
            Batteries.RefreshGrid(My.Resources.ServerBatteriesTag)
            ' A refilled grid starts with no row selected.
            Assert.That(Batteries.SelectedBattery, [Is].Empty)
            Batteries.SelectBattery("S2")
            Assert.That(Batteries.SelectedBattery, [Is].EqualTo("S2"))
            ' A battery that the grid does not list leaves no row selected.
            Batteries.SelectBattery("N1")
            Assert.That(Batteries.SelectedBattery, [Is].Empty)
            ' Refilled with a battery's code, the grid lists all and keeps that one selected.
            Batteries.RefreshGrid("N1")
            Assert.That(Batteries.SelectedBattery, [Is].EqualTo("N1"))
        End Using
    End Sub

    ''' <summary>
    ''' Details, Frame and Refreshed are shared by ShowBattery, the tests that read them, and Close.
    ''' NUnit keeps one fixture instance for all of its tests, so Close resets them between tests.
    ''' </summary>
    Private Details As BatteryDetailsPanel
    Private Frame As Form
    ''' <summary>
    ''' Counts the panel's RefreshNeeded events.
    ''' </summary>
    Private Refreshed As Integer

    Private Sub ShowBattery(ByVal Code As String)
        ' Each call builds a new panel with its own images and handler.
        Details = New BatteryDetailsPanel
        ' Three status images told apart by their colour.
        Details.SmallImages = New ImageList With {.ColorDepth = ColorDepth.Depth32Bit}
        ' Solid 16 by 16 images in red, lime and blue, so a shown status image can be identified
        ' by the colour of one pixel.
        For Each Colour As Drawing.Color In {Drawing.Color.Red, Drawing.Color.Lime, Drawing.Color.Blue}
            Dim Image As New Drawing.Bitmap(16, 16)
            Drawing.Graphics.FromImage(Image).Clear(Colour)
            Details.SmallImages.Images.Add(Image)
        Next
        ' One image list serves for both sizes.
        Details.LargeImages = Details.SmallImages
        ' InitGrid runs after the image lists are set, the same order Arrange keeps in AppTests.
        Details.InitGrid()
        AddHandler Details.RefreshNeeded, Sub() Refreshed += 1
        ' Hosting shows the panel, so its Load runs and its grids bind before the values are
        ' loaded.
        Frame = Host(Details)
        ' The node carries only the battery's code in its Tag, and each of the four calls below is
        ' given that node.
        Dim Node As New TreeNode With {.Tag = Code}
        Details.LoadValues(Node)
        Details.RefreshGraphic(Node)
        Details.RefreshBatteryPic(Node)
        Details.RefreshMovementCounters()
    End Sub

    <TearDown>
    Public Sub Close()
        ' Not every test shows a panel, so Frame can be Nothing here.
        If Frame IsNot Nothing Then Frame.Dispose()
        Frame = Nothing
        ' Each test counts its own refreshes from zero.
        Refreshed = 0
    End Sub

    <Test>
    Public Sub ChargedRecordsAChargeEventFromTheInputs()
        ' This event belongs to another battery and has indEvent 4. The recorded event is expected
        ' to take 5 and is found by that number.
        AddEvent(4, "S2", 60)
        ShowBattery("S1")
        Details.TemperatureBox.Text = "21"
        ' 3723 seconds is 1 h 2 min 3 s, stored as the text "3723".
        Details.RunTimeBox.SetTotalSeconds(3723)
        ' Entry 1 of the model list is "AGM 12V", the model added in Build.
        Details.ModelBox.SelectedIndex = 1
        Details.VoltageBox.Text = "12.6"
        ' The spaces around the note are trimmed when the event is stored.
        Details.NoteBox.Text = " after storage "
        Details.ChargedButton.PerformClick()

        Dim Recorded As DataRow = DataStore.Database.Tables(MainFrm.FNEvents).Select("indEvent = 5")(0)
        Assert.That(Recorded(My.Resources.IdColumn), [Is].EqualTo("S1"))
        ' The charge is stored with the same value that Build gave S1 as its status.
        Assert.That(Recorded(Field(-508885946)), [Is].EqualTo(Field(-508883831)))
        Assert.That(Recorded(Field(-508886393)), [Is].EqualTo("1"))
        Assert.That(Recorded(Field(-508886436)), [Is].EqualTo("3723"))
        Assert.That(Recorded(Field(-508886431)), [Is].EqualTo("21"))
        Assert.That(Recorded(Field(-508886445)), [Is].EqualTo("AGM 12V"))
        Assert.That(Recorded(Field(-508886373)), [Is].EqualTo("12.6"))
        ' A field left without input is stored as DBNull.
        Assert.That(Recorded(Field(-508886360)), [Is].EqualTo(DBNull.Value))
        Assert.That(Recorded(Field(-508886290)), [Is].EqualTo("after storage"))
        ' Recording one event raises RefreshNeeded once.
        Assert.That(Refreshed, [Is].EqualTo(1))
        ' The panel shows it and the data file holds it.
        Assert.That(Details.Grid.Rows.Count, [Is].EqualTo(1))
        Assert.That(Details.TotalEventLabel.Text, [Is].EqualTo("1"))
        Assert.That(IO.File.ReadAllText(DataStore.FilePath), Does.Contain("after storage"))
    End Sub

    <Test>
    Public Sub DischargeAndStorageRecordTheOtherTwoTypesInTheirOrder()
        ShowBattery("S1")
        Details.DischargeButton.PerformClick()
        Details.StorageButton.PerformClick()
        ' Sorted by indEvent, so the types come out in click order.
        Dim Events As DataRow() = DataStore.Database.Tables(MainFrm.FNEvents).Select(String.Empty, "indEvent")
        Assert.That(Events.Select(Function(Row) Row(Field(-508885946))), [Is].EqualTo({Field(-508883869), Field(-508883824)}))
        ' No series was chosen, so both events store DBNull for it.
        Assert.That(Events.Select(Function(Row) Row(Field(-508886393))), [Is].EqualTo({DBNull.Value, DBNull.Value}))
    End Sub

    <Test>
    Public Sub CountersShowTheNumberTotalAndAverageRunTime()
        ' S1's run times are 100, 200 and none. S2's 5000 must not count.
        AddEvent(1, "S1", 100)
        AddEvent(2, "S1", 200)
        AddEvent(3, "S1", Nothing)
        AddEvent(4, "S2", 5000)
        ShowBattery("S1")
        ' The total of 300 s shows as 00:05:00. The average divides it by all three events,
        ' including the one with no run time, giving 100 s, or 00:01:40.
        Assert.That({Details.TotalEventLabel.Text, Details.TotalRuntimeLabel.Text, Details.AverageTimeLabel.Text}, _
            [Is].EqualTo({"3", "00:05:00", "00:01:40"}))
        Assert.That(Details.BrandLabel.Text, [Is].EqualTo("Brand S1"))
        ' The last event is event 3, whose date AddEvent derives from its id.
        Assert.That(Details.LastEventLabel.Text, [Is].EqualTo(CStr(New Date(2026, 1, 3))))
        ' S1's status is the second of the three, the charge.
        Assert.That(CType(Details.StatusBox.Image, Drawing.Bitmap).GetPixel(8, 8).ToArgb(), [Is].EqualTo(Drawing.Color.Lime.ToArgb()))
    End Sub

    <Test>
    Public Sub ChartShowsTheRunTimesOfTheChosenModelAndSeriesInEventOrder()
        ' Events are added out of order. Only events 1 and 3 have S1, model "AGM 12V" and series
        ' "2": event 2 has series 1, event 4 has no model, and event 5 belongs to S2.
        AddEvent(3, "S1", 300, "AGM 12V", "2")
        AddEvent(1, "S1", 100, "AGM 12V", "2")
        AddEvent(2, "S1", 999, "AGM 12V", "1")
        AddEvent(4, "S1", 888, Nothing, "2")
        AddEvent(5, "S2", 777, "AGM 12V", "2")
        ShowBattery("S1")
        ' Entry 1 is "AGM 12V", and the series is chosen by its stored id.
        Details.ChartModelBox.SelectedIndex = 1
        Details.SeriesBox.SelectItemById("2")

        ' The chart's series list is private, so it is read by reflection.
        Dim Charted As List(Of DataSeries) = CType(GetType(ChartControl).GetField("_seriesList", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Details.MyChart), List(Of DataSeries))
        Assert.That(Charted.Count, [Is].EqualTo(1))
        ' Points follow indEvent order, and X counts them from 1: event 1 gives 1:100 and event 3
        ' gives 2:300.
        Assert.That(Charted(0).Points.Rows.Cast(Of DataRow).Select(Function(Point) CStr(Point("X")) & ":" & CStr(Point("Y"))), _
            [Is].EqualTo({"1:100", "2:300"}))
        ' The highest point, 300, plus five percent headroom gives 315.
        Assert.That(Charted(0).MaxY, [Is].EqualTo(315).Within(0.000001))
    End Sub

    <Test>
    Public Sub PasteFillsTheInputsOfTheLastRecordedEvent()
        ' A "#" in the model's name, the text that joins the kept inputs, moves no other input.
        DataStore.Database.Tables(MainFrm.TblModels).Rows.Add(2, "Gel #6", "DCS")
        ' Build's model has MsgID 1, so this one is entry 2 of the model list.
        ShowBattery("S1")
        Details.EventDateBox.Value = New Date(2026, 3, 4, 5, 6, 0)
        Details.TemperatureBox.Text = "-3"
        Details.RunTimeBox.SetTotalSeconds(90)
        Details.ModelBox.SelectedIndex = 2
        Details.ResistanceBox.Text = "4"
        Details.NoteBox.Text = "cold #2"
        ' Paste is disabled until an event has been recorded.
        Assert.That(Details.PasteButton.Enabled, [Is].False)
        Details.DischargeButton.PerformClick()

        ' Every input is cleared or reset, so Paste must restore each one, the date included.
        Details.TemperatureBox.Text = String.Empty
        Details.RunTimeBox.SetTotalSeconds(0)
        Details.ModelBox.SelectedIndex = 0
        Details.ResistanceBox.Text = String.Empty
        Details.NoteBox.Text = String.Empty
        Details.EventDateBox.Value = New Date(2026, 1, 1)
        Details.PasteButton.PerformClick()
        Assert.That({CStr(Details.EventDateBox.Value), Details.TemperatureBox.Text, CStr(Details.RunTimeBox.GetTotalSeconds()), _
                     Details.ModelBox.Text, Details.ResistanceBox.Text, Details.NoteBox.Text}, _
            [Is].EqualTo({CStr(New Date(2026, 3, 4, 5, 6, 0)), "-3", "90", "Gel #6", "4", "cold #2"}))
    End Sub

    <Test>
    Public Sub ABatteryWithoutEventsShowsEmptyDetails()
        ' Only S2 has an event, so N1's details stay empty.
        AddEvent(1, "S2", 100)
        ShowBattery("N1")
        Assert.That(Details.Grid.Rows.Count, [Is].EqualTo(0))
        Assert.That(Details.LastEventLabel.Text, [Is].Empty)
        Assert.That({Details.TotalEventLabel.Text, Details.TotalRuntimeLabel.Text, Details.AverageTimeLabel.Text}, _
            [Is].EqualTo({"0", "00:00:00", "00:00:00"}))
        ' With no event there is no status image at all.
        Assert.That(Details.StatusBox.Image, [Is].Null)
    End Sub

    <Test>
    Public Sub AnEventEditedInEventFrmComesBackChanged()
        ' An event for S1 with series 3, and with the type that AddEvent always sets.
        AddEvent(1, "S1", 100, Series:="3")
        ShowBattery("S1")
        ' A double click on the first cell of the first row opens EventFrm. OnShown changes the
        ' note and saves before Dismiss would answer the form.
        Dismiss(Sub() Raise(Details.Grid, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, 0)), OnShown:=Sub(Shown)
                                                                                                               Dim Edit As EventFrm = CType(Shown, EventFrm)
                                                                                                               Edit.NoteTextBox.Text = "checked"
                                                                                                               Edit.UpdateButton.PerformClick()
                                                                                                           End Sub)
        Assert.That(Listed(Details.Grid, Field(-508886290)), [Is].EqualTo({"checked"}))
        ' The stored type and series are chosen by their ids and written back unchanged.
        Assert.That(Listed(Details.Grid, Field(-508885946)), [Is].EqualTo({Field(-508883869)}))
        Assert.That(Listed(Details.Grid, Field(-508886393)), [Is].EqualTo({"3"}))
        ' The edit raises RefreshNeeded once.
        Assert.That(Refreshed, [Is].EqualTo(1))
    End Sub

End Class
