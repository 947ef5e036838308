<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChartControl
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
        Me.GraphPanel = New System.Windows.Forms.Panel
        Me.LegendPanel = New System.Windows.Forms.Panel
        Me.SuspendLayout()
        '
        'GraphPanel
        '
        Me.GraphPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GraphPanel.BackColor = System.Drawing.Color.White
        Me.GraphPanel.Location = New System.Drawing.Point(0, 0)
        Me.GraphPanel.Name = "GraphPanel"
        Me.GraphPanel.Size = New System.Drawing.Size(400, 200)
        Me.GraphPanel.TabIndex = 0
        '
        'LegendPanel
        '
        Me.LegendPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LegendPanel.BackColor = System.Drawing.Color.White
        Me.LegendPanel.Location = New System.Drawing.Point(400, 0)
        Me.LegendPanel.Name = "LegendPanel"
        Me.LegendPanel.Size = New System.Drawing.Size(120, 200)
        Me.LegendPanel.TabIndex = 1
        '
        'ChartControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.LegendPanel)
        Me.Controls.Add(Me.GraphPanel)
        Me.Name = "Plotter"
        Me.Size = New System.Drawing.Size(520, 200)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GraphPanel As System.Windows.Forms.Panel
    Friend WithEvents LegendPanel As System.Windows.Forms.Panel

End Class
