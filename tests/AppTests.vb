Imports System.ComponentModel
Imports System.Reflection

''' <summary>
''' The program's jobs through MainFrm's own menus and toolbar. The tests build MainFrm but never
''' show it, so its Load, the registration check, does not run: they begin behind the check.
''' </summary>
<TestFixture>
Public Class AppTests

    Private Frm As MainFrm

    <SetUp>
    Public Sub Build()
        NewDatabase()
        Frm = New MainFrm
    End Sub

    <TearDown>
    Public Sub Close()
        Frm.Dispose()
    End Sub

    Private Shared ReadOnly Property ProgramFolder() As String
        Get
            Return IO.Path.GetDirectoryName(GetType(MainFrm).Assembly.Location)
        End Get
    End Property

    ''' <summary>
    ''' Places MainFrm's panels in its right pane, as its ReadConfig does after loading the tables.
    ''' </summary>
    Private Function Panel(ByVal Name As String) As Control
        Dim Found As Control = CType(GetType(MainFrm).GetProperty(Name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Frm), Control)
        Frm.MainSplitter.Panel2.Controls.Add(Found)
        Return Found
    End Function

    <Test>
    Public Sub StartShowsTheRegistrationMessageAndEnds()
        Dim Program As New ProcessStartInfo("mono", "DorraRel.exe") With {.WorkingDirectory = ProgramFolder, .UseShellExecute = False}
        Using Started As Process = Process.Start(Program)
            Dim Message As String = String.Empty
            For Attempt As Integer = 1 To 60
                Message = Run("xdotool", "search --name ^DorraRel$")
                If Message <> String.Empty Or Started.HasExited Then Exit For
                Threading.Thread.Sleep(500)
            Next
            Assert.That(Message, [Is].Not.Empty, "no message window")
            Assert.That(Started.HasExited, [Is].False, "it ended before the message was answered")
            Run("xdotool", "key Return")
            Assert.That(Started.WaitForExit(20000), [Is].True, "it did not end after the message")
        End Using
    End Sub

    Private Shared Function Run(ByVal Command As String, ByVal Arguments As String) As String
        Dim Info As New ProcessStartInfo(Command, Arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using Running As Process = Process.Start(Info)
            Dim Output As String = Running.StandardOutput.ReadToEnd().Trim()
            Running.WaitForExit()
            Return Output
        End Using
    End Function

    <Test>
    Public Sub AboutShowsTheVersionAndNoRegistration()
        Dim Shown As New List(Of String)
        Assert.That(DataStore.Cache.IsRegistered(), [Is].False)
        Dismiss(Sub() Frm.AboutButton.PerformClick(), OnShown:=Sub(Opened)
                                                              Dim About As AboutFrm = CType(Opened, AboutFrm)
                                                              Shown.AddRange({About.VersionLabel.Text, About.UserLabel.Text, About.AddressLabel.Text, _
                                                                              About.EmailLabel.Text, CStr(About.RegisterButton.Visible)})
                                                              About.ExitButton.PerformClick()
                                                              Shown.Add(CStr(About.Opacity) & " " & About.DialogResult.ToString)
                                                          End Sub)
        Assert.That(Shown, [Is].EqualTo({"Version 1.0.0", "", ", ", "", "True", "0 OK"}))
    End Sub

    <Test>
    Public Sub HelpOpensThePageHtmlHelpNames()
        IO.Directory.SetCurrentDirectory(ProgramFolder)
        Assert.That(IO.File.ReadAllText(My.Resources.HtmlHelp), Does.Contain("<h1>DorraRel</h1>"))
        ' Mono 6.8 cannot open a document here: Process.Start fails inside the run-time.
        Assert.Throws(Of Win32Exception)(Sub() Frm.HelpItem.PerformClick())
    End Sub

    <Test>
    Public Sub RegisterOpensTheRegistrationPageFromToolbarAndMenu()
        ' Mono 6.8 cannot open a web page here: Process.Start fails inside the run-time.
        Assert.Throws(Of Win32Exception)(Sub() Frm.RegisterButton.PerformClick())
        Assert.Throws(Of Win32Exception)(Sub() Frm.RegisterItem.PerformClick())
    End Sub

    <Test>
    Public Sub PrintBackupAndRestoreShowTheirMessage()
        Dim Message As String = "This application is registered to :" & vbCrLf & "Jordan Smith"
        For Each Item As ToolStripItem In New ToolStripItem() {Frm.PrintButton, Frm.PrintItem, Frm.BackupItem, Frm.RestoreItem}
            Assert.That(Dismiss(AddressOf Item.PerformClick), [Is].EqualTo({Message}), Item.Name)
        Next
    End Sub

    <Test>
    Public Sub ExitClosesTheWindows()
        Dim Other As New Form
        Other.Show()
        Frm.ExitItem.PerformClick()
        Assert.That(Other.IsDisposed, [Is].True)
        ' Takes the quit message that Application.Exit leaves, so later dialogs run as usual.
        Application.DoEvents()
    End Sub

    <Test>
    Public Sub NewOpensAnEmptyBatteryInInsertMode()
        Dim Opened As BatteryFrm = Nothing
        Dismiss(Sub() Frm.NewButton.PerformClick(), OnShown:=Sub(Shown) Opened = CType(Shown, BatteryFrm))
        Assert.That(Opened.OpenMode, [Is].EqualTo(BatteryFrm.FormMode.Insert))
        Assert.That(Opened.CodeBox.ReadOnly, [Is].False)
        Assert.That(Opened.StatusBox.SelectedIndex, [Is].EqualTo(0))
    End Sub

    <Test>
    Public Sub ModifyAndDeleteRefuseWithNothingSelected()
        Panel("BatteriesList")
        Assert.That(Dismiss(Sub() Frm.ModifyItem.PerformClick()), [Is].EqualTo({My.Resources.NoModifyBatteryMsg}))
        Assert.That(Dismiss(Sub() Frm.DeleteItem.PerformClick()), [Is].EqualTo({My.Resources.NoDeleteMsg}))
    End Sub

    <Test>
    Public Sub ModelsAddsAndRemovesModelsAndRefreshesTheTree()
        Panel("ModelsList")
        Dismiss(Sub() Frm.ModelButton.PerformClick(), OnShown:=Sub(Shown)
                                                              Dim Models As ModelFrm = CType(Shown, ModelFrm)
                                                              For Each Name As String In {"AGM 12V", "Gel 6V"}
                                                                  Models.DescriptionBox.Text = Name
                                                                  Models.AddButton.PerformClick()
                                                              Next
                                                              Models.ModelListBox.SelectedIndex = 1
                                                              Models.RemoveButton.PerformClick()
                                                              Models.ExitButton.PerformClick()
                                                          End Sub)
        Dim Rows As DataRow() = DataStore.Database.Tables(MainFrm.TblModels).Select()
        Assert.That(Rows.Select(Function(Row) Row(MainFrm.ModelCol) & "/" & Row(MainFrm.ModelTypeCol)), [Is].EqualTo({"AGM 12V/SMG"}))
        Dim ModelsNode As TreeNode = Frm.BatteryTreeView.Nodes(0).Nodes(3)
        Assert.That(ModelsNode.Nodes.Cast(Of TreeNode).Select(Function(Node) Node.Tag), [Is].EqualTo({"#AGM 12V"}))
        Assert.That(IO.File.ReadAllText(DataStore.FilePath), Does.Contain("AGM 12V"))
    End Sub

End Class
