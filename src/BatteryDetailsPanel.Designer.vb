<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BatteryDetailsPanel
    Inherits System.Windows.Forms.UserControl

    'UserControl è in esecuzione nel designer di Windows Forms e richiede il metodo Dispose.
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

    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.MyTab = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.DescrLabel1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CodeLabel = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BrandLabel = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TypeLabel = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CapacityLabel = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DischargeLabel = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DestinationLabel = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CyclesLabel = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PurchaseLabel = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.PriceLabel = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.LastEventLabel = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.StatusBox = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.EventDateBox = New System.Windows.Forms.DateTimePicker()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TemperatureBox = New NumericTextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.RunTimeBox = New TimeSpanTextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ModelBox = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.VoltageBox = New NumericTextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ChargingBox = New NumericTextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.SuppliedBox = New NumericTextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.ResistanceBox = New NumericTextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.NoteBox = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.DischargeButton = New System.Windows.Forms.Button()
        Me.StorageButton = New System.Windows.Forms.Button()
        Me.ChargedButton = New System.Windows.Forms.Button()
        Me.PasteButton = New System.Windows.Forms.Button()
        Me.DescrLabel2 = New System.Windows.Forms.Label()
        Me.Grid = New System.Windows.Forms.DataGridView()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ChartModelBox = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.SeriesBox = New SeriesComboBox()
        Me.MyChart = New ChartControl()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TotalEventLabel = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TotalRuntimeLabel = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.AverageTimeLabel = New System.Windows.Forms.Label()
        Me.ToolTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.MyTab.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.StatusBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MyTab
        '
        Me.MyTab.Controls.Add(Me.TabPage1)
        Me.MyTab.Controls.Add(Me.TabPage2)
        Me.MyTab.Controls.Add(Me.TabPage3)
        Me.MyTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MyTab.Name = "MyTab"
        Me.MyTab.SelectedIndex = 0
        Me.MyTab.Size = New System.Drawing.Size(630, 420)
        Me.MyTab.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.DescrLabel1)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.CodeLabel)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.BrandLabel)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.TypeLabel)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.CapacityLabel)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.DischargeLabel)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.DestinationLabel)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.CyclesLabel)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.PurchaseLabel)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.PriceLabel)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.LastEventLabel)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.StatusBox)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(622, 394)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Details"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.DescrLabel2)
        Me.TabPage2.Controls.Add(Me.Grid)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(622, 394)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Events"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label17)
        Me.TabPage3.Controls.Add(Me.ChartModelBox)
        Me.TabPage3.Controls.Add(Me.Label18)
        Me.TabPage3.Controls.Add(Me.SeriesBox)
        Me.TabPage3.Controls.Add(Me.MyChart)
        Me.TabPage3.Controls.Add(Me.Label20)
        Me.TabPage3.Controls.Add(Me.TotalEventLabel)
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Controls.Add(Me.TotalRuntimeLabel)
        Me.TabPage3.Controls.Add(Me.Label21)
        Me.TabPage3.Controls.Add(Me.AverageTimeLabel)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(622, 394)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Chart"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'DescrLabel1
        '
        Me.DescrLabel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DescrLabel1.BackColor = System.Drawing.Color.Brown
        Me.DescrLabel1.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescrLabel1.ForeColor = System.Drawing.Color.White
        Me.DescrLabel1.Image = ImageResources.imgRefreshBlue()
        Me.DescrLabel1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DescrLabel1.Location = New System.Drawing.Point(0, 0)
        Me.DescrLabel1.Name = "DescrLabel1"
        Me.DescrLabel1.Size = New System.Drawing.Size(616, 22)
        Me.DescrLabel1.TabIndex = 0
        Me.DescrLabel1.Text = "Battery details"
        Me.DescrLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Code:"
        '
        'CodeLabel
        '
        Me.CodeLabel.AutoSize = True
        Me.CodeLabel.ForeColor = System.Drawing.Color.DarkRed
        Me.CodeLabel.Location = New System.Drawing.Point(100, 32)
        Me.CodeLabel.Name = "CodeLabel"
        Me.CodeLabel.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Brand:"
        '
        'BrandLabel
        '
        Me.BrandLabel.AutoSize = True
        Me.BrandLabel.ForeColor = System.Drawing.Color.DarkRed
        Me.BrandLabel.Location = New System.Drawing.Point(100, 54)
        Me.BrandLabel.Name = "BrandLabel"
        Me.BrandLabel.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 76)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Type:"
        '
        'TypeLabel
        '
        Me.TypeLabel.AutoSize = True
        Me.TypeLabel.ForeColor = System.Drawing.Color.DarkRed
        Me.TypeLabel.Location = New System.Drawing.Point(100, 76)
        Me.TypeLabel.Name = "TypeLabel"
        Me.TypeLabel.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 98)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Capacity:"
        '
        'CapacityLabel
        '
        Me.CapacityLabel.AutoSize = True
        Me.CapacityLabel.ForeColor = System.Drawing.Color.DarkRed
        Me.CapacityLabel.Location = New System.Drawing.Point(100, 98)
        Me.CapacityLabel.Name = "CapacityLabel"
        Me.CapacityLabel.TabIndex = 8
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 120)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Discharge:"
        '
        'DischargeLabel
        '
        Me.DischargeLabel.AutoSize = True
        Me.DischargeLabel.ForeColor = System.Drawing.Color.DarkRed
        Me.DischargeLabel.Location = New System.Drawing.Point(100, 120)
        Me.DischargeLabel.Name = "DischargeLabel"
        Me.DischargeLabel.TabIndex = 10
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(300, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Destination:"
        '
        'DestinationLabel
        '
        Me.DestinationLabel.AutoSize = True
        Me.DestinationLabel.ForeColor = System.Drawing.Color.DarkRed
        Me.DestinationLabel.Location = New System.Drawing.Point(390, 32)
        Me.DestinationLabel.Name = "DestinationLabel"
        Me.DestinationLabel.TabIndex = 12
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(300, 54)
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 13
        Me.Label14.Text = "Cycles:"
        '
        'CyclesLabel
        '
        Me.CyclesLabel.AutoSize = True
        Me.CyclesLabel.ForeColor = System.Drawing.Color.DarkRed
        Me.CyclesLabel.Location = New System.Drawing.Point(390, 54)
        Me.CyclesLabel.Name = "CyclesLabel"
        Me.CyclesLabel.TabIndex = 14
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(300, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Purchase:"
        '
        'PurchaseLabel
        '
        Me.PurchaseLabel.AutoSize = True
        Me.PurchaseLabel.ForeColor = System.Drawing.Color.DarkRed
        Me.PurchaseLabel.Location = New System.Drawing.Point(390, 76)
        Me.PurchaseLabel.Name = "PurchaseLabel"
        Me.PurchaseLabel.TabIndex = 16
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(300, 98)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 17
        Me.Label15.Text = "Price:"
        '
        'PriceLabel
        '
        Me.PriceLabel.AutoSize = True
        Me.PriceLabel.ForeColor = System.Drawing.Color.DarkRed
        Me.PriceLabel.Location = New System.Drawing.Point(390, 98)
        Me.PriceLabel.Name = "PriceLabel"
        Me.PriceLabel.TabIndex = 18
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(300, 120)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Last event:"
        '
        'LastEventLabel
        '
        Me.LastEventLabel.AutoSize = True
        Me.LastEventLabel.ForeColor = System.Drawing.Color.DarkRed
        Me.LastEventLabel.Location = New System.Drawing.Point(390, 120)
        Me.LastEventLabel.Name = "LastEventLabel"
        Me.LastEventLabel.TabIndex = 20
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(10, 142)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "Status:"
        '
        'StatusBox
        '
        Me.StatusBox.Location = New System.Drawing.Point(100, 140)
        Me.StatusBox.Name = "StatusBox"
        Me.StatusBox.Size = New System.Drawing.Size(16, 16)
        Me.StatusBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.StatusBox.TabIndex = 22
        Me.StatusBox.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.EventDateBox)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.TemperatureBox)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.RunTimeBox)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.ModelBox)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.VoltageBox)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.ChargingBox)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.SuppliedBox)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.ResistanceBox)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.NoteBox)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.DischargeButton)
        Me.GroupBox1.Controls.Add(Me.StorageButton)
        Me.GroupBox1.Controls.Add(Me.ChargedButton)
        Me.GroupBox1.Controls.Add(Me.PasteButton)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 168)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(613, 220)
        Me.GroupBox1.TabIndex = 23
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "New event"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(10, 23)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "Date"
        '
        'EventDateBox
        '
        Me.EventDateBox.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.EventDateBox.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.EventDateBox.Location = New System.Drawing.Point(100, 20)
        Me.EventDateBox.Name = "EventDateBox"
        Me.EventDateBox.Size = New System.Drawing.Size(133, 20)
        Me.EventDateBox.TabIndex = 25
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(10, 49)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 26
        Me.Label11.Text = "Temperature"
        '
        'TemperatureBox
        '
        Me.TemperatureBox.SetAllowNegative(True)
        Me.TemperatureBox.SetAllowDecimal(False)
        Me.TemperatureBox.Location = New System.Drawing.Point(100, 46)
        Me.TemperatureBox.Name = "TemperatureBox"
        Me.TemperatureBox.Size = New System.Drawing.Size(42, 20)
        Me.TemperatureBox.TabIndex = 27
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(10, 75)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 28
        Me.Label12.Text = "Run time"
        '
        'RunTimeBox
        '
        Me.RunTimeBox.Location = New System.Drawing.Point(100, 72)
        Me.RunTimeBox.Name = "RunTimeBox"
        Me.RunTimeBox.Size = New System.Drawing.Size(55, 20)
        Me.RunTimeBox.TabIndex = 29
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(10, 101)
        Me.Label16.Name = "Label16"
        Me.Label16.TabIndex = 30
        Me.Label16.Text = "Model"
        '
        'ModelBox
        '
        Me.ModelBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ModelBox.FormattingEnabled = True
        Me.ModelBox.Location = New System.Drawing.Point(100, 98)
        Me.ModelBox.Name = "ModelBox"
        Me.ModelBox.Size = New System.Drawing.Size(133, 21)
        Me.ModelBox.TabIndex = 31
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(300, 23)
        Me.Label22.Name = "Label22"
        Me.Label22.TabIndex = 32
        Me.Label22.Text = "Voltage"
        '
        'VoltageBox
        '
        Me.VoltageBox.SetAllowNegative(False)
        Me.VoltageBox.SetAllowDecimal(True)
        Me.VoltageBox.Location = New System.Drawing.Point(390, 20)
        Me.VoltageBox.Name = "VoltageBox"
        Me.VoltageBox.Size = New System.Drawing.Size(42, 20)
        Me.VoltageBox.TabIndex = 33
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(300, 49)
        Me.Label23.Name = "Label23"
        Me.Label23.TabIndex = 34
        Me.Label23.Text = "Charging"
        '
        'ChargingBox
        '
        Me.ChargingBox.SetAllowNegative(False)
        Me.ChargingBox.SetAllowDecimal(True)
        Me.ChargingBox.Location = New System.Drawing.Point(390, 46)
        Me.ChargingBox.Name = "ChargingBox"
        Me.ChargingBox.Size = New System.Drawing.Size(42, 20)
        Me.ChargingBox.TabIndex = 35
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(300, 75)
        Me.Label24.Name = "Label24"
        Me.Label24.TabIndex = 36
        Me.Label24.Text = "Supplied"
        '
        'SuppliedBox
        '
        Me.SuppliedBox.SetAllowNegative(False)
        Me.SuppliedBox.SetAllowDecimal(True)
        Me.SuppliedBox.Location = New System.Drawing.Point(390, 72)
        Me.SuppliedBox.Name = "SuppliedBox"
        Me.SuppliedBox.Size = New System.Drawing.Size(42, 20)
        Me.SuppliedBox.TabIndex = 37
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(300, 101)
        Me.Label25.Name = "Label25"
        Me.Label25.TabIndex = 38
        Me.Label25.Text = "Resistance"
        '
        'ResistanceBox
        '
        Me.ResistanceBox.SetAllowNegative(False)
        Me.ResistanceBox.SetAllowDecimal(True)
        Me.ResistanceBox.Location = New System.Drawing.Point(390, 98)
        Me.ResistanceBox.Name = "ResistanceBox"
        Me.ResistanceBox.Size = New System.Drawing.Size(42, 20)
        Me.ResistanceBox.TabIndex = 39
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(10, 127)
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 40
        Me.Label13.Text = "Note"
        '
        'NoteBox
        '
        Me.NoteBox.Location = New System.Drawing.Point(100, 124)
        Me.NoteBox.Name = "NoteBox"
        Me.NoteBox.Size = New System.Drawing.Size(490, 20)
        Me.NoteBox.TabIndex = 41
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = ImageResources.imgRefreshBlue()
        Me.PictureBox1.Location = New System.Drawing.Point(10, 168)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 42
        Me.PictureBox1.TabStop = False
        '
        'DischargeButton
        '
        Me.DischargeButton.Image = ImageResources.imgBrightnessBlue()
        Me.DischargeButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DischargeButton.Location = New System.Drawing.Point(100, 163)
        Me.DischargeButton.Name = "DischargeButton"
        Me.DischargeButton.Size = New System.Drawing.Size(100, 25)
        Me.DischargeButton.TabIndex = 43
        Me.DischargeButton.Text = "Discharge"
        Me.DischargeButton.UseVisualStyleBackColor = True
        '
        'StorageButton
        '
        Me.StorageButton.Image = ImageResources.imgGammaBlue()
        Me.StorageButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.StorageButton.Location = New System.Drawing.Point(206, 163)
        Me.StorageButton.Name = "StorageButton"
        Me.StorageButton.Size = New System.Drawing.Size(100, 25)
        Me.StorageButton.TabIndex = 44
        Me.StorageButton.Text = "Storage"
        Me.StorageButton.UseVisualStyleBackColor = True
        '
        'ChargedButton
        '
        Me.ChargedButton.Image = ImageResources.imgContrast()
        Me.ChargedButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ChargedButton.Location = New System.Drawing.Point(312, 163)
        Me.ChargedButton.Name = "ChargedButton"
        Me.ChargedButton.Size = New System.Drawing.Size(100, 25)
        Me.ChargedButton.TabIndex = 45
        Me.ChargedButton.Text = "Charged"
        Me.ChargedButton.UseVisualStyleBackColor = True
        '
        'PasteButton
        '
        Me.PasteButton.Image = ImageResources.reduc_animation_btn_checked()
        Me.PasteButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PasteButton.Location = New System.Drawing.Point(490, 163)
        Me.PasteButton.Name = "PasteButton"
        Me.PasteButton.Size = New System.Drawing.Size(100, 25)
        Me.PasteButton.TabIndex = 46
        Me.PasteButton.Text = "Paste"
        Me.PasteButton.UseVisualStyleBackColor = True
        '
        'DescrLabel2
        '
        Me.DescrLabel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DescrLabel2.BackColor = System.Drawing.Color.DodgerBlue
        Me.DescrLabel2.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescrLabel2.ForeColor = System.Drawing.Color.White
        Me.DescrLabel2.Image = ImageResources.medi_btn_checked()
        Me.DescrLabel2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DescrLabel2.Location = New System.Drawing.Point(0, 0)
        Me.DescrLabel2.Name = "DescrLabel2"
        Me.DescrLabel2.Size = New System.Drawing.Size(616, 22)
        Me.DescrLabel2.TabIndex = 47
        Me.DescrLabel2.Text = "Events"
        Me.DescrLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Grid
        '
        Me.Grid.AllowUserToAddRows = False
        Me.Grid.AllowUserToDeleteRows = False
        Me.Grid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid.Location = New System.Drawing.Point(0, 25)
        Me.Grid.MultiSelect = False
        Me.Grid.Name = "Grid"
        Me.Grid.ReadOnly = True
        Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Grid.Size = New System.Drawing.Size(616, 366)
        Me.Grid.TabIndex = 48
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(10, 13)
        Me.Label17.Name = "Label17"
        Me.Label17.TabIndex = 49
        Me.Label17.Text = "Model"
        '
        'ChartModelBox
        '
        Me.ChartModelBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ChartModelBox.FormattingEnabled = True
        Me.ChartModelBox.Location = New System.Drawing.Point(60, 10)
        Me.ChartModelBox.Name = "ChartModelBox"
        Me.ChartModelBox.Size = New System.Drawing.Size(133, 21)
        Me.ChartModelBox.TabIndex = 50
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(220, 13)
        Me.Label18.Name = "Label18"
        Me.Label18.TabIndex = 51
        Me.Label18.Text = "Series"
        '
        'SeriesBox
        '
        Me.SeriesBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SeriesBox.FormattingEnabled = True
        Me.SeriesBox.Location = New System.Drawing.Point(270, 10)
        Me.SeriesBox.Name = "SeriesBox"
        Me.SeriesBox.Size = New System.Drawing.Size(133, 21)
        Me.SeriesBox.TabIndex = 52
        '
        'MyChart
        '
        Me.MyChart.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MyChart.Location = New System.Drawing.Point(3, 40)
        Me.MyChart.Name = "MyChart"
        Me.MyChart.Size = New System.Drawing.Size(613, 280)
        Me.MyChart.TabIndex = 53
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(10, 335)
        Me.Label20.Name = "Label20"
        Me.Label20.TabIndex = 54
        Me.Label20.Text = "Events:"
        '
        'TotalEventLabel
        '
        Me.TotalEventLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TotalEventLabel.AutoSize = True
        Me.TotalEventLabel.ForeColor = System.Drawing.Color.DarkRed
        Me.TotalEventLabel.Location = New System.Drawing.Point(110, 335)
        Me.TotalEventLabel.Name = "TotalEventLabel"
        Me.TotalEventLabel.TabIndex = 55
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(210, 335)
        Me.Label19.Name = "Label19"
        Me.Label19.TabIndex = 56
        Me.Label19.Text = "Total run time:"
        '
        'TotalRuntimeLabel
        '
        Me.TotalRuntimeLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TotalRuntimeLabel.AutoSize = True
        Me.TotalRuntimeLabel.ForeColor = System.Drawing.Color.DarkRed
        Me.TotalRuntimeLabel.Location = New System.Drawing.Point(310, 335)
        Me.TotalRuntimeLabel.Name = "TotalRuntimeLabel"
        Me.TotalRuntimeLabel.TabIndex = 57
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(410, 335)
        Me.Label21.Name = "Label21"
        Me.Label21.TabIndex = 58
        Me.Label21.Text = "Average run time:"
        '
        'AverageTimeLabel
        '
        Me.AverageTimeLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AverageTimeLabel.AutoSize = True
        Me.AverageTimeLabel.ForeColor = System.Drawing.Color.DarkRed
        Me.AverageTimeLabel.Location = New System.Drawing.Point(510, 335)
        Me.AverageTimeLabel.Name = "AverageTimeLabel"
        Me.AverageTimeLabel.TabIndex = 59
        '
        'ToolTips
        '
        Me.ToolTips.SetToolTip(Me.DischargeButton, "Record a discharge of this battery")
        Me.ToolTips.SetToolTip(Me.StorageButton, "Record a storage of this battery")
        Me.ToolTips.SetToolTip(Me.ChargedButton, "Record a charge of this battery")
        Me.ToolTips.SetToolTip(Me.PasteButton, "Fill in the last recorded event")
        '
        'BatteryDetailsPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MyTab)
        Me.Name = "BatteryDetailsPanel"
        Me.Size = New System.Drawing.Size(630, 420)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.MyTab.ResumeLayout(False)
        CType(Me.StatusBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub


    Friend WithEvents BrandLabel As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CodeLabel As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TypeLabel As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CapacityLabel As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DischargeLabel As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LastEventLabel As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents StatusBox As System.Windows.Forms.PictureBox
    Friend WithEvents DischargeButton As System.Windows.Forms.Button
    Friend WithEvents StorageButton As System.Windows.Forms.Button
    Friend WithEvents ChargedButton As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TemperatureBox As NumericTextBox
    Friend WithEvents MyTab As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Grid As System.Windows.Forms.DataGridView
    Friend WithEvents PurchaseLabel As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DescrLabel1 As System.Windows.Forms.Label
    Friend WithEvents DescrLabel2 As System.Windows.Forms.Label
    Friend WithEvents RunTimeBox As TimeSpanTextBox
    Friend WithEvents DestinationLabel As System.Windows.Forms.Label
    Friend WithEvents CyclesLabel As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents PriceLabel As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents NoteBox As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ModelBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents EventDateBox As System.Windows.Forms.DateTimePicker
    Friend WithEvents PasteButton As System.Windows.Forms.Button
    Friend WithEvents ToolTips As System.Windows.Forms.ToolTip
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ChartModelBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents MyChart As ChartControl
    Friend WithEvents SeriesBox As SeriesComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TotalEventLabel As System.Windows.Forms.Label
    Friend WithEvents TotalRuntimeLabel As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents AverageTimeLabel As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents VoltageBox As NumericTextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents ChargingBox As NumericTextBox
    Friend WithEvents SuppliedBox As NumericTextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents ResistanceBox As NumericTextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
End Class
