Partial Public Class BatteryDetailsPanel

    Public SmallImages As System.Windows.Forms.ImageList
    Public LargeImages As System.Windows.Forms.ImageList
    Private CurrentNode As System.Windows.Forms.TreeNode
    Private RefreshHandler As RefreshCallback

    Public Delegate Sub RefreshCallback()

    ''' <summary>
    ''' Raised after the panel has changed the data; RefreshHandler holds the handlers.
    ''' </summary>
    Public Custom Event RefreshNeeded As RefreshCallback
        AddHandler(ByVal value As RefreshCallback)
            RefreshHandler = CType([Delegate].Combine(RefreshHandler, value), RefreshCallback)
        End AddHandler
        RemoveHandler(ByVal value As RefreshCallback)
            RefreshHandler = CType([Delegate].Remove(RefreshHandler, value), RefreshCallback)
        End RemoveHandler
        RaiseEvent()
            If RefreshHandler IsNot Nothing Then RefreshHandler.Invoke()
        End RaiseEvent
    End Event

    Public Sub New()
        InitializeComponent()
        ' InitObject runs on Load, after InitializeComponent has created every child control.
        AddHandler Me.Load, AddressOf InitObject
    End Sub

    Private Sub InitObject(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Five spaces keep the captions clear of their left-aligned images, as in the other panels.
        DescrLabel1.Text = Space(5) & DescrLabel1.Text
        DescrLabel2.Text = Space(5) & DescrLabel2.Text
        SeriesBox.AddSeriesItems()
        SeriesBox.SelectedIndex = 0
        LoadCombos()
        ' Paste stays disabled until an event has been recorded.
        PasteButton.Enabled = Not DataStore.StoredText = String.Empty
    End Sub

#Region "Public Subs/Functions"

    ''' <summary>
    ''' Lists the models of the model list that ModelFrm edits, after a blank entry for no model.
    ''' </summary>
    Public Sub LoadCombos()
        ModelBox.Items.Clear()
        ChartModelBox.Items.Clear()
        ModelBox.Items.Add(String.Empty)
        ChartModelBox.Items.Add(String.Empty)
        For Each Model As DataRow In DataStore.Database.Tables(MainFrm.TblModels).Rows
            ModelBox.Items.Add(Model(MainFrm.ModelCol))
            ChartModelBox.Items.Add(Model(MainFrm.ModelCol))
        Next
        ModelBox.SelectedIndex = 0
        ChartModelBox.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' MainFrm hands in its image lists before this call: the large images mark the three tabs,
    ''' the small ones the three battery statuses (RefreshBatteryPic).
    ''' </summary>
    Public Sub InitGrid()
        MyTab.ImageList = LargeImages
        TabPage1.ImageIndex = 0
        TabPage2.ImageIndex = 1
        TabPage3.ImageIndex = 2
        Grid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
    End Sub

    ''' <summary>
    ''' Shows the battery whose id is the node's tag, the date of its last event and its events.
    ''' </summary>
    Public Sub LoadValues(ByVal Node As TreeNode)
        Dim Battery As DataRow = FindBattery(Node)
        Dim Listed As DataTable = DataStore.Database.Tables(MainFrm.FNEvents).Clone

        CurrentNode = Node
        CodeLabel.Text = DataStore.ConvertToString(Node.Tag)
        BrandLabel.Text = BatteryField(Battery, -508883790)
        TypeLabel.Text = BatteryField(Battery, -508883770)
        CapacityLabel.Text = BatteryField(Battery, -508884214)
        DischargeLabel.Text = BatteryField(Battery, -508884180)
        DestinationLabel.Text = BatteryField(Battery, -508883475)
        CyclesLabel.Text = BatteryField(Battery, -508883778)
        PurchaseLabel.Text = BatteryField(Battery, -508884154)
        PriceLabel.Text = BatteryField(Battery, -508884137)
        LastEventLabel.Text = String.Empty

        For Each BatteryEvent As DataRow In FindEvents(Node)
            Listed.ImportRow(BatteryEvent)
            LastEventLabel.Text = DataStore.ConvertToString(BatteryEvent(StringLookup.GetString(-508886453)))
        Next
        Grid.DataSource = Listed
    End Sub

    ''' <summary>
    ''' Shows the small image of the battery's status, in the order of BatteryFrm's status list.
    ''' </summary>
    Public Sub RefreshBatteryPic(ByVal Node As TreeNode)
        StatusBox.Image = Nothing
        Select Case BatteryField(FindBattery(Node), -508883857)
            Case StringLookup.GetString(-508883869)
                StatusBox.Image = SmallImages.Images(0)
            Case StringLookup.GetString(-508883831)
                StatusBox.Image = SmallImages.Images(1)
            Case StringLookup.GetString(-508883824)
                StatusBox.Image = SmallImages.Images(2)
        End Select
    End Sub

    ''' <summary>
    ''' Charts the run time of the battery's events of the chosen model and series, in event order.
    ''' </summary>
    Public Sub RefreshGraphic(ByVal Node As TreeNode)
        Dim Series As New DataSeries
        Dim SeriesId As Integer = CInt(CType(SeriesBox.SelectedItem, ComboItem).GetId)

        Series.Name = ChartModelBox.Text & " " & SeriesBox.Text
        Series.Color = Color.Blue
        Series.XLabel = "Event"
        Series.YLabel = "Run time (s)"
        For Each BatteryEvent As DataRow In FindEvents(Node)
            ' A blank model or series matches the events stored without one.
            If DataStore.ConvertToString(BatteryEvent(StringLookup.GetString(-508886445))) = ChartModelBox.Text And _
                    DataStore.ConvertToInt(BatteryEvent(StringLookup.GetString(-508886393))) = SeriesId Then
                Series.MaxX += 1
                Series.AddPoint(Series.MaxX, DataStore.ConvertToInt(BatteryEvent(StringLookup.GetString(-508886436))))
            End If
        Next
        Series.XStep = 1
        Series.YStep = Series.MaxValue / 5

        MyChart.ResetSeries()
        MyChart.AddSeries(Series)
        MyChart.ShowChart()
    End Sub

    ''' <summary>
    ''' Shows the number of the battery's events and their total and average run time.
    ''' </summary>
    Public Sub RefreshMovementCounters()
        Dim Events As List(Of DataRow) = FindEvents(CurrentNode)
        Dim Total As Integer = 0

        For Each BatteryEvent As DataRow In Events
            Total += DataStore.ConvertToInt(BatteryEvent(StringLookup.GetString(-508886436)))
        Next
        TotalEventLabel.Text = CStr(Events.Count)
        TotalRuntimeLabel.Text = TimeSpan.FromSeconds(Total).ToString
        AverageTimeLabel.Text = TimeSpan.FromSeconds(If(Events.Count = 0, 0, Total \ Events.Count)).ToString
    End Sub

    ''' <summary>
    ''' Shows the remembered battery again after its data has changed.
    ''' </summary>
    Public Sub RefreshDetails()
        LoadValues(CurrentNode)
        RefreshGraphic(CurrentNode)
        RefreshBatteryPic(CurrentNode)
        RefreshMovementCounters()
    End Sub

#End Region

#Region "Control Events"

    Private Sub ChartChoiceChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChartModelBox.SelectedIndexChanged, SeriesBox.SelectedIndexChanged
        If CurrentNode IsNot Nothing Then
            RefreshGraphic(CurrentNode)
        End If
    End Sub

    ''' <summary>
    ''' Records an event of the button's type for the shown battery from the new-event inputs:
    ''' Charged the charge, Discharge and Storage the other two types in their list's order.
    ''' </summary>
    Private Sub RecordEvent(ByVal sender As Object, ByVal e As System.EventArgs) Handles DischargeButton.Click, StorageButton.Click, ChargedButton.Click
        Dim Events As DataTable = DataStore.Database.Tables(MainFrm.FNEvents)
        Dim NewEvent As DataRow = Events.NewRow
        Dim LastId As Integer = 0

        For Each BatteryEvent As DataRow In Events.Rows
            LastId = Math.Max(LastId, DataStore.ConvertToInt(BatteryEvent("indEvent")))
        Next
        NewEvent("indEvent") = LastId + 1
        NewEvent(My.Resources.IdColumn) = DataStore.ConvertToString(CurrentNode.Tag)
        NewEvent(StringLookup.GetString(-508886453)) = EventDateBox.Value
        If sender Is ChargedButton Then
            NewEvent(StringLookup.GetString(-508885946)) = StringLookup.GetString(-508883831)
            ' As in EventFrm, a charge without a series counts as series 1.
            NewEvent(StringLookup.GetString(-508886393)) = 1
        ElseIf sender Is DischargeButton Then
            NewEvent(StringLookup.GetString(-508885946)) = StringLookup.GetString(-508883869)
        Else
            NewEvent(StringLookup.GetString(-508885946)) = StringLookup.GetString(-508883824)
        End If
        ' Empty inputs and a zero run time are stored as null, as EventFrm stores them.
        NewEvent(StringLookup.GetString(-508886436)) = IIf(RunTimeBox.GetTotalSeconds() = 0, DBNull.Value, RunTimeBox.GetTotalSeconds())
        NewEvent(StringLookup.GetString(-508886431)) = TextOrNull(TemperatureBox.Text)
        NewEvent(StringLookup.GetString(-508886445)) = TextOrNull(ModelBox.Text)
        NewEvent(StringLookup.GetString(-508886373)) = TextOrNull(VoltageBox.Text)
        NewEvent(StringLookup.GetString(-508886360)) = TextOrNull(ChargingBox.Text)
        NewEvent(StringLookup.GetString(-508886346)) = TextOrNull(SuppliedBox.Text)
        NewEvent(StringLookup.GetString(-508886305)) = TextOrNull(ResistanceBox.Text)
        NewEvent(StringLookup.GetString(-508886290)) = TextOrNull(NoteBox.Text.Trim)
        Events.Rows.Add(NewEvent)
        Events.AcceptChanges()
        DataStore.RefreshStore()

        ' Kept for Paste; the note goes last, so a "#" in it survives the split, and the model's
        ' name is kept escaped, so a "#" in it moves no field.
        DataStore.StoredText = String.Join("#", New String() {CStr(EventDateBox.Value), TemperatureBox.Text, _
            CStr(RunTimeBox.GetTotalSeconds()), Uri.EscapeDataString(ModelBox.Text), VoltageBox.Text, ChargingBox.Text, SuppliedBox.Text, _
            ResistanceBox.Text, NoteBox.Text})
        PasteButton.Enabled = True

        RefreshDetails()
        RaiseEvent RefreshNeeded()
    End Sub

    Private Sub PasteEvent(ByVal sender As Object, ByVal e As System.EventArgs) Handles PasteButton.Click
        If DataStore.StoredText <> String.Empty Then
            Dim Fields() As String = DataStore.StoredText.Split(New Char() {"#"c}, 9)
            EventDateBox.Value = CDate(Fields(0))
            TemperatureBox.Text = Fields(1)
            RunTimeBox.SetTotalSeconds(CInt(Fields(2)))
            ModelBox.SelectedIndex = ModelBox.FindStringExact(Uri.UnescapeDataString(Fields(3)))
            VoltageBox.Text = Fields(4)
            ChargingBox.Text = Fields(5)
            SuppliedBox.Text = Fields(6)
            ResistanceBox.Text = Fields(7)
            NoteBox.Text = Fields(8)
        End If
    End Sub

    ''' <summary>
    ''' Opens EventFrm for the event double-clicked in the grid.
    ''' </summary>
    Private Sub EditEvent(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles Grid.CellDoubleClick
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        Using frm As New EventFrm
            frm.IdRecord = DataStore.ConvertToInt(Grid.Rows(e.RowIndex).Cells("indEvent").Value)
            If frm.ShowDialog() = DialogResult.OK Then
                RefreshDetails()
                RaiseEvent RefreshNeeded()
            End If
        End Using
    End Sub

#End Region

#Region "Smaller Subs"

    ''' <summary>
    ''' The battery row whose id is the node's tag, Nothing when there is none.
    ''' </summary>
    Private Function FindBattery(ByVal Node As TreeNode) As DataRow
        For Each Battery As DataRow In DataStore.Database.Tables(MainFrm.FNBatteries).Rows
            If DataStore.ConvertToString(Battery(My.Resources.IdColumn)) = DataStore.ConvertToString(Node.Tag) Then
                Return Battery
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' The events of the battery whose id is the node's tag, in event order.
    ''' </summary>
    Private Function FindEvents(ByVal Node As TreeNode) As List(Of DataRow)
        Dim Events As New List(Of DataRow)
        For Each BatteryEvent As DataRow In DataStore.Database.Tables(MainFrm.FNEvents).Select(String.Empty, "indEvent")
            If DataStore.ConvertToString(BatteryEvent(My.Resources.IdColumn)) = DataStore.ConvertToString(Node.Tag) Then
                Events.Add(BatteryEvent)
            End If
        Next
        Return Events
    End Function

    Private Function BatteryField(ByVal Battery As DataRow, ByVal Field As Integer) As String
        If Battery Is Nothing Then
            Return String.Empty
        End If
        Return DataStore.ConvertToString(Battery(StringLookup.GetString(Field)))
    End Function

    Private Function TextOrNull(ByVal Text As String) As Object
        If Text = String.Empty Then
            Return DBNull.Value
        End If
        Return Text
    End Function

#End Region

End Class
