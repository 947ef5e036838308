<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TimeReportView
	Inherits System.Windows.Forms.UserControl

	'UserControl overrides dispose to clean up the component list.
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
		Me.DescrLabel2 = New System.Windows.Forms.Label()
		Me.DescrLabel1 = New System.Windows.Forms.Label()
		Me.Grid = New System.Windows.Forms.DataGridView()
		Me.DescriptionLabel = New System.Windows.Forms.Label()
		Me.Label9 = New System.Windows.Forms.Label()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.TypeLabel = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.RuntimeLabel = New System.Windows.Forms.Label()
		CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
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
		Me.DescrLabel2.Location = New System.Drawing.Point(0, 82)
		Me.DescrLabel2.Name = "DescrLabel2"
		Me.DescrLabel2.Size = New System.Drawing.Size(726, 22)
		Me.DescrLabel2.TabIndex = 7
		Me.DescrLabel2.Text = "Ergebnisse"
		Me.DescrLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
		Me.DescrLabel1.Size = New System.Drawing.Size(727, 22)
		Me.DescrLabel1.TabIndex = 0
		Me.DescrLabel1.Text = "Report-Parameter"
		Me.DescrLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Grid
		'
		Me.Grid.AllowUserToAddRows = False
		Me.Grid.AllowUserToDeleteRows = False
		Me.Grid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Grid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.Grid.Location = New System.Drawing.Point(3, 107)
		Me.Grid.MultiSelect = False
		Me.Grid.Name = "Grid"
		Me.Grid.ReadOnly = True
		Me.Grid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.Grid.Size = New System.Drawing.Size(723, 305)
		Me.Grid.TabIndex = 8
		'
		'DescriptionLabel
		'
		Me.DescriptionLabel.AutoSize = True
		Me.DescriptionLabel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DescriptionLabel.ForeColor = System.Drawing.Color.DarkRed
		Me.DescriptionLabel.Location = New System.Drawing.Point(80, 33)
		Me.DescriptionLabel.Name = "DescriptionLabel"
		Me.DescriptionLabel.Size = New System.Drawing.Size(71, 13)
		Me.DescriptionLabel.TabIndex = 2
		Me.DescriptionLabel.Text = "Description"
		'
		'Label9
		'
		Me.Label9.AutoSize = True
		Me.Label9.Location = New System.Drawing.Point(10, 33)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(60, 13)
		Me.Label9.TabIndex = 1
		Me.Label9.Text = "Description"
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Location = New System.Drawing.Point(10, 56)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(31, 13)
		Me.Label1.TabIndex = 3
		Me.Label1.Text = "Type"
		'
		'TypeLabel
		'
		Me.TypeLabel.AutoSize = True
		Me.TypeLabel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TypeLabel.ForeColor = System.Drawing.Color.DarkRed
		Me.TypeLabel.Location = New System.Drawing.Point(80, 56)
		Me.TypeLabel.Name = "TypeLabel"
		Me.TypeLabel.Size = New System.Drawing.Size(35, 13)
		Me.TypeLabel.TabIndex = 4
		Me.TypeLabel.Text = "Type"
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.Location = New System.Drawing.Point(270, 56)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(46, 13)
		Me.Label2.TabIndex = 5
		Me.Label2.Text = "Runtime"
		'
		'RuntimeLabel
		'
		Me.RuntimeLabel.AutoSize = True
		Me.RuntimeLabel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.RuntimeLabel.ForeColor = System.Drawing.Color.DarkRed
		Me.RuntimeLabel.Location = New System.Drawing.Point(330, 56)
		Me.RuntimeLabel.Name = "RuntimeLabel"
		Me.RuntimeLabel.Size = New System.Drawing.Size(53, 13)
		Me.RuntimeLabel.TabIndex = 6
		Me.RuntimeLabel.Text = "Runtime"
		'
		'TimeReportView
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.Controls.Add(Me.RuntimeLabel)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.TypeLabel)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.DescriptionLabel)
		Me.Controls.Add(Me.Label9)
		Me.Controls.Add(Me.Grid)
		Me.Controls.Add(Me.DescrLabel2)
		Me.Controls.Add(Me.DescrLabel1)
		Me.Name = "RptMsg"
		Me.Size = New System.Drawing.Size(730, 415)
		CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
    Friend WithEvents DescrLabel2 As System.Windows.Forms.Label
    Friend WithEvents DescrLabel1 As System.Windows.Forms.Label
	Friend WithEvents Grid As System.Windows.Forms.DataGridView
	Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents TypeLabel As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents RuntimeLabel As System.Windows.Forms.Label

End Class
