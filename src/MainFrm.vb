' Main window of a battery inventory. It builds a tree of battery groups and models from the
' DataStore tables and shows one of four docked panels in the splitter's right pane, chosen by the
' selected node's Tag. Load checks registration and then calls ReadConfig, which loads the tables,
' adds the panels to the form, builds the tree and fills the lists. Selecting a node stores its
' Tag in ActualModel, and later grid refreshes pass that value back. The add, edit, model and
' delete actions open a dialog or change the tables, then rebuild the tree with RefreshView.
Imports System.IO
Partial Public Class MainFrm

    ''' <summary>
    ''' All four panels are docked Fill in the same pane, so AfterSelect sets exactly one of them
    ''' visible for each kind of node.
    ''' </summary>
    Private WithEvents BatteriesList As New DescriptionGridPanel
    ''' <summary>
    ''' Declared WithEvents so RefreshData can handle its RefreshNeeded event.
    ''' </summary>
    Private WithEvents BatteryInfo As New BatteryDetailsPanel
    Private WithEvents ModelsList As New ItemListView
    Private WithEvents ModelInfo As New TimeReportView
    ''' <summary>
    ''' Holds the Tag of the last selected node as text. It can be a group tag, a model tag or a
    ''' battery id, and it is unset until the first selection.
    ''' </summary>
    Private ActualModel As String

    ' The battery table and the event table, which BatteryFrm and EventFrm write.
    Public Shared ReadOnly FNBatteries As String = StringLookup.GetString(-508883511)
    Public Shared ReadOnly FNEvents As String = StringLookup.GetString(-508885808)
    ' The model list that ModelFrm edits, ItemListView lists and the tree shows under Models.
    Public Const TblModels As String = "tblMessages"
    Public Const ModelCol As String = "Description"
    Public Const ModelTypeCol As String = "Type"
    Public Const ChgInvalidInput As String = "This model name is not allowed."
    Public Const ChgSelectFirst As String = "Select a model in the list first."

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub MainFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' True only when the lower-cased OS version text contains "nt", which NT-family Windows
        ' version strings do. The substring can match anywhere in the text.
        DataStore.UseSharedFolder = System.Environment.OSVersion.ToString.ToLower.Contains("nt")
        ' Both DataStore settings are made before the registration check and before ReadConfig,
        ' and both of those go through DataStore.
        DataStore.FileBaseName = "\BATTERIES_DB\"
        'If the application isn't registered...
        If Not DataStore.Cache.IsRegistered() Then
            ' When the application is unregistered, End stops the process right after this box, so
            ' ReadConfig never runs.
            MsgBox("This application is registered to:" & vbCrLf & _
                            "Jordan Smith", _
                            MsgBoxStyle.Critical, Me.Text)
            End
        Else
            'Load the local settings
            ReadConfig()
        End If

        ' These lines run after ReadConfig has hidden both register controls, so the controls end
        ' up visible.
        RegisterButton.Visible = True
        RegisterItem.Visible = True

        MsgBox("This application is registered to :" & vbCrLf & _
             "Jordan Smith", MsgBoxStyle.Information, "DorraRel")
    End Sub

#Region "CONTROL EVENTHANDLER"

    ''' <summary>
    ''' Routes on the node's Tag. The four group tags show the battery grid filtered by that tag,
    ''' and the Models tag shows the model list. A tag starting with ModelTagPrefix shows that
    ''' model's time report, and any other tag is treated as a battery id.
    ''' </summary>
    Private Sub BatteryTreeView_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles BatteryTreeView.AfterSelect
        Me.Cursor = Cursors.WaitCursor
        Select Case e.Node.Tag
            Case My.Resources.AllBatteriesTag, _
                My.Resources.ServerBatteriesTag, _
                My.Resources.SingleBatteriesTag, _
                My.Resources.RemovedBatteriesTag
                BatteriesList.Visible = True
                Me.BatteryInfo.Visible = False
                Me.ModelsList.Visible = False
                Me.ModelInfo.Visible = False
                ' The group tag itself is the filter key that the grid receives.
                Me.BatteriesList.RefreshGrid(CStr(e.Node.Tag))
            Case My.Resources.ModelsTag
                Me.ModelsList.Visible = True
                Me.BatteriesList.Visible = False
                Me.BatteryInfo.Visible = False
                Me.ModelInfo.Visible = False
            Case Else
                ' Model nodes get their Tag as ModelTagPrefix plus the model's MsgID in RefreshView.
                ' This prefix is the only thing that separates them from battery ids.
                If e.Node.Tag.ToString.StartsWith(My.Resources.ModelTagPrefix) Then
                    Me.ModelInfo.Visible = True
                    Me.ModelsList.Visible = False
                    Me.BatteriesList.Visible = False
                    Me.BatteryInfo.Visible = False
                    Me.ModelInfo.ShowNodeDetails(e.Node)
                    Me.ModelInfo.LoadTimeEntries(e.Node)
                Else
                    Me.BatteryInfo.Visible = True
                    Me.BatteriesList.Visible = False
                    ' ModifyBattery reads BatteriesList.SelectedBattery before it reads the tree
                    ' node, so the hidden grid is pointed at the same id here.
                    Me.BatteriesList.SelectBattery(CStr(e.Node.Tag))
                    Me.ModelsList.Visible = False
                    Me.ModelInfo.Visible = False
                    Me.BatteryInfo.LoadValues(e.Node)
                    Me.BatteryInfo.RefreshGraphic(e.Node)
                    Me.BatteryInfo.RefreshBatteryPic(e.Node)
                    Me.BatteryInfo.RefreshMovementCounters()
                End If
        End Select
        ' The modify and delete controls follow the details panel, so they are enabled only after
        ' a battery-id node is chosen.
        ModifyButton.Enabled = Me.BatteryInfo.Visible
        ModifyItem.Enabled = Me.BatteryInfo.Visible
        DeleteButton.Enabled = Me.BatteryInfo.Visible
        DeleteItem.Enabled = Me.BatteryInfo.Visible
        ' Recorded for every kind of node, so after Models or a model node is picked, later
        ' RefreshGrid calls receive that tag.
        Me.ActualModel = CStr(e.Node.Tag)
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub ExitApp(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitItem.Click
        Application.Exit()
    End Sub

    Private Sub ShowHelp(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpItem.Click
        ' The help path comes from resources and is opened only when the file exists;
        ' Process.Start passes it to the shell's default handler.
        If File.Exists(My.Resources.HtmlHelp) Then
            System.Diagnostics.Process.Start(My.Resources.HtmlHelp)
        End If
    End Sub

    Private Sub ShowAbout(ByVal sender As Object, ByVal e As System.EventArgs) Handles AboutItem.Click, AboutButton.Click
        ' Using disposes the modal dialog once it closes.
        Using about As New AboutFrm
            about.ShowDialog()
        End Using
    End Sub

    Private Sub StartNewBattery(ByVal sender As Object, ByVal e As System.EventArgs) Handles NewButton.Click, NewItem.Click
        AddNewBattery()
    End Sub

    Private Sub EditModels(ByVal sender As Object, ByVal e As System.EventArgs) Handles ModelButton.Click, ModelItem.Click
        Using Models As New ModelFrm
            ' Only an OK result triggers the reloads. Models feed the tree, the model list and the
            ' detail panel's combos, so all three are refreshed.
            If Models.ShowDialog() = DialogResult.OK Then
                RefreshView()
                Me.ModelsList.LoadItems()
                Me.BatteryInfo.LoadCombos()
            End If
        End Using
    End Sub

    Private Sub EditBattery(ByVal sender As Object, ByVal e As System.EventArgs) Handles ModifyButton.Click, ModifyItem.Click
        ModifyBattery()
    End Sub

    Private Sub DeleteBattery(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteButton.Click, DeleteItem.Click
        DoDelete()
    End Sub

    Private Sub PrintActualBattery(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintButton.Click, PrintItem.Click
        MsgBox("This application is registered to :" & vbCrLf & _
            "Jordan Smith", _
            MsgBoxStyle.Information, "DorraRel")
    End Sub

    ''' <summary>
    ''' The backup item runs ShowBatteryInfo, which shows the registration message box.
    ''' </summary>
    Private Sub BackupData(ByVal sender As Object, ByVal e As System.EventArgs) Handles BackupItem.Click
        ShowBatteryInfo()
    End Sub

    ''' <summary>
    ''' The restore item runs PrintBattery, which shows the same message box.
    ''' </summary>
    Private Sub RestoreData(ByVal sender As Object, ByVal e As System.EventArgs) Handles RestoreItem.Click
        PrintBattery()
    End Sub

    Private Sub RegisterButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegisterButton.Click, RegisterItem.Click
        ' Opens the registration page in the default browser.
        System.Diagnostics.Process.Start("http://www.registration.example")
    End Sub

#End Region

#Region "SMALLER SUBS"

    ''' <summary>
    ''' Reloads the grid with the last selected tag in response to BatteryInfo.RefreshNeeded.
    ''' </summary>
    Private Sub RefreshData() Handles BatteryInfo.RefreshNeeded
        BatteriesList.RefreshGrid(ActualModel)
    End Sub

    Private Sub ShowBatteryInfo()
        MsgBox("This application is registered to :" & vbCrLf & _
                "Jordan Smith", _
                MsgBoxStyle.Information, "DorraRel")
    End Sub

    ''' <summary>
    ''' Deletes the actual battery or model
    ''' </summary>
    Private Sub DoDelete()
        Dim Selection As String
        Dim row As DataRow
        Dim DeleteIt As Boolean = True

        ' Refuses when no node is selected or a group node is selected. The Models node and model
        ' nodes pass this check.
        If Me.BatteryTreeView.SelectedNode Is Nothing Then
            DeleteIt = False
        ElseIf Me.BatteryTreeView.SelectedNode.Tag.ToString = My.Resources.AllBatteriesTag Or _
                Me.BatteryTreeView.SelectedNode.Tag.ToString = My.Resources.ServerBatteriesTag Or _
                Me.BatteryTreeView.SelectedNode.Tag.ToString = My.Resources.SingleBatteriesTag Or _
                Me.BatteryTreeView.SelectedNode.Tag.ToString() = My.Resources.RemovedBatteriesTag Then
            DeleteIt = False
        End If

        If Not DeleteIt Then
            MsgBox(DataStore.Identity(My.Resources.NoDeleteMsg), MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End If

        'Retrieve the selected node value
        Selection = CStr(Me.BatteryTreeView.SelectedNode.Tag)

        ' The placeholder in the confirmation text is replaced by the selected tag. Answering No
        ' leaves both tables untouched.
        If MsgBox(DataStore.Identity(My.Resources.ConfirmDeleteModelMsg).Replace(My.Resources.DeleteDataModelName, Selection), _
                MsgBoxStyle.Question Or MsgBoxStyle.YesNo, Me.Text) = MsgBoxResult.No Then
            Exit Sub
        End If
        ' Single quotes are doubled for the DataTable filter syntax, so a tag AB'1 becomes the
        ' filter MODEL_ID = 'AB''1'.
        For Each row In DataStore.Database.Tables(FNEvents).Select("MODEL_ID = '" & Selection.Replace("'", "''") & "'")
            row.Delete()
        Next row
        ' AcceptChanges right after Delete removes the marked rows from the table. Event rows are
        ' removed first, then battery rows.
        DataStore.Database.Tables(FNEvents).AcceptChanges()
        For Each row In DataStore.Database.Tables(FNBatteries).Select("MODEL_ID = '" & Selection.Replace("'", "''") & "'")
            row.Delete()
        Next row
        DataStore.Database.Tables(FNBatteries).AcceptChanges()
        ' The store is refreshed after both tables change, and then the tree is rebuilt from them.
        DataStore.RefreshStore()
        RefreshView()
        ' Nodes(0) is the root that RefreshView adds, so selection returns to the all-batteries
        ' node and AfterSelect runs again.
        Me.BatteryTreeView.SelectedNode = Me.BatteryTreeView.Nodes(0)
    End Sub

    ''' <summary>
    ''' Refresh the TreeView with the actual batteries system
    ''' </summary>
    Private Sub RefreshView()
        Dim Row As DataRow
        ' With As New, each of the five names gets its own new TreeNode.
        Dim NodeMain, NodeServer, NodeSingle, NodeRemoved, NodeModels As New TreeNode

        'Clean up the tree
        Me.BatteryTreeView.Nodes.Clear()

        'Set up the basic tree structure
        NodeMain.Text = My.Resources.MainNodeCaption
        NodeMain.ImageIndex = 0
        NodeMain.Tag = My.Resources.AllBatteriesTag

        NodeServer.Text = My.Resources.BatteriesServersNodeCaption
        NodeServer.ImageIndex = 0
        NodeServer.Tag = My.Resources.ServerBatteriesTag

        NodeSingle.Text = My.Resources.BatteriesNormalNodeCaption
        NodeSingle.ImageIndex = 0
        NodeSingle.Tag = My.Resources.SingleBatteriesTag

        NodeRemoved.Text = My.Resources.BatteriesRemovedNodeCaption
        NodeRemoved.ImageIndex = 0
        NodeRemoved.Tag = My.Resources.RemovedBatteriesTag

        NodeModels.Text = My.Resources.ModelsNodeCaption
        NodeModels.ImageIndex = 4
        NodeModels.Tag = My.Resources.ModelsTag

        Dim NodeBattery As TreeNode

        ' Each battery row becomes a node whose Text is its id. Its Tag is the raw column value,
        ' which AfterSelect and ModifyBattery read back.
        For Each Row In DataStore.Database.Tables(FNBatteries).Rows
            NodeBattery = New TreeNode
            NodeBattery.Text = CStr(Row(My.Resources.IdColumn))
            NodeBattery.Tag = Row(My.Resources.IdColumn)
            ' The state chooses image 1, 2 or 3. A state that matches none of them leaves the
            ' node's image indexes unset.
            Select Case Row(My.Resources.StateField)
                Case My.Resources.GreenStateValue
                    NodeBattery.ImageIndex = 1
                    NodeBattery.SelectedImageIndex = 1
                Case My.Resources.YellowStateValue
                    NodeBattery.ImageIndex = 2
                    NodeBattery.SelectedImageIndex = 2
                Case My.Resources.RedStateValue
                    NodeBattery.ImageIndex = 3
                    NodeBattery.SelectedImageIndex = 3
            End Select
            ' A battery whose type matches none of the three cases is added under no group, so it
            ' does not appear in the tree.
            Select Case Row(My.Resources.BatteryTypeField)
                Case My.Resources.ServerBattery
                    NodeServer.Nodes.Add(NodeBattery)
                Case My.Resources.SingleBattery
                    NodeSingle.Nodes.Add(NodeBattery)
                Case My.Resources.RemovedBattery
                    NodeRemoved.Nodes.Add(NodeBattery)
            End Select
        Next Row
        Dim NodeModel As TreeNode
        For Each Row In DataStore.Database.Tables(TblModels).Rows
            NodeModel = New TreeNode
            NodeModel.Text = CStr(Row(My.Resources.ModelDescriptionField))
            ' Unlike battery nodes, this Tag is a string: the prefix joined with MsgID, for
            ' example the prefix followed by 7.
            NodeModel.Tag = My.Resources.ModelTagPrefix & Row("MsgID")
            ' The model's type column selects images 4 to 9. An unmatched type leaves the image
            ' indexes unset.
            Select Case Row(My.Resources.BatteryTypeField)
                Case My.Resources.HHBattery
                    NodeModel.ImageIndex = 4
                    NodeModel.SelectedImageIndex = 4
                Case My.Resources.NBBattery
                    NodeModel.ImageIndex = 5
                    NodeModel.SelectedImageIndex = 5
                Case My.Resources.GreenStateValue
                    NodeModel.ImageIndex = 6
                    NodeModel.SelectedImageIndex = 6
                Case My.Resources.VideoBattery
                    NodeModel.ImageIndex = 7
                    NodeModel.SelectedImageIndex = 7
                Case My.Resources.RackBattery
                    NodeModel.ImageIndex = 8
                    NodeModel.SelectedImageIndex = 8
                Case My.Resources.SwitchBattery
                    NodeModel.ImageIndex = 9
                    NodeModel.SelectedImageIndex = 9
            End Select
            NodeModels.Nodes.Add(NodeModel)
        Next Row
        ' The group nodes are attached to the root, the root is added to the control last, and
        ' ExpandAll then opens every level.
        NodeMain.Nodes.Add(NodeServer)
        NodeMain.Nodes.Add(NodeSingle)
        NodeMain.Nodes.Add(NodeRemoved)
        NodeMain.Nodes.Add(NodeModels)
        Me.BatteryTreeView.Nodes.Add(NodeMain)  ' add to TV Control
        Me.BatteryTreeView.ExpandAll()
    End Sub

    Private Sub ModifyBattery()
        Dim Selection As String = String.Empty
        ' The grid's selection wins, and the tree tag is used only when the grid reports none.
        If Me.BatteriesList.SelectedBattery <> String.Empty Then
            Selection = Me.BatteriesList.SelectedBattery
        End If
        If Selection = String.Empty And Me.BatteryTreeView.SelectedNode IsNot Nothing Then
            Selection = DataStore.ConvertToString(Me.BatteryTreeView.SelectedNode.Tag)
        End If

        ' Empty selections, group tags and model tags are refused. For example, a tag starting
        ' with ModelTagPrefix shows NoModifyBatteryMsg.
        If Selection = String.Empty Or Selection = My.Resources.AllBatteriesTag Or _
            Selection = My.Resources.ServerBatteriesTag Or _
            Selection = My.Resources.SingleBatteriesTag Or _
            Selection = My.Resources.RemovedBatteriesTag Or _
            (Selection.StartsWith(My.Resources.ModelTagPrefix)) Then
            MsgBox(DataStore.Identity(My.Resources.NoModifyBatteryMsg), MsgBoxStyle.Exclamation, Me.Text)
            Exit Sub
        End If
        Using frm As New BatteryFrm
            frm.OpenMode = BatteryFrm.FormMode.Update
            ' The battery id chosen above is handed to the dialog in Update mode.
            frm.CurrentCode = Selection
            ' On OK the tree and grid are rebuilt, and the details panel is refreshed only while
            ' it is showing.
            If frm.ShowDialog() = DialogResult.OK Then
                RefreshView()
                Me.BatteriesList.RefreshGrid(Me.ActualModel)
                If Me.BatteryInfo.Visible Then
                    Me.BatteryInfo.RefreshDetails()
                End If
            End If
        End Using
    End Sub

    Private Sub AddNewBattery()
        Using frm As New BatteryFrm
            ' Insert mode sets no CurrentCode, and on OK only the tree and grid are rebuilt.
            frm.OpenMode = BatteryFrm.FormMode.Insert
            If frm.ShowDialog() = DialogResult.OK Then
                RefreshView()
                Me.BatteriesList.RefreshGrid(Me.ActualModel)
            End If
        End Using
    End Sub

    Private Sub PrintBattery()
        MsgBox("This application is registered to :" & vbCrLf & _
            "Jordan Smith", _
            MsgBoxStyle.Information, "DorraRel")
    End Sub

    Private Sub ReadConfig()
        ' The tables must be loaded before the panels and RefreshView read them.
        DataStore.LoadTables()

        ' Initialize items
        Me.MainSplitter.Panel2.Controls.Add(Me.BatteriesList)
        With Me.BatteriesList
            .Location = New Point(0, 0)
            .Dock = DockStyle.Fill
        End With
        Me.MainSplitter.Panel2.Controls.Add(Me.BatteryInfo)
        With Me.BatteryInfo
            .Location = New Point(0, 0)
            .Dock = DockStyle.Fill
            ' BatteryInfo starts hidden and gets the form's image lists before InitGrid runs.
            .Visible = False
            .SmallImages = Me.BatteryImages
            .LargeImages = Me.AppImages
            .InitGrid()
        End With
        Me.MainSplitter.Panel2.Controls.Add(Me.ModelsList)
        With Me.ModelsList
            .Location = New Point(0, 0)
            .Dock = DockStyle.Fill
        End With
        Me.MainSplitter.Panel2.Controls.Add(Me.ModelInfo)
        With Me.ModelInfo
            .Location = New Point(0, 0)
            .Dock = DockStyle.Fill
        End With

        'Fill the nodes
        RefreshView()
        ' Gives the tree pane 170 pixels.
        Me.MainSplitter.SplitterDistance = 170

        ' The first grid load uses an empty filter, the same value ActualModel has before any node
        ' is selected.
        Me.BatteriesList.RefreshGrid(String.Empty)
        Me.ModelsList.LoadItems()
        ' Adds five leading spaces to the label text. This runs once, since ReadConfig is called
        ' only from Load.
        Me.DescrLabel.Text = Space(5) & Me.DescrLabel.Text

        ' Hidden here, but Load shows both controls again as soon as ReadConfig returns.
        Me.RegisterButton.Visible = False
        Me.RegisterItem.Visible = False

    End Sub

#End Region

End Class
