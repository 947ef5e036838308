<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainFrm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainFrm))
        Me.MainToolbar = New System.Windows.Forms.ToolStrip
        Me.NewButton = New System.Windows.Forms.ToolStripButton
        Me.ModifyButton = New System.Windows.Forms.ToolStripButton
        Me.DeleteButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ModelButton = New System.Windows.Forms.ToolStripButton
        Me.PrintButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.AboutButton = New System.Windows.Forms.ToolStripButton
        Me.RegisterButton = New System.Windows.Forms.ToolStripButton
        Me.MainSplitter = New System.Windows.Forms.SplitContainer
        Me.DescrLabel = New System.Windows.Forms.Label
        Me.BatteryTreeView = New System.Windows.Forms.TreeView
        Me.TreeViewImages = New System.Windows.Forms.ImageList(Me.components)
        Me.BatteryImages = New System.Windows.Forms.ImageList(Me.components)
        Me.AppImages = New System.Windows.Forms.ImageList(Me.components)
        Me.MainMenu = New System.Windows.Forms.MenuStrip
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.NewItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ModifyItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ModelItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UtilsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.BackupItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RestoreItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RegisterItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MainToolbar.SuspendLayout()
        Me.MainSplitter.Panel1.SuspendLayout()
        Me.MainSplitter.SuspendLayout()
        Me.MainMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainToolbar
        '
        Me.MainToolbar.ImageScalingSize = New System.Drawing.Size(48, 48)
        Me.MainToolbar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewButton, Me.ModifyButton, Me.DeleteButton, Me.ToolStripSeparator1, Me.ModelButton, Me.PrintButton, Me.ToolStripSeparator3, Me.AboutButton, Me.RegisterButton})
        Me.MainToolbar.Location = New System.Drawing.Point(0, 24)
        Me.MainToolbar.Name = "MainToolbar"
        Me.MainToolbar.Size = New System.Drawing.Size(692, 55)
        Me.MainToolbar.TabIndex = 0
        Me.MainToolbar.Text = "MainToolbar"
        '
        'NewButton
        '
        Me.NewButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewButton.Image = ImageResources.imgWarmthBlue
        Me.NewButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NewButton.Name = "NewButton"
        Me.NewButton.Size = New System.Drawing.Size(52, 52)
        Me.NewButton.Text = "New"
        '
        'ModifyButton
        '
        Me.ModifyButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ModifyButton.Image = ImageResources.imgVolte
        Me.ModifyButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ModifyButton.Name = "ModifyButton"
        Me.ModifyButton.Size = New System.Drawing.Size(52, 52)
        Me.ModifyButton.Text = "Modify"
        '
        'DeleteButton
        '
        Me.DeleteButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DeleteButton.Image = ImageResources.SmallBrightnessBlue
        Me.DeleteButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DeleteButton.Name = "DeleteButton"
        Me.DeleteButton.Size = New System.Drawing.Size(52, 52)
        Me.DeleteButton.Text = "Delete"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 55)
        '
        'ModelButton
        '
        Me.ModelButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ModelButton.Image = ImageResources.imgRGB
        Me.ModelButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ModelButton.Name = "ModelButton"
        Me.ModelButton.Size = New System.Drawing.Size(52, 52)
        Me.ModelButton.Text = "Models"
        '
        'PrintButton
        '
        Me.PrintButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintButton.Image = ImageResources.remove_ad_btn_checked
        Me.PrintButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrintButton.Name = "PrintButton"
        Me.PrintButton.Size = New System.Drawing.Size(52, 52)
        Me.PrintButton.Text = "Print"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 55)
        '
        'AboutButton
        '
        Me.AboutButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AboutButton.Image = ImageResources.btnCheck
        Me.AboutButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AboutButton.Name = "AboutButton"
        Me.AboutButton.Size = New System.Drawing.Size(52, 52)
        Me.AboutButton.Text = "About"
        '
        'RegisterButton
        '
        Me.RegisterButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RegisterButton.Image = ImageResources.imgWarmth
        Me.RegisterButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RegisterButton.Name = "RegisterButton"
        Me.RegisterButton.Size = New System.Drawing.Size(52, 52)
        Me.RegisterButton.Text = "Register"
        Me.RegisterButton.ToolTipText = "Register"
        '
        'MainSplitter
        '
        Me.MainSplitter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainSplitter.Location = New System.Drawing.Point(0, 79)
        Me.MainSplitter.Name = "MainSplitter"
        '
        'MainSplitter.Panel1
        '
        Me.MainSplitter.Panel1.Controls.Add(Me.DescrLabel)
        Me.MainSplitter.Panel1.Controls.Add(Me.BatteryTreeView)
        Me.MainSplitter.Size = New System.Drawing.Size(692, 387)
        Me.MainSplitter.SplitterDistance = 169
        Me.MainSplitter.TabIndex = 1
        '
        'DescrLabel
        '
        Me.DescrLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DescrLabel.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.DescrLabel.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescrLabel.ForeColor = System.Drawing.Color.White
        Me.DescrLabel.Image = ImageResources.SmallBrightness
        Me.DescrLabel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DescrLabel.Location = New System.Drawing.Point(0, 1)
        Me.DescrLabel.Name = "DescrLabel"
        Me.DescrLabel.Size = New System.Drawing.Size(169, 22)
        Me.DescrLabel.TabIndex = 4
        Me.DescrLabel.Text = "Battery Archives"
        Me.DescrLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BatteryTreeView
        '
        Me.BatteryTreeView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BatteryTreeView.ImageIndex = 0
        Me.BatteryTreeView.ImageList = Me.TreeViewImages
        Me.BatteryTreeView.Location = New System.Drawing.Point(0, 26)
        Me.BatteryTreeView.Name = "BatteryTreeView"
        Me.BatteryTreeView.SelectedImageIndex = 0
        Me.BatteryTreeView.Size = New System.Drawing.Size(169, 358)
        Me.BatteryTreeView.TabIndex = 0
        '
        'TreeViewImages
        '
        Me.TreeViewImages.ImageStream = CType(resources.GetObject("TreeViewImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.TreeViewImages.TransparentColor = System.Drawing.Color.Transparent
        Me.TreeViewImages.Images.SetKeyName(0, "folder_inbox.gif")
        Me.TreeViewImages.Images.SetKeyName(1, "document_letter.gif")
        Me.TreeViewImages.Images.SetKeyName(2, "document_letter_outbox.gif")
        Me.TreeViewImages.Images.SetKeyName(3, "filter_document.gif")
        Me.TreeViewImages.Images.SetKeyName(4, "folder_documents.gif")
        Me.TreeViewImages.Images.SetKeyName(5, "article_new.gif")
        Me.TreeViewImages.Images.SetKeyName(6, "article_document.gif")
        Me.TreeViewImages.Images.SetKeyName(7, "document_text.gif")
        Me.TreeViewImages.Images.SetKeyName(8, "video_card.gif")
        Me.TreeViewImages.Images.SetKeyName(9, "traffic_light_green.gif")
        '
        'BatteryImages
        '
        Me.BatteryImages.ImageStream = CType(resources.GetObject("BatteryImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.BatteryImages.TransparentColor = System.Drawing.Color.Transparent
        Me.BatteryImages.Images.SetKeyName(0, "document_letter.gif")
        Me.BatteryImages.Images.SetKeyName(1, "document_letter_outbox.gif")
        Me.BatteryImages.Images.SetKeyName(2, "filter_document.gif")
        '
        'AppImages
        '
        Me.AppImages.ImageStream = CType(resources.GetObject("AppImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.AppImages.TransparentColor = System.Drawing.Color.Transparent
        Me.AppImages.Images.SetKeyName(0, "category.gif")
        Me.AppImages.Images.SetKeyName(1, "counter_company.gif")
        Me.AppImages.Images.SetKeyName(2, "counter_top_one_punch.gif")
        '
        'MainMenu
        '
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.ToolsMenu, Me.UtilsMenu, Me.HelpMenu})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.Size = New System.Drawing.Size(692, 24)
        Me.MainMenu.TabIndex = 2
        Me.MainMenu.Text = "Menu"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitItem})
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(35, 20)
        Me.FileMenu.Text = "File"
        '
        'ExitItem
        '
        Me.ExitItem.Image = ImageResources.imgContrastBlue
        Me.ExitItem.Name = "ExitItem"
        Me.ExitItem.Size = New System.Drawing.Size(103, 22)
        Me.ExitItem.Text = "Exit"
        '
        'ToolsMenu
        '
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewItem, Me.ModifyItem, Me.DeleteItem, Me.ToolStripSeparator2, Me.ModelItem, Me.PrintItem})
        Me.ToolsMenu.Name = "ToolsMenu"
        Me.ToolsMenu.Size = New System.Drawing.Size(44, 20)
        Me.ToolsMenu.Text = "Tools"
        '
        'NewItem
        '
        Me.NewItem.Image = ImageResources.btn_0
        Me.NewItem.Name = "NewItem"
        Me.NewItem.Size = New System.Drawing.Size(156, 22)
        Me.NewItem.Text = "New"
        '
        'ModifyItem
        '
        Me.ModifyItem.Image = ImageResources.imgVolteBlue
        Me.ModifyItem.Name = "ModifyItem"
        Me.ModifyItem.Size = New System.Drawing.Size(156, 22)
        Me.ModifyItem.Text = "Modify"
        '
        'DeleteItem
        '
        Me.DeleteItem.Image = ImageResources.SmallContrast
        Me.DeleteItem.Name = "DeleteItem"
        Me.DeleteItem.Size = New System.Drawing.Size(156, 22)
        Me.DeleteItem.Text = "Delete"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(153, 6)
        '
        'ModelItem
        '
        Me.ModelItem.Image = ImageResources.imgRGBBlue
        Me.ModelItem.Name = "ModelItem"
        Me.ModelItem.Size = New System.Drawing.Size(156, 22)
        Me.ModelItem.Text = "Models"
        '
        'PrintItem
        '
        Me.PrintItem.Image = ImageResources.reduc_animation_btn_checkedBlue
        Me.PrintItem.Name = "PrintItem"
        Me.PrintItem.Size = New System.Drawing.Size(156, 22)
        Me.PrintItem.Text = "Print"
        '
        'UtilsMenu
        '
        Me.UtilsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BackupItem, Me.RestoreItem})
        Me.UtilsMenu.Name = "UtilsMenu"
        Me.UtilsMenu.Size = New System.Drawing.Size(39, 20)
        Me.UtilsMenu.Text = "Util"
        '
        'BackupItem
        '
        Me.BackupItem.Image = ImageResources.btnRemove
        Me.BackupItem.Name = "BackupItem"
        Me.BackupItem.Size = New System.Drawing.Size(123, 22)
        Me.BackupItem.Text = "Backup"
        '
        'RestoreItem
        '
        Me.RestoreItem.Image = ImageResources.small_btn_0
        Me.RestoreItem.Name = "RestoreItem"
        Me.RestoreItem.Size = New System.Drawing.Size(123, 22)
        Me.RestoreItem.Text = "Restore"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpItem, Me.AboutItem, Me.RegisterItem})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(40, 20)
        Me.HelpMenu.Text = "Help"
        '
        'HelpItem
        '
        Me.HelpItem.Image = ImageResources.imgRefresh
        Me.HelpItem.Name = "HelpItem"
        Me.HelpItem.Size = New System.Drawing.Size(125, 22)
        Me.HelpItem.Text = "Contents"
        '
        'AboutItem
        '
        Me.AboutItem.Image = ImageResources.imgRefreshBlue
        Me.AboutItem.Name = "AboutItem"
        Me.AboutItem.Size = New System.Drawing.Size(125, 22)
        Me.AboutItem.Text = "About"
        '
        'RegisterItem
        '
        Me.RegisterItem.Image = ImageResources.remove_ad_btn_checkedBlue
        Me.RegisterItem.Name = "RegisterItem"
        Me.RegisterItem.Size = New System.Drawing.Size(125, 22)
        Me.RegisterItem.Text = "Register"
        '
        'MainFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(692, 466)
        Me.Controls.Add(Me.MainSplitter)
        Me.Controls.Add(Me.MainToolbar)
        Me.Controls.Add(Me.MainMenu)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MainMenu
        Me.Name = "MainFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DorraRel"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MainToolbar.ResumeLayout(False)
        Me.MainToolbar.PerformLayout()
        Me.MainSplitter.Panel1.ResumeLayout(False)
        Me.MainSplitter.ResumeLayout(False)
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainToolbar As System.Windows.Forms.ToolStrip
    Friend WithEvents NewButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents MainSplitter As System.Windows.Forms.SplitContainer
    Friend WithEvents BatteryTreeView As System.Windows.Forms.TreeView
    Friend WithEvents TreeViewImages As System.Windows.Forms.ImageList
    Friend WithEvents BatteryImages As System.Windows.Forms.ImageList
    Friend WithEvents DescrLabel As System.Windows.Forms.Label
    Friend WithEvents ModifyButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents DeleteButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents AppImages As System.Windows.Forms.ImageList
    Friend WithEvents ModelButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents MainMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModifyItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ModelItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UtilsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackupItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RestoreItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents RegisterButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents RegisterItem As System.Windows.Forms.ToolStripMenuItem

End Class
