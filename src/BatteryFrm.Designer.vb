<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BatteryFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BatteryFrm))
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.CellNumberBox = New NumericTextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.VoltageBox = New NumericTextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.PriceBox = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.StatusBox = New SeriesComboBox
        Me.DestinationBox = New SeriesComboBox
        Me.TypeBox = New SeriesComboBox
        Me.BrandBox = New SeriesComboBox
        Me.PurchaseBox = New System.Windows.Forms.DateTimePicker
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.CyclesBox = New NumericTextBox
        Me.DischargeBox = New NumericTextBox
        Me.CapacityBox = New NumericTextBox
        Me.CodeBox = New System.Windows.Forms.TextBox
        Me.ExitButton = New System.Windows.Forms.Button
        Me.UpdateButton = New System.Windows.Forms.Button
        Me.PasteButton = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(21, 261)
        Me.Label10.Name = StringLookup.GetString(-508884993)
        Me.Label10.Size = New System.Drawing.Size(37, 13)
        Me.Label10.TabIndex = 26
        Me.Label10.Text = StringLookup.GetString(-508883671)
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(21, 235)
        Me.Label9.Name = StringLookup.GetString(-508884318)
        Me.Label9.Size = New System.Drawing.Size(38, 13)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = StringLookup.GetString(-508883652)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(21, 208)
        Me.Label7.Name = StringLookup.GetString(-508884394)
        Me.Label7.Size = New System.Drawing.Size(60, 13)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = StringLookup.GetString(-508883681)
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(21, 129)
        Me.Label6.Name = StringLookup.GetString(-508883991)
        Me.Label6.Size = New System.Drawing.Size(55, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = StringLookup.GetString(-508883607)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(21, 103)
        Me.Label5.Name = StringLookup.GetString(-508884360)
        Me.Label5.Size = New System.Drawing.Size(48, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = StringLookup.GetString(-508883624)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(21, 76)
        Me.Label4.Name = StringLookup.GetString(-508884303)
        Me.Label4.Size = New System.Drawing.Size(31, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = StringLookup.GetString(-508883641)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(21, 23)
        Me.Label2.Name = StringLookup.GetString(-508884379)
        Me.Label2.Size = New System.Drawing.Size(32, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = StringLookup.GetString(-508883702)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(21, 49)
        Me.Label1.Name = StringLookup.GetString(-508884006)
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = StringLookup.GetString(-508883661)
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.PictureBox10)
        Me.GroupBox1.Controls.Add(Me.CellNumberBox)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.PictureBox9)
        Me.GroupBox1.Controls.Add(Me.VoltageBox)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.PictureBox8)
        Me.GroupBox1.Controls.Add(Me.PictureBox7)
        Me.GroupBox1.Controls.Add(Me.PictureBox6)
        Me.GroupBox1.Controls.Add(Me.PictureBox5)
        Me.GroupBox1.Controls.Add(Me.PictureBox4)
        Me.GroupBox1.Controls.Add(Me.PictureBox3)
        Me.GroupBox1.Controls.Add(Me.PictureBox2)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.PriceBox)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.StatusBox)
        Me.GroupBox1.Controls.Add(Me.DestinationBox)
        Me.GroupBox1.Controls.Add(Me.TypeBox)
        Me.GroupBox1.Controls.Add(Me.BrandBox)
        Me.GroupBox1.Controls.Add(Me.PurchaseBox)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.CyclesBox)
        Me.GroupBox1.Controls.Add(Me.DischargeBox)
        Me.GroupBox1.Controls.Add(Me.CapacityBox)
        Me.GroupBox1.Controls.Add(Me.CodeBox)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = StringLookup.GetString(-508884976)
        Me.GroupBox1.Size = New System.Drawing.Size(690, 346)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = StringLookup.GetString(-508879900)
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Brown
        Me.Label20.Location = New System.Drawing.Point(196, 181)
        Me.Label20.Name = StringLookup.GetString(-508884928)
        Me.Label20.Size = New System.Drawing.Size(165, 13)
        Me.Label20.TabIndex = 19
        Me.Label20.Text = StringLookup.GetString(-508879879)
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = ImageResources.imgRefreshBlue
        Me.PictureBox10.Location = New System.Drawing.Point(174, 178)
        Me.PictureBox10.Name = StringLookup.GetString(-508880368)
        Me.PictureBox10.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox10.TabIndex = 47
        Me.PictureBox10.TabStop = False
        '
        'CellNumberBox
        '
        Me.CellNumberBox.SetAllowNegative(False)
        Me.CellNumberBox.SetAllowDecimal(False)
        Me.CellNumberBox.Location = New System.Drawing.Point(110, 178)
        Me.CellNumberBox.Name = StringLookup.GetString(-508880323)
        Me.CellNumberBox.Size = New System.Drawing.Size(42, 20)
        Me.CellNumberBox.TabIndex = 18
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(21, 181)
        Me.Label21.Name = StringLookup.GetString(-508884787)
        Me.Label21.Size = New System.Drawing.Size(69, 13)
        Me.Label21.TabIndex = 17
        Me.Label21.Text = StringLookup.GetString(-508880311)
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.Brown
        Me.Label19.Location = New System.Drawing.Point(196, 155)
        Me.Label19.Name = StringLookup.GetString(-508884845)
        Me.Label19.Size = New System.Drawing.Size(106, 13)
        Me.Label19.TabIndex = 16
        Me.Label19.Text = StringLookup.GetString(-508880294)
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = ImageResources.imgRefreshBlue
        Me.PictureBox9.Location = New System.Drawing.Point(174, 152)
        Me.PictureBox9.Name = StringLookup.GetString(-508880260)
        Me.PictureBox9.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox9.TabIndex = 43
        Me.PictureBox9.TabStop = False
        '
        'VoltageBox
        '
        Me.VoltageBox.SetAllowNegative(True)
        Me.VoltageBox.SetAllowDecimal(False)
        Me.VoltageBox.Location = New System.Drawing.Point(110, 152)
        Me.VoltageBox.Name = StringLookup.GetString(-508885511)
        Me.VoltageBox.Size = New System.Drawing.Size(42, 20)
        Me.VoltageBox.TabIndex = 15
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(21, 155)
        Me.Label22.Name = StringLookup.GetString(-508885686)
        Me.Label22.Size = New System.Drawing.Size(30, 13)
        Me.Label22.TabIndex = 14
        Me.Label22.Text = StringLookup.GetString(-508885672)
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = ImageResources.imgRefreshBlue
        Me.PictureBox8.Location = New System.Drawing.Point(226, 311)
        Me.PictureBox8.Name = StringLookup.GetString(-508880242)
        Me.PictureBox8.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox8.TabIndex = 40
        Me.PictureBox8.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = ImageResources.imgRefreshBlue
        Me.PictureBox7.Location = New System.Drawing.Point(226, 258)
        Me.PictureBox7.Name = StringLookup.GetString(-508880232)
        Me.PictureBox7.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox7.TabIndex = 39
        Me.PictureBox7.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = ImageResources.imgRefreshBlue
        Me.PictureBox6.Location = New System.Drawing.Point(174, 232)
        Me.PictureBox6.Name = StringLookup.GetString(-508880214)
        Me.PictureBox6.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox6.TabIndex = 38
        Me.PictureBox6.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = ImageResources.imgRefreshBlue
        Me.PictureBox5.Location = New System.Drawing.Point(226, 205)
        Me.PictureBox5.Name = StringLookup.GetString(-508880204)
        Me.PictureBox5.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox5.TabIndex = 37
        Me.PictureBox5.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = ImageResources.imgRefreshBlue
        Me.PictureBox4.Location = New System.Drawing.Point(174, 126)
        Me.PictureBox4.Name = StringLookup.GetString(-508880186)
        Me.PictureBox4.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 36
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = ImageResources.imgRefreshBlue
        Me.PictureBox3.Location = New System.Drawing.Point(174, 100)
        Me.PictureBox3.Name = StringLookup.GetString(-508880176)
        Me.PictureBox3.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 35
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = ImageResources.imgRefreshBlue
        Me.PictureBox2.Location = New System.Drawing.Point(226, 49)
        Me.PictureBox2.Name = StringLookup.GetString(-508880158)
        Me.PictureBox2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 34
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = ImageResources.imgRefreshBlue
        Me.PictureBox1.Location = New System.Drawing.Point(174, 20)
        Me.PictureBox1.Name = StringLookup.GetString(-508884687)
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 33
        Me.PictureBox1.TabStop = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.Brown
        Me.Label18.Location = New System.Drawing.Point(248, 314)
        Me.Label18.Name = StringLookup.GetString(-508885350)
        Me.Label18.Size = New System.Drawing.Size(146, 13)
        Me.Label18.TabIndex = 33
        Me.Label18.Text = StringLookup.GetString(-508880628)
        '
        'PriceBox
        '
        Me.PriceBox.Location = New System.Drawing.Point(110, 312)
        Me.PriceBox.Name = StringLookup.GetString(-508880599)
        Me.PriceBox.Size = New System.Drawing.Size(95, 20)
        Me.PriceBox.TabIndex = 32
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(21, 314)
        Me.Label17.Name = StringLookup.GetString(-508884501)
        Me.Label17.Size = New System.Drawing.Size(31, 13)
        Me.Label17.TabIndex = 31
        Me.Label17.Text = StringLookup.GetString(-508883564)
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Brown
        Me.Label16.Location = New System.Drawing.Point(248, 261)
        Me.Label16.Name = StringLookup.GetString(-508885032)
        Me.Label16.Size = New System.Drawing.Size(72, 13)
        Me.Label16.TabIndex = 28
        Me.Label16.Text = StringLookup.GetString(-508880578)
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.Brown
        Me.Label15.Location = New System.Drawing.Point(196, 235)
        Me.Label15.Name = StringLookup.GetString(-508885085)
        Me.Label15.Size = New System.Drawing.Size(295, 13)
        Me.Label15.TabIndex = 25
        Me.Label15.Text = StringLookup.GetString(-508880571)
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Brown
        Me.Label14.Location = New System.Drawing.Point(248, 208)
        Me.Label14.Name = StringLookup.GetString(-508885118)
        Me.Label14.Size = New System.Drawing.Size(170, 13)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = StringLookup.GetString(-508880506)
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Brown
        Me.Label13.Location = New System.Drawing.Point(248, 49)
        Me.Label13.Name = StringLookup.GetString(-508884669)
        Me.Label13.Size = New System.Drawing.Size(423, 13)
        Me.Label13.TabIndex = 5
        Me.Label13.Text = StringLookup.GetString(-508880456)
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Brown
        Me.Label12.Location = New System.Drawing.Point(196, 23)
        Me.Label12.Name = StringLookup.GetString(-508884271)
        Me.Label12.Size = New System.Drawing.Size(222, 13)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = StringLookup.GetString(-508880872)
        '
        'StatusBox
        '
        Me.StatusBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.StatusBox.FormattingEnabled = True
        Me.StatusBox.Location = New System.Drawing.Point(110, 258)
        Me.StatusBox.Name = StringLookup.GetString(-508885702)
        Me.StatusBox.Size = New System.Drawing.Size(110, 21)
        Me.StatusBox.Sorted = True
        Me.StatusBox.TabIndex = 27
        '
        'DestinationBox
        '
        Me.DestinationBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DestinationBox.FormattingEnabled = True
        Me.DestinationBox.Location = New System.Drawing.Point(110, 205)
        Me.DestinationBox.Name = StringLookup.GetString(-508880828)
        Me.DestinationBox.Size = New System.Drawing.Size(110, 21)
        Me.DestinationBox.TabIndex = 21
        '
        'TypeBox
        '
        Me.TypeBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TypeBox.FormattingEnabled = True
        Me.TypeBox.Location = New System.Drawing.Point(110, 73)
        Me.TypeBox.Name = StringLookup.GetString(-508880813)
        Me.TypeBox.Size = New System.Drawing.Size(110, 21)
        Me.TypeBox.Sorted = True
        Me.TypeBox.TabIndex = 7
        '
        'BrandBox
        '
        Me.BrandBox.FormattingEnabled = True
        Me.BrandBox.Location = New System.Drawing.Point(110, 46)
        Me.BrandBox.Name = StringLookup.GetString(-508880799)
        Me.BrandBox.Size = New System.Drawing.Size(110, 21)
        Me.BrandBox.Sorted = True
        Me.BrandBox.TabIndex = 4
        '
        'PurchaseBox
        '
        Me.PurchaseBox.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.PurchaseBox.Location = New System.Drawing.Point(110, 285)
        Me.PurchaseBox.Name = StringLookup.GetString(-508880778)
        Me.PurchaseBox.Size = New System.Drawing.Size(95, 20)
        Me.PurchaseBox.TabIndex = 30
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(21, 288)
        Me.Label11.Name = StringLookup.GetString(-508884229)
        Me.Label11.Size = New System.Drawing.Size(78, 13)
        Me.Label11.TabIndex = 29
        Me.Label11.Text = StringLookup.GetString(-508883576)
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Brown
        Me.Label8.Location = New System.Drawing.Point(196, 129)
        Me.Label8.Name = StringLookup.GetString(-508884337)
        Me.Label8.Size = New System.Drawing.Size(119, 13)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = StringLookup.GetString(-508880768)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Brown
        Me.Label3.Location = New System.Drawing.Point(196, 103)
        Me.Label3.Name = StringLookup.GetString(-508885189)
        Me.Label3.Size = New System.Drawing.Size(169, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = StringLookup.GetString(-508880729)
        '
        'CyclesBox
        '
        Me.CyclesBox.SetAllowNegative(False)
        Me.CyclesBox.SetAllowDecimal(False)
        Me.CyclesBox.Location = New System.Drawing.Point(110, 232)
        Me.CyclesBox.Name = StringLookup.GetString(-508880674)
        Me.CyclesBox.Size = New System.Drawing.Size(52, 20)
        Me.CyclesBox.TabIndex = 24
        '
        'DischargeBox
        '
        Me.DischargeBox.SetAllowNegative(False)
        Me.DischargeBox.SetAllowDecimal(False)
        Me.DischargeBox.Location = New System.Drawing.Point(110, 126)
        Me.DischargeBox.Name = StringLookup.GetString(-508880658)
        Me.DischargeBox.Size = New System.Drawing.Size(52, 20)
        Me.DischargeBox.TabIndex = 12
        '
        'CapacityBox
        '
        Me.CapacityBox.SetAllowNegative(False)
        Me.CapacityBox.SetAllowDecimal(False)
        Me.CapacityBox.Location = New System.Drawing.Point(110, 100)
        Me.CapacityBox.Name = StringLookup.GetString(-508880645)
        Me.CapacityBox.Size = New System.Drawing.Size(52, 20)
        Me.CapacityBox.TabIndex = 9
        '
        'CodeBox
        '
        Me.CodeBox.Location = New System.Drawing.Point(110, 20)
        Me.CodeBox.MaxLength = 12
        Me.CodeBox.Name = StringLookup.GetString(-508881147)
        Me.CodeBox.Size = New System.Drawing.Size(52, 20)
        Me.CodeBox.TabIndex = 1
        '
        'ExitButton
        '
        Me.ExitButton.Image = ImageResources.imgContrastBlue
        Me.ExitButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ExitButton.Location = New System.Drawing.Point(432, 370)
        Me.ExitButton.Name = StringLookup.GetString(-508879726)
        Me.ExitButton.Size = New System.Drawing.Size(132, 25)
        Me.ExitButton.TabIndex = 2
        Me.ExitButton.Text = StringLookup.GetString(-508881125)
        Me.ExitButton.UseVisualStyleBackColor = True
        '
        'UpdateButton
        '
        Me.UpdateButton.Image = ImageResources.preset_btn_checked
        Me.UpdateButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.UpdateButton.Location = New System.Drawing.Point(570, 370)
        Me.UpdateButton.Name = StringLookup.GetString(-508881106)
        Me.UpdateButton.Size = New System.Drawing.Size(132, 25)
        Me.UpdateButton.TabIndex = 3
        Me.UpdateButton.Text = StringLookup.GetString(-508881093)
        Me.UpdateButton.UseVisualStyleBackColor = True
        '
        'PasteButton
        '
        Me.PasteButton.Image = ImageResources.reduc_animation_btn_checked
        Me.PasteButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PasteButton.Location = New System.Drawing.Point(12, 370)
        Me.PasteButton.Name = StringLookup.GetString(-508885448)
        Me.PasteButton.Size = New System.Drawing.Size(132, 25)
        Me.PasteButton.TabIndex = 1
        Me.PasteButton.Text = StringLookup.GetString(-508881083)
        Me.PasteButton.UseVisualStyleBackColor = True
        '
        'BatteryFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(712, 403)
        Me.Controls.Add(Me.PasteButton)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.UpdateButton)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject(StringLookup.GetString(-508880025)), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = StringLookup.GetString(-508881063)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = StringLookup.GetString(-508881048)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CodeBox As System.Windows.Forms.TextBox
    Friend WithEvents CyclesBox As NumericTextBox
    Friend WithEvents DischargeBox As NumericTextBox
    Friend WithEvents CapacityBox As NumericTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents UpdateButton As System.Windows.Forms.Button
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents PurchaseBox As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents BrandBox As SeriesComboBox
    Friend WithEvents TypeBox As SeriesComboBox
    Friend WithEvents DestinationBox As SeriesComboBox
    Friend WithEvents StatusBox As SeriesComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents PriceBox As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PasteButton As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents VoltageBox As NumericTextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents CellNumberBox As NumericTextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label

End Class
