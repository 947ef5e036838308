Imports System.Reflection

''' <summary>
''' Keeps the errors of event handlers for Dismiss to report, instead of the run-time's error
''' dialog, whose Quit (the answer Dismiss would give it) ends the whole test run.
''' </summary>
<SetUpFixture>
Public Class Everything
    Public Shared ReadOnly HandlerErrors As New List(Of Exception)

    <OneTimeSetUp>
    Public Sub KeepErrors()
        AddHandler Application.ThreadException, Sub(Sender, Args) HandlerErrors.Add(Args.Exception)
    End Sub
End Class

''' <summary>
''' Test helpers: a data set built the way the program's tables hold their rows, and a watcher
''' that answers the modal windows a call opens.
''' </summary>
Public Module Support


    ' The key table that DataStore.RefreshStore stamps, by the name and fields DataStore gives it.
    Private Const KeyTable As String = "ፘ牚硌㤝渷䈉僋蔍恏ἑ㈓僕㬗☙΋ᨛؓㄾ籀薂"

    Public Function Field(ByVal Number As Integer) As String
        Return StringLookup.GetString(Number)
    End Function

    ''' <summary>
    ''' Replaces DataStore.Database with empty tables: the key row RefreshStore needs, batteries,
    ''' events, the model list, the hidden model table EventFrm lists and the models' time entries.
    ''' </summary>
    Public Sub NewDatabase()
        DataStore.Database = New DataSet
        DataStore.FilePath = IO.Path.GetTempFileName()
        DataStore.StoredText = String.Empty
        Dim Keys As DataTable = DataStore.Database.Tables.Add(KeyTable)
        Keys.Columns.Add("ڎڈڐڎ")
        Keys.Columns.Add("ؿٳ")
        Keys.Rows.Add("1", String.Empty)

        Dim Batteries As DataTable = DataStore.Database.Tables.Add(MainFrm.FNBatteries)
        For Each Number As Integer In New Integer() {-508883490, -508883790, -508883770, -508884214, -508884180, -508886373, _
                -508879356, -508883475, -508883778, -508884154, -508884137, -508883857}
            Batteries.Columns.Add(Field(Number))
        Next
        Batteries.Columns.Add(My.Resources.IdColumn)
        Batteries.Columns.Add(My.Resources.BatteryTypeField)
        Batteries.Columns.Add(My.Resources.StateField)

        Dim Events As DataTable = DataStore.Database.Tables.Add(MainFrm.FNEvents)
        Events.Columns.Add("indEvent", GetType(Integer))
        Events.Columns.Add(Field(-508886453), GetType(Date))
        Events.Columns.Add(My.Resources.IdColumn)
        For Each Number As Integer In New Integer() {-508885946, -508886436, -508886431, -508886445, -508886393, _
                -508886373, -508886360, -508886346, -508886305, -508886290, -508886413}
            Events.Columns.Add(Field(Number))
        Next

        Dim Models As DataTable = DataStore.Database.Tables.Add(MainFrm.TblModels)
        Models.Columns.Add("MsgID", GetType(Integer)).AutoIncrement = True
        Models.Columns.Add(MainFrm.ModelCol)
        Models.Columns.Add(MainFrm.ModelTypeCol)
        DataStore.Database.Tables.Add(Field(-508887005)).Columns.Add(Field(-508886746))

        Dim Entries As DataTable = DataStore.Database.Tables.Add("tblNotInCOllMDG_DCS")
        For Each Name As String In {"MsgID", "StageNo", "LinkMasterID", "LinkLevel", "ProcTime"}
            Entries.Columns.Add(Name, GetType(Integer))
        Next
        Entries.Columns.Add("TimeInsert", GetType(Date))
        For Each Name As String In {"FirstLine", "OKRequest", "UserOrProc", "LinkName", "LinkSum", "LinkType", "LinkInfo"}
            Entries.Columns.Add(Name)
        Next
    End Sub

    Public Sub AddBattery(ByVal Code As String, ByVal Type As String, Optional ByVal Status As String = "")
        Dim Battery As DataRow = DataStore.Database.Tables(MainFrm.FNBatteries).NewRow
        Battery(Field(-508883490)) = Code
        Battery(My.Resources.IdColumn) = Code
        Battery(My.Resources.BatteryTypeField) = Type
        Battery(My.Resources.StateField) = My.Resources.GreenStateValue
        Battery(Field(-508883790)) = "Brand " & Code
        Battery(Field(-508883857)) = Status
        DataStore.Database.Tables(MainFrm.FNBatteries).Rows.Add(Battery)
    End Sub

    Public Sub AddEvent(ByVal Id As Integer, ByVal Code As String, ByVal RunTime As Object, _
            Optional ByVal Model As Object = Nothing, Optional ByVal Series As Object = Nothing)
        Dim NewEvent As DataRow = DataStore.Database.Tables(MainFrm.FNEvents).NewRow
        NewEvent("indEvent") = Id
        NewEvent(Field(-508886453)) = New Date(2026, 1, Id)
        NewEvent(My.Resources.IdColumn) = Code
        NewEvent(Field(-508885946)) = Field(-508883869)
        NewEvent(Field(-508886436)) = If(RunTime, DBNull.Value)
        NewEvent(Field(-508886445)) = If(Model, DBNull.Value)
        NewEvent(Field(-508886393)) = If(Series, DBNull.Value)
        DataStore.Database.Tables(MainFrm.FNEvents).Rows.Add(NewEvent)
    End Sub

    ''' <summary>
    ''' Runs Action; each modal window it opens is handed to OnShown (when given) and then answered
    ''' with Answer. Returns what each window said: a message box's text, else its title.
    ''' </summary>
    Public Function Dismiss(ByVal Action As Action, Optional ByVal Answer As DialogResult = DialogResult.Cancel, _
            Optional ByVal OnShown As Action(Of Form) = Nothing) As List(Of String)
        Dim Said As New List(Of String)
        Dim Watch As New Timer With {.Interval = 150}
        AddHandler Watch.Tick, Sub()
                                   For Each Shown As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                       If Shown.Modal AndAlso Shown.Visible AndAlso Shown.DialogResult = DialogResult.None Then
                                           Dim Text As FieldInfo = Shown.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                           Said.Add(If(Text Is Nothing, Shown.Text, CStr(Text.GetValue(Shown))))
                                           If OnShown IsNot Nothing AndAlso Text Is Nothing Then OnShown(Shown)
                                           If Shown.Visible AndAlso Shown.DialogResult = DialogResult.None Then Shown.DialogResult = Answer
                                       End If
                                   Next
                               End Sub
        Everything.HandlerErrors.Clear()
        Watch.Start()
        Try
            Action()
        Finally
            Watch.Stop()
            Watch.Dispose()
        End Try
        If Everything.HandlerErrors.Count > 0 Then
            Throw New AggregateException(Everything.HandlerErrors)
        End If
        Return Said
    End Function

    ''' <summary>
    ''' Shows Panel in a form of the test's own, so that its Load runs and its grids bind.
    ''' </summary>
    Public Function Host(ByVal Panel As Control) As Form
        Dim Frame As New Form With {.Size = New Drawing.Size(800, 600)}
        Panel.Dock = DockStyle.Fill
        Frame.Controls.Add(Panel)
        Frame.Show()
        Application.DoEvents()
        Return Frame
    End Function

    ''' <summary>
    ''' Raises a protected On... event method of a control, as a user's key or focus would.
    ''' </summary>
    Public Sub Raise(ByVal Target As Control, ByVal Method As String, ByVal Args As EventArgs)
        Target.GetType().GetMethod(Method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, _
            New Type() {Args.GetType()}, Nothing).Invoke(Target, New Object() {Args})
    End Sub

End Module
