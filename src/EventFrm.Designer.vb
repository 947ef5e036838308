<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EventFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EventFrm))
        Me.MainGroupBox2 = New System.Windows.Forms.GroupBox
        Me.ResistanceTextBox = New NumericTextBox
        Me.ResistanceLabel2 = New System.Windows.Forms.Label
        Me.SuppliedTextBox = New NumericTextBox
        Me.SuppliedLabel2 = New System.Windows.Forms.Label
        Me.ChargingTextBox = New NumericTextBox
        Me.ChargingLabel2 = New System.Windows.Forms.Label
        Me.VoltageTextBox = New NumericTextBox
        Me.VoltageLabel2 = New System.Windows.Forms.Label
        Me.CyclesGroupBox = New System.Windows.Forms.GroupBox
        Me.CyclesLabel2 = New System.Windows.Forms.Label
        Me.CyclesInfoLabel2 = New System.Windows.Forms.Label
        Me.BatteryPictureBox2 = New System.Windows.Forms.PictureBox
        Me.CyclesNoteLabel2 = New System.Windows.Forms.Label
        Me.SeriesLabel2 = New System.Windows.Forms.Label
        Me.SeriesComboBox2 = New SeriesComboBox
        Me.EventDatePicker = New System.Windows.Forms.DateTimePicker
        Me.EventPictureBox = New System.Windows.Forms.PictureBox
        Me.EventDateNoteLabel2 = New System.Windows.Forms.Label
        Me.EventTypeLabel2 = New System.Windows.Forms.Label
        Me.ModelComboBox = New System.Windows.Forms.ComboBox
        Me.ModelLabel2 = New System.Windows.Forms.Label
        Me.NoteTextBox = New System.Windows.Forms.TextBox
        Me.NoteLabel2 = New System.Windows.Forms.Label
        Me.RunTimeMaskBox2 = New TimeSpanTextBox
        Me.RunTimeLabel2 = New System.Windows.Forms.Label
        Me.TemperatureTextBox2 = New NumericTextBox
        Me.EventComboBox = New SeriesComboBox
        Me.TitleLabel2 = New System.Windows.Forms.Label
        Me.HeaderLabel = New System.Windows.Forms.Label
        Me.ExitButton = New System.Windows.Forms.Button
        Me.UpdateButton = New System.Windows.Forms.Button
        Me.MainGroupBox2.SuspendLayout()
        Me.CyclesGroupBox.SuspendLayout()
        CType(Me.BatteryPictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EventPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainGroupBox2
        '
        Me.MainGroupBox2.Controls.Add(Me.ResistanceTextBox)
        Me.MainGroupBox2.Controls.Add(Me.ResistanceLabel2)
        Me.MainGroupBox2.Controls.Add(Me.SuppliedTextBox)
        Me.MainGroupBox2.Controls.Add(Me.SuppliedLabel2)
        Me.MainGroupBox2.Controls.Add(Me.ChargingTextBox)
        Me.MainGroupBox2.Controls.Add(Me.ChargingLabel2)
        Me.MainGroupBox2.Controls.Add(Me.VoltageTextBox)
        Me.MainGroupBox2.Controls.Add(Me.VoltageLabel2)
        Me.MainGroupBox2.Controls.Add(Me.CyclesGroupBox)
        Me.MainGroupBox2.Controls.Add(Me.BatteryPictureBox2)
        Me.MainGroupBox2.Controls.Add(Me.CyclesNoteLabel2)
        Me.MainGroupBox2.Controls.Add(Me.SeriesLabel2)
        Me.MainGroupBox2.Controls.Add(Me.SeriesComboBox2)
        Me.MainGroupBox2.Controls.Add(Me.EventDatePicker)
        Me.MainGroupBox2.Controls.Add(Me.EventPictureBox)
        Me.MainGroupBox2.Controls.Add(Me.EventDateNoteLabel2)
        Me.MainGroupBox2.Controls.Add(Me.EventTypeLabel2)
        Me.MainGroupBox2.Controls.Add(Me.ModelComboBox)
        Me.MainGroupBox2.Controls.Add(Me.ModelLabel2)
        Me.MainGroupBox2.Controls.Add(Me.NoteTextBox)
        Me.MainGroupBox2.Controls.Add(Me.NoteLabel2)
        Me.MainGroupBox2.Controls.Add(Me.RunTimeMaskBox2)
        Me.MainGroupBox2.Controls.Add(Me.RunTimeLabel2)
        Me.MainGroupBox2.Controls.Add(Me.TemperatureTextBox2)
        Me.MainGroupBox2.Controls.Add(Me.EventComboBox)
        Me.MainGroupBox2.Controls.Add(Me.TitleLabel2)
        Me.MainGroupBox2.Controls.Add(Me.HeaderLabel)
        Me.MainGroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.MainGroupBox2.Name = "GroupBox1"
        Me.MainGroupBox2.Size = New System.Drawing.Size(540, 320)
        Me.MainGroupBox2.TabIndex = 0
        Me.MainGroupBox2.TabStop = False
        Me.MainGroupBox2.Text = "Manage Batteries"
        '
        'ResistanceTextBox
        '
        Me.ResistanceTextBox.SetAllowNegative(False)
        Me.ResistanceTextBox.SetAllowDecimal(False)
        Me.ResistanceTextBox.Location = New System.Drawing.Point(128, 258)
        Me.ResistanceTextBox.Name = "RunTimeBox"
        Me.ResistanceTextBox.Size = New System.Drawing.Size(42, 20)
        Me.ResistanceTextBox.TabIndex = 21
        '
        'ResistanceLabel2
        '
        Me.ResistanceLabel2.AutoSize = True
        Me.ResistanceLabel2.Location = New System.Drawing.Point(21, 261)
        Me.ResistanceLabel2.Name = "Label15"
        Me.ResistanceLabel2.Size = New System.Drawing.Size(101, 13)
        Me.ResistanceLabel2.TabIndex = 20
        Me.ResistanceLabel2.Text = "Run time (hours)"
        '
        'SuppliedTextBox
        '
        Me.SuppliedTextBox.SetAllowNegative(False)
        Me.SuppliedTextBox.SetAllowDecimal(False)
        Me.SuppliedTextBox.Location = New System.Drawing.Point(128, 232)
        Me.SuppliedTextBox.Name = "TemperatureBox"
        Me.SuppliedTextBox.Size = New System.Drawing.Size(42, 20)
        Me.SuppliedTextBox.TabIndex = 19
        '
        'SuppliedLabel2
        '
        Me.SuppliedLabel2.AutoSize = True
        Me.SuppliedLabel2.Location = New System.Drawing.Point(21, 235)
        Me.SuppliedLabel2.Name = "Label12"
        Me.SuppliedLabel2.Size = New System.Drawing.Size(72, 13)
        Me.SuppliedLabel2.TabIndex = 18
        Me.SuppliedLabel2.Text = "Temperature"
        '
        'ChargingTextBox
        '
        Me.ChargingTextBox.SetAllowNegative(False)
        Me.ChargingTextBox.SetAllowDecimal(False)
        Me.ChargingTextBox.Location = New System.Drawing.Point(128, 206)
        Me.ChargingTextBox.Name = "VoltageBox"
        Me.ChargingTextBox.Size = New System.Drawing.Size(42, 20)
        Me.ChargingTextBox.TabIndex = 17
        '
        'ChargingLabel2
        '
        Me.ChargingLabel2.AutoSize = True
        Me.ChargingLabel2.Location = New System.Drawing.Point(21, 209)
        Me.ChargingLabel2.Name = "Label22"
        Me.ChargingLabel2.Size = New System.Drawing.Size(73, 13)
        Me.ChargingLabel2.TabIndex = 16
        Me.ChargingLabel2.Text = "Voltage (Volt)"
        '
        'VoltageTextBox
        '
        Me.VoltageTextBox.SetAllowNegative(True)
        Me.VoltageTextBox.SetAllowDecimal(False)
        Me.VoltageTextBox.Location = New System.Drawing.Point(128, 180)
        Me.VoltageTextBox.Name = "ResistanceBox"
        Me.VoltageTextBox.Size = New System.Drawing.Size(42, 20)
        Me.VoltageTextBox.TabIndex = 15
        '
        'VoltageLabel2
        '
        Me.VoltageLabel2.AutoSize = True
        Me.VoltageLabel2.Location = New System.Drawing.Point(21, 184)
        Me.VoltageLabel2.Name = "Label25"
        Me.VoltageLabel2.Size = New System.Drawing.Size(30, 13)
        Me.VoltageLabel2.TabIndex = 14
        Me.VoltageLabel2.Text = "mOhm"
        '
        'CyclesGroupBox
        '
        Me.CyclesGroupBox.Controls.Add(Me.CyclesLabel2)
        Me.CyclesGroupBox.Controls.Add(Me.CyclesInfoLabel2)
        Me.CyclesGroupBox.Location = New System.Drawing.Point(352, 126)
        Me.CyclesGroupBox.Name = "CyclesGroupBox"
        Me.CyclesGroupBox.Size = New System.Drawing.Size(157, 48)
        Me.CyclesGroupBox.TabIndex = 24
        Me.CyclesGroupBox.TabStop = False
        Me.CyclesGroupBox.Visible = False
        '
        'CyclesLabel2
        '
        Me.CyclesLabel2.AutoSize = True
        Me.CyclesLabel2.ForeColor = System.Drawing.Color.Blue
        Me.CyclesLabel2.Location = New System.Drawing.Point(112, 20)
        Me.CyclesLabel2.Name = "CyclesLabel"
        Me.CyclesLabel2.Size = New System.Drawing.Size(38, 13)
        Me.CyclesLabel2.TabIndex = 1
        Me.CyclesLabel2.Text = "Cycles"
        Me.CyclesLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CyclesInfoLabel2
        '
        Me.CyclesInfoLabel2.AutoSize = True
        Me.CyclesInfoLabel2.Location = New System.Drawing.Point(6, 20)
        Me.CyclesInfoLabel2.Name = "Label5"
        Me.CyclesInfoLabel2.Size = New System.Drawing.Size(100, 13)
        Me.CyclesInfoLabel2.TabIndex = 0
        Me.CyclesInfoLabel2.Text = "Number of cycles: "
        '
        'BatteryPictureBox2
        '
        Me.BatteryPictureBox2.Image = ImageResources.imgRefreshBlue
        Me.BatteryPictureBox2.Location = New System.Drawing.Point(193, 74)
        Me.BatteryPictureBox2.Name = "PictureBox1"
        Me.BatteryPictureBox2.Size = New System.Drawing.Size(16, 16)
        Me.BatteryPictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.BatteryPictureBox2.TabIndex = 45
        Me.BatteryPictureBox2.TabStop = False
        '
        'CyclesNoteLabel2
        '
        Me.CyclesNoteLabel2.AutoSize = True
        Me.CyclesNoteLabel2.ForeColor = System.Drawing.Color.Brown
        Me.CyclesNoteLabel2.Location = New System.Drawing.Point(215, 77)
        Me.CyclesNoteLabel2.Name = "Label3"
        Me.CyclesNoteLabel2.Size = New System.Drawing.Size(294, 13)
        Me.CyclesNoteLabel2.TabIndex = 7
        Me.CyclesNoteLabel2.Text = "Indicates required fields, input only if device event is battery charge"
        '
        'SeriesLabel2
        '
        Me.SeriesLabel2.AutoSize = True
        Me.SeriesLabel2.Location = New System.Drawing.Point(21, 156)
        Me.SeriesLabel2.Name = "Label18"
        Me.SeriesLabel2.Size = New System.Drawing.Size(36, 13)
        Me.SeriesLabel2.TabIndex = 12
        Me.SeriesLabel2.Text = "Series"
        Me.SeriesLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SeriesComboBox2
        '
        Me.SeriesComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SeriesComboBox2.FormattingEnabled = True
        Me.SeriesComboBox2.Location = New System.Drawing.Point(128, 153)
        Me.SeriesComboBox2.Name = "SeriesBox"
        Me.SeriesComboBox2.Size = New System.Drawing.Size(133, 21)
        Me.SeriesComboBox2.TabIndex = 13
        '
        'EventDatePicker
        '
        Me.EventDatePicker.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.EventDatePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.EventDatePicker.Location = New System.Drawing.Point(128, 19)
        Me.EventDatePicker.Name = "EventDateBox"
        Me.EventDatePicker.Size = New System.Drawing.Size(133, 20)
        Me.EventDatePicker.TabIndex = 1
        '
        'EventPictureBox
        '
        Me.EventPictureBox.Image = ImageResources.imgRefreshBlue
        Me.EventPictureBox.Location = New System.Drawing.Point(270, 47)
        Me.EventPictureBox.Name = "PictureBox2"
        Me.EventPictureBox.Size = New System.Drawing.Size(16, 16)
        Me.EventPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.EventPictureBox.TabIndex = 43
        Me.EventPictureBox.TabStop = False
        '
        'EventDateNoteLabel2
        '
        Me.EventDateNoteLabel2.AutoSize = True
        Me.EventDateNoteLabel2.ForeColor = System.Drawing.Color.Brown
        Me.EventDateNoteLabel2.Location = New System.Drawing.Point(292, 50)
        Me.EventDateNoteLabel2.Name = "Label4"
        Me.EventDateNoteLabel2.Size = New System.Drawing.Size(178, 13)
        Me.EventDateNoteLabel2.TabIndex = 4
        Me.EventDateNoteLabel2.Text = "Choose appropriate model of battery"
        '
        'EventTypeLabel2
        '
        Me.EventTypeLabel2.AutoSize = True
        Me.EventTypeLabel2.Location = New System.Drawing.Point(21, 77)
        Me.EventTypeLabel2.Name = "Label10"
        Me.EventTypeLabel2.Size = New System.Drawing.Size(46, 13)
        Me.EventTypeLabel2.TabIndex = 5
        Me.EventTypeLabel2.Text = "Charging"
        '
        'ModelComboBox
        '
        Me.ModelComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ModelComboBox.FormattingEnabled = True
        Me.ModelComboBox.Location = New System.Drawing.Point(128, 126)
        Me.ModelComboBox.Name = "ModelBox"
        Me.ModelComboBox.Size = New System.Drawing.Size(191, 21)
        Me.ModelComboBox.TabIndex = 11
        '
        'ModelLabel2
        '
        Me.ModelLabel2.AutoSize = True
        Me.ModelLabel2.Location = New System.Drawing.Point(21, 130)
        Me.ModelLabel2.Name = "Label16"
        Me.ModelLabel2.Size = New System.Drawing.Size(36, 13)
        Me.ModelLabel2.TabIndex = 10
        Me.ModelLabel2.Text = "Model"
        Me.ModelLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NoteTextBox
        '
        Me.NoteTextBox.Location = New System.Drawing.Point(128, 284)
        Me.NoteTextBox.Name = "NoteBox"
        Me.NoteTextBox.Size = New System.Drawing.Size(381, 20)
        Me.NoteTextBox.TabIndex = 23
        '
        'NoteLabel2
        '
        Me.NoteLabel2.AutoSize = True
        Me.NoteLabel2.Location = New System.Drawing.Point(21, 287)
        Me.NoteLabel2.Name = "Label15"
        Me.NoteLabel2.Size = New System.Drawing.Size(30, 13)
        Me.NoteLabel2.TabIndex = 22
        Me.NoteLabel2.Text = "Note"
        '
        'RunTimeMaskBox2
        '
        Me.RunTimeMaskBox2.Location = New System.Drawing.Point(128, 74)
        Me.RunTimeMaskBox2.Name = "ChargingBox"
        Me.RunTimeMaskBox2.ResetOnSpace = False
        Me.RunTimeMaskBox2.Size = New System.Drawing.Size(55, 20)
        Me.RunTimeMaskBox2.SkipLiterals = False
        Me.RunTimeMaskBox2.TabIndex = 6
        Me.RunTimeMaskBox2.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePrompt
        Me.RunTimeMaskBox2.SetTotalSeconds(0)
        '
        'RunTimeLabel2
        '
        Me.RunTimeLabel2.AutoSize = True
        Me.RunTimeLabel2.Location = New System.Drawing.Point(21, 104)
        Me.RunTimeLabel2.Name = "Label23"
        Me.RunTimeLabel2.Size = New System.Drawing.Size(33, 13)
        Me.RunTimeLabel2.TabIndex = 8
        Me.RunTimeLabel2.Text = "Cycles"
        '
        'TemperatureTextBox2
        '
        Me.TemperatureTextBox2.SetAllowNegative(False)
        Me.TemperatureTextBox2.SetAllowDecimal(False)
        Me.TemperatureTextBox2.Location = New System.Drawing.Point(128, 100)
        Me.TemperatureTextBox2.Name = "CyclesBox"
        Me.TemperatureTextBox2.Size = New System.Drawing.Size(30, 20)
        Me.TemperatureTextBox2.TabIndex = 9
        '
        'EventComboBox
        '
        Me.EventComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EventComboBox.FormattingEnabled = True
        Me.EventComboBox.Location = New System.Drawing.Point(128, 47)
        Me.EventComboBox.Name = "EventBox"
        Me.EventComboBox.Size = New System.Drawing.Size(133, 21)
        Me.EventComboBox.Sorted = True
        Me.EventComboBox.TabIndex = 3
        '
        'TitleLabel2
        '
        Me.TitleLabel2.AutoSize = True
        Me.TitleLabel2.Location = New System.Drawing.Point(21, 50)
        Me.TitleLabel2.Name = "Label18"
        Me.TitleLabel2.Size = New System.Drawing.Size(62, 13)
        Me.TitleLabel2.TabIndex = 2
        Me.TitleLabel2.Text = "Event type"
        '
        'HeaderLabel
        '
        Me.HeaderLabel.AutoSize = True
        Me.HeaderLabel.Location = New System.Drawing.Point(21, 23)
        Me.HeaderLabel.Name = "Label2"
        Me.HeaderLabel.Size = New System.Drawing.Size(61, 13)
        Me.HeaderLabel.TabIndex = 0
        Me.HeaderLabel.Text = "Event date:"
        '
        'ExitButton
        '
        Me.ExitButton.Image = ImageResources.imgContrastBlue
        Me.ExitButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ExitButton.Location = New System.Drawing.Point(12, 345)
        Me.ExitButton.Name = "Label1"
        Me.ExitButton.Size = New System.Drawing.Size(132, 25)
        Me.ExitButton.TabIndex = 1
        Me.ExitButton.Text = "Exit"
        Me.ExitButton.UseVisualStyleBackColor = True
        '
        'UpdateButton
        '
        Me.UpdateButton.Image = ImageResources.preset_btn_checked
        Me.UpdateButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.UpdateButton.Location = New System.Drawing.Point(420, 345)
        Me.UpdateButton.Name = "Label2"
        Me.UpdateButton.Size = New System.Drawing.Size(132, 25)
        Me.UpdateButton.TabIndex = 2
        Me.UpdateButton.Text = "Update"
        Me.UpdateButton.UseVisualStyleBackColor = True
        '
        'EventFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(564, 383)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.UpdateButton)
        Me.Controls.Add(Me.MainGroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EventFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Update"
        Me.MainGroupBox2.ResumeLayout(False)
        Me.MainGroupBox2.PerformLayout()
        Me.CyclesGroupBox.ResumeLayout(False)
        Me.CyclesGroupBox.PerformLayout()
        CType(Me.BatteryPictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EventPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MainGroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents TitleLabel2 As System.Windows.Forms.Label
    Friend WithEvents EventComboBox As SeriesComboBox
    Friend WithEvents EventTypeLabel2 As System.Windows.Forms.Label
    Friend WithEvents ModelComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ModelLabel2 As System.Windows.Forms.Label
    Friend WithEvents NoteTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NoteLabel2 As System.Windows.Forms.Label
    Friend WithEvents RunTimeMaskBox2 As TimeSpanTextBox
    Friend WithEvents RunTimeLabel2 As System.Windows.Forms.Label
    Friend WithEvents TemperatureTextBox2 As NumericTextBox
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents UpdateButton As System.Windows.Forms.Button
    Friend WithEvents EventPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents EventDateNoteLabel2 As System.Windows.Forms.Label
    Friend WithEvents EventDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents SeriesLabel2 As System.Windows.Forms.Label
    Friend WithEvents SeriesComboBox2 As SeriesComboBox
    Friend WithEvents BatteryPictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents CyclesNoteLabel2 As System.Windows.Forms.Label
    Friend WithEvents CyclesGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents CyclesInfoLabel2 As System.Windows.Forms.Label
    Friend WithEvents CyclesLabel2 As System.Windows.Forms.Label
    Friend WithEvents VoltageTextBox As NumericTextBox
    Friend WithEvents VoltageLabel2 As System.Windows.Forms.Label
    Friend WithEvents ResistanceTextBox As NumericTextBox
    Friend WithEvents ResistanceLabel2 As System.Windows.Forms.Label
    Friend WithEvents SuppliedTextBox As NumericTextBox
    Friend WithEvents SuppliedLabel2 As System.Windows.Forms.Label
    Friend WithEvents ChargingTextBox As NumericTextBox
    Friend WithEvents ChargingLabel2 As System.Windows.Forms.Label
End Class
