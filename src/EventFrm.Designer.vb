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
        Me.MainGroupBox = New System.Windows.Forms.GroupBox
        Me.ResistanceTextBox = New NumericTextBox
        Me.ResistanceLabel = New System.Windows.Forms.Label
        Me.SuppliedTextBox = New NumericTextBox
        Me.SuppliedLabel = New System.Windows.Forms.Label
        Me.ChargingTextBox = New NumericTextBox
        Me.ChargingLabel = New System.Windows.Forms.Label
        Me.VoltageTextBox = New NumericTextBox
        Me.VoltageLabel = New System.Windows.Forms.Label
        Me.CyclesGroupBox = New System.Windows.Forms.GroupBox
        Me.CyclesLabel = New System.Windows.Forms.Label
        Me.CyclesInfoLabel = New System.Windows.Forms.Label
        Me.CyclesPictureBox = New System.Windows.Forms.PictureBox
        Me.CyclesNoteLabel = New System.Windows.Forms.Label
        Me.SeriesLabel = New System.Windows.Forms.Label
        Me.SeriesBox = New SeriesComboBox
        Me.EventDatePicker = New System.Windows.Forms.DateTimePicker
        Me.EventPictureBox = New System.Windows.Forms.PictureBox
        Me.EventNoteLabel = New System.Windows.Forms.Label
        Me.RunTimeLabel = New System.Windows.Forms.Label
        Me.ModelComboBox = New System.Windows.Forms.ComboBox
        Me.ModelLabel = New System.Windows.Forms.Label
        Me.NoteTextBox = New System.Windows.Forms.TextBox
        Me.NoteLabel = New System.Windows.Forms.Label
        Me.RunTimeBox = New TimeSpanTextBox
        Me.TemperatureLabel = New System.Windows.Forms.Label
        Me.TemperatureTextBox = New NumericTextBox
        Me.EventComboBox = New SeriesComboBox
        Me.EventTypeLabel = New System.Windows.Forms.Label
        Me.EventDateLabel = New System.Windows.Forms.Label
        Me.ExitButton = New System.Windows.Forms.Button
        Me.UpdateButton = New System.Windows.Forms.Button
        Me.MainGroupBox.SuspendLayout()
        Me.CyclesGroupBox.SuspendLayout()
        CType(Me.CyclesPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EventPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainGroupBox
        '
        Me.MainGroupBox.Controls.Add(Me.ResistanceTextBox)
        Me.MainGroupBox.Controls.Add(Me.ResistanceLabel)
        Me.MainGroupBox.Controls.Add(Me.SuppliedTextBox)
        Me.MainGroupBox.Controls.Add(Me.SuppliedLabel)
        Me.MainGroupBox.Controls.Add(Me.ChargingTextBox)
        Me.MainGroupBox.Controls.Add(Me.ChargingLabel)
        Me.MainGroupBox.Controls.Add(Me.VoltageTextBox)
        Me.MainGroupBox.Controls.Add(Me.VoltageLabel)
        Me.MainGroupBox.Controls.Add(Me.CyclesGroupBox)
        Me.MainGroupBox.Controls.Add(Me.CyclesPictureBox)
        Me.MainGroupBox.Controls.Add(Me.CyclesNoteLabel)
        Me.MainGroupBox.Controls.Add(Me.SeriesLabel)
        Me.MainGroupBox.Controls.Add(Me.SeriesBox)
        Me.MainGroupBox.Controls.Add(Me.EventDatePicker)
        Me.MainGroupBox.Controls.Add(Me.EventPictureBox)
        Me.MainGroupBox.Controls.Add(Me.EventNoteLabel)
        Me.MainGroupBox.Controls.Add(Me.RunTimeLabel)
        Me.MainGroupBox.Controls.Add(Me.ModelComboBox)
        Me.MainGroupBox.Controls.Add(Me.ModelLabel)
        Me.MainGroupBox.Controls.Add(Me.NoteTextBox)
        Me.MainGroupBox.Controls.Add(Me.NoteLabel)
        Me.MainGroupBox.Controls.Add(Me.RunTimeBox)
        Me.MainGroupBox.Controls.Add(Me.TemperatureLabel)
        Me.MainGroupBox.Controls.Add(Me.TemperatureTextBox)
        Me.MainGroupBox.Controls.Add(Me.EventComboBox)
        Me.MainGroupBox.Controls.Add(Me.EventTypeLabel)
        Me.MainGroupBox.Controls.Add(Me.EventDateLabel)
        Me.MainGroupBox.Location = New System.Drawing.Point(12, 12)
        Me.MainGroupBox.Name = "MainGroupBox"
        Me.MainGroupBox.Size = New System.Drawing.Size(540, 320)
        Me.MainGroupBox.TabIndex = 0
        Me.MainGroupBox.TabStop = False
        Me.MainGroupBox.Text = "Manage Batteries"
        '
        'ResistanceTextBox
        '
        Me.ResistanceTextBox.SetAllowNegative(False)
        Me.ResistanceTextBox.SetAllowDecimal(False)
        Me.ResistanceTextBox.Location = New System.Drawing.Point(128, 258)
        Me.ResistanceTextBox.Name = "ResistanceTextBox"
        Me.ResistanceTextBox.Size = New System.Drawing.Size(42, 20)
        Me.ResistanceTextBox.TabIndex = 21
        '
        'ResistanceLabel
        '
        Me.ResistanceLabel.AutoSize = True
        Me.ResistanceLabel.Location = New System.Drawing.Point(21, 261)
        Me.ResistanceLabel.Name = "ResistanceLabel"
        Me.ResistanceLabel.Size = New System.Drawing.Size(101, 13)
        Me.ResistanceLabel.TabIndex = 20
        Me.ResistanceLabel.Text = "Run time (hours)"
        '
        'SuppliedTextBox
        '
        Me.SuppliedTextBox.SetAllowNegative(False)
        Me.SuppliedTextBox.SetAllowDecimal(False)
        Me.SuppliedTextBox.Location = New System.Drawing.Point(128, 232)
        Me.SuppliedTextBox.Name = "SuppliedTextBox"
        Me.SuppliedTextBox.Size = New System.Drawing.Size(42, 20)
        Me.SuppliedTextBox.TabIndex = 19
        '
        'SuppliedLabel
        '
        Me.SuppliedLabel.AutoSize = True
        Me.SuppliedLabel.Location = New System.Drawing.Point(21, 235)
        Me.SuppliedLabel.Name = "SuppliedLabel"
        Me.SuppliedLabel.Size = New System.Drawing.Size(72, 13)
        Me.SuppliedLabel.TabIndex = 18
        Me.SuppliedLabel.Text = "Temperature"
        '
        'ChargingTextBox
        '
        Me.ChargingTextBox.SetAllowNegative(False)
        Me.ChargingTextBox.SetAllowDecimal(False)
        Me.ChargingTextBox.Location = New System.Drawing.Point(128, 206)
        Me.ChargingTextBox.Name = "ChargingTextBox"
        Me.ChargingTextBox.Size = New System.Drawing.Size(42, 20)
        Me.ChargingTextBox.TabIndex = 17
        '
        'ChargingLabel
        '
        Me.ChargingLabel.AutoSize = True
        Me.ChargingLabel.Location = New System.Drawing.Point(21, 209)
        Me.ChargingLabel.Name = "ChargingLabel"
        Me.ChargingLabel.Size = New System.Drawing.Size(73, 13)
        Me.ChargingLabel.TabIndex = 16
        Me.ChargingLabel.Text = "Voltage (Volt)"
        '
        'VoltageTextBox
        '
        Me.VoltageTextBox.SetAllowNegative(True)
        Me.VoltageTextBox.SetAllowDecimal(False)
        Me.VoltageTextBox.Location = New System.Drawing.Point(128, 180)
        Me.VoltageTextBox.Name = "VoltageTextBox"
        Me.VoltageTextBox.Size = New System.Drawing.Size(42, 20)
        Me.VoltageTextBox.TabIndex = 15
        '
        'VoltageLabel
        '
        Me.VoltageLabel.AutoSize = True
        Me.VoltageLabel.Location = New System.Drawing.Point(21, 184)
        Me.VoltageLabel.Name = "VoltageLabel"
        Me.VoltageLabel.Size = New System.Drawing.Size(30, 13)
        Me.VoltageLabel.TabIndex = 14
        Me.VoltageLabel.Text = "mOhm"
        '
        'CyclesGroupBox
        '
        Me.CyclesGroupBox.Controls.Add(Me.CyclesLabel)
        Me.CyclesGroupBox.Controls.Add(Me.CyclesInfoLabel)
        Me.CyclesGroupBox.Location = New System.Drawing.Point(352, 126)
        Me.CyclesGroupBox.Name = "CyclesGroupBox"
        Me.CyclesGroupBox.Size = New System.Drawing.Size(157, 48)
        Me.CyclesGroupBox.TabIndex = 24
        Me.CyclesGroupBox.TabStop = False
        Me.CyclesGroupBox.Visible = False
        '
        'CyclesLabel
        '
        Me.CyclesLabel.AutoSize = True
        Me.CyclesLabel.ForeColor = System.Drawing.Color.Blue
        Me.CyclesLabel.Location = New System.Drawing.Point(112, 20)
        Me.CyclesLabel.Name = "CyclesLabel"
        Me.CyclesLabel.Size = New System.Drawing.Size(38, 13)
        Me.CyclesLabel.TabIndex = 1
        Me.CyclesLabel.Text = "Cycles"
        Me.CyclesLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CyclesInfoLabel
        '
        Me.CyclesInfoLabel.AutoSize = True
        Me.CyclesInfoLabel.Location = New System.Drawing.Point(6, 20)
        Me.CyclesInfoLabel.Name = "CyclesInfoLabel"
        Me.CyclesInfoLabel.Size = New System.Drawing.Size(100, 13)
        Me.CyclesInfoLabel.TabIndex = 0
        Me.CyclesInfoLabel.Text = "Number of cycles: "
        '
        'CyclesPictureBox
        '
        Me.CyclesPictureBox.Image = ImageResources.imgRefreshBlue
        Me.CyclesPictureBox.Location = New System.Drawing.Point(193, 74)
        Me.CyclesPictureBox.Name = "CyclesPictureBox"
        Me.CyclesPictureBox.Size = New System.Drawing.Size(16, 16)
        Me.CyclesPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.CyclesPictureBox.TabIndex = 45
        Me.CyclesPictureBox.TabStop = False
        '
        'CyclesNoteLabel
        '
        Me.CyclesNoteLabel.AutoSize = True
        Me.CyclesNoteLabel.ForeColor = System.Drawing.Color.Brown
        Me.CyclesNoteLabel.Location = New System.Drawing.Point(215, 77)
        Me.CyclesNoteLabel.Name = "CyclesNoteLabel"
        Me.CyclesNoteLabel.Size = New System.Drawing.Size(294, 13)
        Me.CyclesNoteLabel.TabIndex = 7
        Me.CyclesNoteLabel.Text = "Indicates required fields, input only if device event is battery charge"
        '
        'SeriesLabel
        '
        Me.SeriesLabel.AutoSize = True
        Me.SeriesLabel.Location = New System.Drawing.Point(21, 156)
        Me.SeriesLabel.Name = "SeriesLabel"
        Me.SeriesLabel.Size = New System.Drawing.Size(36, 13)
        Me.SeriesLabel.TabIndex = 12
        Me.SeriesLabel.Text = "Series"
        Me.SeriesLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SeriesBox
        '
        Me.SeriesBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SeriesBox.FormattingEnabled = True
        Me.SeriesBox.Location = New System.Drawing.Point(128, 153)
        Me.SeriesBox.Name = "SeriesBox"
        Me.SeriesBox.Size = New System.Drawing.Size(133, 21)
        Me.SeriesBox.TabIndex = 13
        '
        'EventDatePicker
        '
        Me.EventDatePicker.CustomFormat = "dd/MM/yyyy HH:mm"
        Me.EventDatePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.EventDatePicker.Location = New System.Drawing.Point(128, 19)
        Me.EventDatePicker.Name = "EventDatePicker"
        Me.EventDatePicker.Size = New System.Drawing.Size(133, 20)
        Me.EventDatePicker.TabIndex = 1
        '
        'EventPictureBox
        '
        Me.EventPictureBox.Image = ImageResources.imgRefreshBlue
        Me.EventPictureBox.Location = New System.Drawing.Point(270, 47)
        Me.EventPictureBox.Name = "EventPictureBox"
        Me.EventPictureBox.Size = New System.Drawing.Size(16, 16)
        Me.EventPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.EventPictureBox.TabIndex = 43
        Me.EventPictureBox.TabStop = False
        '
        'EventNoteLabel
        '
        Me.EventNoteLabel.AutoSize = True
        Me.EventNoteLabel.ForeColor = System.Drawing.Color.Brown
        Me.EventNoteLabel.Location = New System.Drawing.Point(292, 50)
        Me.EventNoteLabel.Name = "EventNoteLabel"
        Me.EventNoteLabel.Size = New System.Drawing.Size(178, 13)
        Me.EventNoteLabel.TabIndex = 4
        Me.EventNoteLabel.Text = "Choose appropriate model of battery"
        '
        'RunTimeLabel
        '
        Me.RunTimeLabel.AutoSize = True
        Me.RunTimeLabel.Location = New System.Drawing.Point(21, 77)
        Me.RunTimeLabel.Name = "RunTimeLabel"
        Me.RunTimeLabel.Size = New System.Drawing.Size(46, 13)
        Me.RunTimeLabel.TabIndex = 5
        Me.RunTimeLabel.Text = "Charging"
        '
        'ModelComboBox
        '
        Me.ModelComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ModelComboBox.FormattingEnabled = True
        Me.ModelComboBox.Location = New System.Drawing.Point(128, 126)
        Me.ModelComboBox.Name = "ModelComboBox"
        Me.ModelComboBox.Size = New System.Drawing.Size(191, 21)
        Me.ModelComboBox.TabIndex = 11
        '
        'ModelLabel
        '
        Me.ModelLabel.AutoSize = True
        Me.ModelLabel.Location = New System.Drawing.Point(21, 130)
        Me.ModelLabel.Name = "ModelLabel"
        Me.ModelLabel.Size = New System.Drawing.Size(36, 13)
        Me.ModelLabel.TabIndex = 10
        Me.ModelLabel.Text = "Model"
        Me.ModelLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NoteTextBox
        '
        Me.NoteTextBox.Location = New System.Drawing.Point(128, 284)
        Me.NoteTextBox.Name = "NoteTextBox"
        Me.NoteTextBox.Size = New System.Drawing.Size(381, 20)
        Me.NoteTextBox.TabIndex = 23
        '
        'NoteLabel
        '
        Me.NoteLabel.AutoSize = True
        Me.NoteLabel.Location = New System.Drawing.Point(21, 287)
        Me.NoteLabel.Name = "NoteLabel"
        Me.NoteLabel.Size = New System.Drawing.Size(30, 13)
        Me.NoteLabel.TabIndex = 22
        Me.NoteLabel.Text = "Note"
        '
        'RunTimeBox
        '
        Me.RunTimeBox.Location = New System.Drawing.Point(128, 74)
        Me.RunTimeBox.Name = "RunTimeBox"
        Me.RunTimeBox.ResetOnSpace = False
        Me.RunTimeBox.Size = New System.Drawing.Size(55, 20)
        Me.RunTimeBox.SkipLiterals = False
        Me.RunTimeBox.TabIndex = 6
        Me.RunTimeBox.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePrompt
        Me.RunTimeBox.SetTotalSeconds(0)
        '
        'TemperatureLabel
        '
        Me.TemperatureLabel.AutoSize = True
        Me.TemperatureLabel.Location = New System.Drawing.Point(21, 104)
        Me.TemperatureLabel.Name = "TemperatureLabel"
        Me.TemperatureLabel.Size = New System.Drawing.Size(33, 13)
        Me.TemperatureLabel.TabIndex = 8
        Me.TemperatureLabel.Text = "Cycles"
        '
        'TemperatureTextBox
        '
        Me.TemperatureTextBox.SetAllowNegative(False)
        Me.TemperatureTextBox.SetAllowDecimal(False)
        Me.TemperatureTextBox.Location = New System.Drawing.Point(128, 100)
        Me.TemperatureTextBox.Name = "TemperatureTextBox"
        Me.TemperatureTextBox.Size = New System.Drawing.Size(30, 20)
        Me.TemperatureTextBox.TabIndex = 9
        '
        'EventComboBox
        '
        Me.EventComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EventComboBox.FormattingEnabled = True
        Me.EventComboBox.Location = New System.Drawing.Point(128, 47)
        Me.EventComboBox.Name = "EventComboBox"
        Me.EventComboBox.Size = New System.Drawing.Size(133, 21)
        Me.EventComboBox.Sorted = True
        Me.EventComboBox.TabIndex = 3
        '
        'EventTypeLabel
        '
        Me.EventTypeLabel.AutoSize = True
        Me.EventTypeLabel.Location = New System.Drawing.Point(21, 50)
        Me.EventTypeLabel.Name = "EventTypeLabel"
        Me.EventTypeLabel.Size = New System.Drawing.Size(62, 13)
        Me.EventTypeLabel.TabIndex = 2
        Me.EventTypeLabel.Text = "Event type"
        '
        'EventDateLabel
        '
        Me.EventDateLabel.AutoSize = True
        Me.EventDateLabel.Location = New System.Drawing.Point(21, 23)
        Me.EventDateLabel.Name = "EventDateLabel"
        Me.EventDateLabel.Size = New System.Drawing.Size(61, 13)
        Me.EventDateLabel.TabIndex = 0
        Me.EventDateLabel.Text = "Event date:"
        '
        'ExitButton
        '
        Me.ExitButton.Image = ImageResources.imgContrastBlue
        Me.ExitButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ExitButton.Location = New System.Drawing.Point(12, 345)
        Me.ExitButton.Name = "ExitButton"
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
        Me.UpdateButton.Name = "UpdateButton"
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
        Me.Controls.Add(Me.MainGroupBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EventFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Update"
        Me.MainGroupBox.ResumeLayout(False)
        Me.MainGroupBox.PerformLayout()
        Me.CyclesGroupBox.ResumeLayout(False)
        Me.CyclesGroupBox.PerformLayout()
        CType(Me.CyclesPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EventPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MainGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents EventDateLabel As System.Windows.Forms.Label
    Friend WithEvents EventTypeLabel As System.Windows.Forms.Label
    Friend WithEvents EventComboBox As SeriesComboBox
    Friend WithEvents RunTimeLabel As System.Windows.Forms.Label
    Friend WithEvents ModelComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents ModelLabel As System.Windows.Forms.Label
    Friend WithEvents NoteTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents RunTimeBox As TimeSpanTextBox
    Friend WithEvents TemperatureLabel As System.Windows.Forms.Label
    Friend WithEvents TemperatureTextBox As NumericTextBox
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents UpdateButton As System.Windows.Forms.Button
    Friend WithEvents EventPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents EventNoteLabel As System.Windows.Forms.Label
    Friend WithEvents EventDatePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents SeriesLabel As System.Windows.Forms.Label
    Friend WithEvents SeriesBox As SeriesComboBox
    Friend WithEvents CyclesPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents CyclesNoteLabel As System.Windows.Forms.Label
    Friend WithEvents CyclesGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents CyclesInfoLabel As System.Windows.Forms.Label
    Friend WithEvents CyclesLabel As System.Windows.Forms.Label
    Friend WithEvents VoltageTextBox As NumericTextBox
    Friend WithEvents VoltageLabel As System.Windows.Forms.Label
    Friend WithEvents ResistanceTextBox As NumericTextBox
    Friend WithEvents ResistanceLabel As System.Windows.Forms.Label
    Friend WithEvents SuppliedTextBox As NumericTextBox
    Friend WithEvents SuppliedLabel As System.Windows.Forms.Label
    Friend WithEvents ChargingTextBox As NumericTextBox
    Friend WithEvents ChargingLabel As System.Windows.Forms.Label
End Class
