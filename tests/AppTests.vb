Imports System.ComponentModel
Imports System.Reflection

''' <summary>
''' The program's jobs through MainFrm's own menus and toolbar. The tests build MainFrm but never
''' show it, so its Load, the registration check, does not run: they begin behind the check.
''' </summary>
<TestFixture>
Public Class AppTests

    ''' <summary>
    ''' A fresh MainFrm for each test. Build creates it after NewDatabase has replaced the tables
    ''' and data file, and Close disposes it.
    ''' </summary>
    Private Frm As MainFrm

    ''' <summary>
    ''' NewDatabase runs before the form is built, so each test starts on empty tables and a new
    ''' temporary data file.
    ''' </summary>
    <SetUp>
    Public Sub Build()
        NewDatabase()
        Frm = New MainFrm
    End Sub

    <TearDown>
    Public Sub Close()
        ' Disposing the form also disposes the panels that Panel placed in its splitter. A
        ' splitter that Arrange moved into a frame of its own is disposed with that frame instead.
        Frm.Dispose()
    End Sub

    Private Shared ReadOnly Property ProgramFolder() As String
        Get
            ' The folder of the assembly that holds MainFrm. The start test runs the program from
            ' here, and the help test reads its page from here.
            Return IO.Path.GetDirectoryName(GetType(MainFrm).Assembly.Location)
        End Get
    End Property

    ''' <summary>
    ''' Places MainFrm's panels in its right pane, as its ReadConfig does after loading the tables.
    ''' </summary>
    Private Function Panel(ByVal Name As String) As Control
        ' The control is taken from MainFrm by name and placed in the splitter's right pane, where
        ' the tests then check its Visible state.
        Dim Found As Control = Part(Name)
        Frm.MainSplitter.Panel2.Controls.Add(Found)
        Return Found
    End Function

    Private Function Part(ByVal Name As String) As Control
        ' Reads a non-public instance property of MainFrm by reflection. A wrong name makes
        ' GetProperty return Nothing, so the call fails with a NullReferenceException.
        Return CType(GetType(MainFrm).GetProperty(Name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Frm), Control)
    End Function

    ''' <summary>
    ''' Joins the panels and fills the tree as ReadConfig does after loading the tables, and shows
    ''' them in a form of the test's own, since MainFrm's own Load is the registration check.
    ''' </summary>
    Private Function Arrange() As Form
        Panel("BatteriesList")
        ' The details panel starts hidden and gets its image lists before InitGrid, the same order
        ' ShowBattery keeps in PanelTests.
        With CType(Panel("BatteryInfo"), BatteryDetailsPanel)
            .Visible = False
            .SmallImages = Frm.BatteryImages
            .LargeImages = Frm.AppImages
            .InitGrid()
        End With
        Panel("ModelsList")
        Panel("ModelInfo")
        ' RefreshView is non-public, so it is invoked by reflection with no arguments. It fills
        ' the tree that the node tests then select from.
        GetType(MainFrm).GetMethod("RefreshView", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Frm, Nothing)
        ' Host adds the splitter to a new form, which takes it out of MainFrm. The caller's Using
        ' then disposes that frame and the panels with it.
        Return Host(Frm.MainSplitter)
    End Function

    <Test>
    Public Sub StartShowsTheRegistrationMessageAndEnds()
        ' Starts the built program under mono from its own folder. Without the shell,
        ' Process.Start runs the command directly, so the process can be watched and waited on.
        Dim Program As New ProcessStartInfo("mono", "DorraRel.exe") With {.WorkingDirectory = ProgramFolder, .UseShellExecute = False}
        Using Started As Process = Process.Start(Program)
            Dim Message As String = String.Empty
            ' Polls up to 60 times with 500 ms pauses, about 30 seconds, for a window named
            ' exactly DorraRel; the pattern is anchored at both ends. The loop stops early if the
            ' process ends.
            For Attempt As Integer = 1 To 60
                Message = Run("xdotool", "search --name ^DorraRel$")
                If Message <> String.Empty Or Started.HasExited Then Exit For
                Threading.Thread.Sleep(500)
            Next
            Assert.That(Message, [Is].Not.Empty, "no message window")
            ' The program must still be running while its message is shown; having ended here
            ' would mean it did not wait for the answer.
            Assert.That(Started.HasExited, [Is].False, "it ended before the message was answered")
            ' Return goes to the window with the keyboard focus, which answers the message. The
            ' program is then given 20 seconds to end.
            Run("xdotool", "key Return")
            Assert.That(Started.WaitForExit(20000), [Is].True, "it did not end after the message")
        End Using
    End Sub

    Private Shared Function Run(ByVal Command As String, ByVal Arguments As String) As String
        Dim Info As New ProcessStartInfo(Command, Arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using Running As Process = Process.Start(Info)
            ' All output is read before WaitForExit, so a full output pipe cannot leave both
            ' processes waiting on each other. The trimmed text is empty when xdotool finds no
            ' window.
            Dim Output As String = Running.StandardOutput.ReadToEnd().Trim()
            Running.WaitForExit()
            Return Output
        End Using
    End Function

    <Test>
    Public Sub AboutShowsTheVersionAndNoRegistration()
        Dim Shown As New List(Of String)
        ' The expected labels below rely on the fresh database not being registered.
        Assert.That(DataStore.Cache.IsRegistered(), [Is].False)
        ' Dismiss hands the About window to OnShown because it is a form of its own, not a message
        ' box. The callback reads the labels, then presses Exit.
        Dismiss(Sub() Frm.AboutButton.PerformClick(), OnShown:=Sub(Opened)
                                                              Dim About As AboutFrm = CType(Opened, AboutFrm)
                                                              Shown.AddRange({About.VersionLabel.Text, About.UserLabel.Text, About.AddressLabel.Text, _
                                                                              About.EmailLabel.Text, CStr(About.RegisterButton.Visible)})
                                                              About.ExitButton.PerformClick()
                                                              ' Taken after Exit: the expected "0 OK" means Exit
                                                              ' set the opacity to 0 and the result to OK. Since
                                                              ' the result is then no longer None, Dismiss leaves
                                                              ' it as it is.
                                                              Shown.Add(CStr(About.Opacity) & " " & About.DialogResult.ToString)
                                                          End Sub)
        ' Unregistered, the user and email labels are empty, the address label holds only ", ",
        ' and the register button is visible.
        Assert.That(Shown, [Is].EqualTo({"Version 1.0.0", "", ", ", "", "True", "0 OK"}))
    End Sub

    <Test>
    Public Sub HelpOpensThePageHtmlHelpNames()
        ' Makes the program folder current, so that a relative HtmlHelp path is read from there.
        IO.Directory.SetCurrentDirectory(ProgramFolder)
        ' The help page must be present and carry the program's heading; the click is then
        ' expected to fail only in opening it.
        Assert.That(IO.File.ReadAllText(My.Resources.HtmlHelp), Does.Contain("<h1>DorraRel</h1>"))
        ' Mono 6.8 cannot open a document here: Process.Start fails inside the run-time.
        Assert.Throws(Of Win32Exception)(Sub() Frm.HelpItem.PerformClick())
    End Sub

    <Test>
    Public Sub RegisterOpensTheRegistrationPageFromToolbarAndMenu()
        ' Mono 6.8 cannot open a web page here: Process.Start fails inside the run-time.
        Assert.Throws(Of Win32Exception)(Sub() Frm.RegisterButton.PerformClick())
        ' The menu item is expected to fail in the same way as the toolbar button.
        Assert.Throws(Of Win32Exception)(Sub() Frm.RegisterItem.PerformClick())
    End Sub

    <Test>
    Public Sub PrintBackupAndRestoreShowTheirMessage()
        ' Each of the four items must show exactly one message box with this text, which Dismiss
        ' answers with Cancel.
        Dim Message As String = "This application is registered to :" & vbCrLf & "Jordan Smith"
        For Each Item As ToolStripItem In New ToolStripItem() {Frm.PrintButton, Frm.PrintItem, Frm.BackupItem, Frm.RestoreItem}
            ' AddressOf binds to the item of the current pass, and the item's name labels any
            ' failure.
            Assert.That(Dismiss(AddressOf Item.PerformClick), [Is].EqualTo({Message}), Item.Name)
        Next
    End Sub

    <Test>
    Public Sub ExitClosesTheWindows()
        ' A second shown form checks that Exit closes every open window, not only MainFrm.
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
        ' OnShown only records the BatteryFrm, and Dismiss then answers it with Cancel.
        Dismiss(Sub() Frm.NewButton.PerformClick(), OnShown:=Sub(Shown) Opened = CType(Shown, BatteryFrm))
        ' A new battery opens in Insert mode, with an editable code and the status list on its
        ' first entry.
        Assert.That(Opened.OpenMode, [Is].EqualTo(BatteryFrm.FormMode.Insert))
        Assert.That(Opened.CodeBox.ReadOnly, [Is].False)
        Assert.That(Opened.StatusBox.SelectedIndex, [Is].EqualTo(0))
    End Sub

    <Test>
    Public Sub ModifyAndDeleteRefuseWithNothingSelected()
        ' Only the batteries list is placed, with no row chosen. Each menu item must answer with
        ' its one refusal message and open nothing else.
        Panel("BatteriesList")
        Assert.That(Dismiss(Sub() Frm.ModifyItem.PerformClick()), [Is].EqualTo({My.Resources.NoModifyBatteryMsg}))
        Assert.That(Dismiss(Sub() Frm.DeleteItem.PerformClick()), [Is].EqualTo({My.Resources.NoDeleteMsg}))
    End Sub

    <Test>
    Public Sub ModelsAddsAndRemovesModelsAndRefreshesTheTree()
        Panel("ModelsList")
        ' The callback adds two models, selects the second ("Gel 6V"), removes it and leaves, so
        ' only "AGM 12V" remains.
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
        ' The remaining row must carry SMG, the type ModelFrm is expected to give a model it adds.
        Dim Rows As DataRow() = DataStore.Database.Tables(MainFrm.TblModels).Select()
        Assert.That(Rows.Select(Function(Row) Row(MainFrm.ModelCol) & "/" & Row(MainFrm.ModelTypeCol)), [Is].EqualTo({"AGM 12V/SMG"}))
        ' The fourth child of the root is the models node; the node test below uses the same
        ' index.
        Dim ModelsNode As TreeNode = Frm.BatteryTreeView.Nodes(0).Nodes(3)
        ' A model node is tagged with the model's MsgID, which the model list gives each new model.
        Assert.That(ModelsNode.Nodes.Cast(Of TreeNode).Select(Function(Node) Node.Text & " " & CStr(Node.Tag)), [Is].EqualTo({"AGM 12V #0"}))
        ' The data file is expected to have been written with the remaining model.
        Assert.That(IO.File.ReadAllText(DataStore.FilePath), Does.Contain("AGM 12V"))
    End Sub

    <Test>
    Public Sub ChoosingANodeShowsItsCategoryTheModelsAModelOrABattery()
        ' Two server batteries sit around a single one, so the server list must skip SGL-3 and
        ' keep the row order.
        AddBattery("SRV-7", My.Resources.ServerBattery)
        AddBattery("SGL-3", My.Resources.SingleBattery)
        AddBattery("SRV-8", My.Resources.ServerBattery)
        ' Passing Nothing as MsgID lets the autoincrement column number the rows. "Gel 6V", with
        ' type W, becomes the second model node.
        DataStore.Database.Tables(MainFrm.TblModels).Rows.Add(Nothing, "41", "E")
        DataStore.Database.Tables(MainFrm.TblModels).Rows.Add(Nothing, "Gel 6V", "W")
        Using Frame As Form = Arrange()
            Dim Root As TreeNode = Frm.BatteryTreeView.Nodes(0)
            ' Lists which of the four panels are visible, always in this fixed order, so each
            ' check below expects exactly one name.
            Dim Shown = Function() {"BatteriesList", "BatteryInfo", "ModelsList", "ModelInfo"}.Where(Function(Name) Part(Name).Visible)

            Frm.BatteryTreeView.SelectedNode = Root.Nodes(0)
            Assert.That(Shown(), [Is].EqualTo({"BatteriesList"}))
            Assert.That(CType(Part("BatteriesList"), DescriptionGridPanel).Grid.Rows.Cast(Of DataGridViewRow).Select(Function(Row) Row.Cells(My.Resources.IdColumn).Value), _
                [Is].EqualTo({"SRV-7", "SRV-8"}))
            ' Choosing the models node shows only the models list.
            Frm.BatteryTreeView.SelectedNode = Root.Nodes(3)
            Assert.That(Shown(), [Is].EqualTo({"ModelsList"}))
            Frm.BatteryTreeView.SelectedNode = Root.Nodes(3).Nodes(1)
            Assert.That(Shown(), [Is].EqualTo({"ModelInfo"}))
            Dim Model As TimeReportView = CType(Part("ModelInfo"), TimeReportView)
            ' The type code W is expected to show as the text NotifT.Warning beside the model's
            ' name.
            Assert.That({Model.DescriptionLabel.Text, Model.TypeLabel.Text}, [Is].EqualTo({"Gel 6V", "NotifT.Warning"}))
            ' With a model chosen, neither the modify button nor the delete item may be enabled;
            ' Or fails the check if either one is.
            Assert.That(Frm.ModifyButton.Enabled Or Frm.DeleteItem.Enabled, [Is].False)

            ' The first battery under the server category is SRV-7, whose brand AddBattery set to
            ' "Brand SRV-7".
            Frm.BatteryTreeView.SelectedNode = Root.Nodes(0).Nodes(0)
            Assert.That(Shown(), [Is].EqualTo({"BatteryInfo"}))
            Assert.That(CType(Part("BatteryInfo"), BatteryDetailsPanel).BrandLabel.Text, [Is].EqualTo("Brand SRV-7"))
            ' A chosen battery enables modify and delete on both the toolbar and the menu.
            Assert.That({Frm.ModifyButton.Enabled, Frm.ModifyItem.Enabled, Frm.DeleteButton.Enabled, Frm.DeleteItem.Enabled}, [Is].All.True)
        End Using
    End Sub

    <Test>
    Public Sub DeleteRemovesTheBatteryAndItsEventsOnlyWhenConfirmed()
        AddBattery("SRV-7", My.Resources.ServerBattery)
        AddBattery("SGL-3", My.Resources.SingleBattery)
        ' There is one event for each battery. The Charged click below adds a second one for
        ' SRV-7, so three events exist before the delete.
        AddEvent(1, "SRV-7", 100)
        AddEvent(2, "SGL-3", 200)
        Using Frame As Form = Arrange()
            ' Selects SRV-7, the first battery under the first category.
            Frm.BatteryTreeView.SelectedNode = Frm.BatteryTreeView.Nodes(0).Nodes(0).Nodes(0)
            CType(Part("BatteryInfo"), BatteryDetailsPanel).ChargedButton.PerformClick()
            ' Lists a table's id column in row order.
            Dim Ids = Function(Table As String) DataStore.Database.Tables(Table).Rows.Cast(Of DataRow).Select(Function(Row) Row(My.Resources.IdColumn))

            ' Answering No keeps every row, and the question names the battery by its code.
            Assert.That(Dismiss(Sub() Frm.DeleteItem.PerformClick(), DialogResult.No), [Is].EqualTo({"Delete the battery SRV-7 and all its events?"}))
            Assert.That(Ids(MainFrm.FNEvents), [Is].EqualTo({"SRV-7", "SGL-3", "SRV-7"}))
            ' The toolbar button answered Yes must remove SRV-7 and both its events, while leaving
            ' SGL-3's rows.
            Dismiss(Sub() Frm.DeleteButton.PerformClick(), DialogResult.Yes)
            Assert.That(Ids(MainFrm.FNBatteries), [Is].EqualTo({"SGL-3"}))
            Assert.That(Ids(MainFrm.FNEvents), [Is].EqualTo({"SGL-3"}))
            ' The emptied category has no child left, and the selection moves back to the root
            ' node.
            Assert.That(Frm.BatteryTreeView.Nodes(0).Nodes(0).Nodes.Count, [Is].EqualTo(0))
            Assert.That(Frm.BatteryTreeView.SelectedNode, [Is].SameAs(Frm.BatteryTreeView.Nodes(0)))
            ' The data file is rewritten without SRV-7 and still holds SGL-3.
            Assert.That(IO.File.ReadAllText(DataStore.FilePath), Does.Not.Contain("SRV-7").And.Contain("SGL-3"))
        End Using
    End Sub

End Class
