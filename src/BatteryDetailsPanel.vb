Partial Public Class BatteryDetailsPanel

    Public SmallImages As System.Windows.Forms.ImageList
    Public LargeImages As System.Windows.Forms.ImageList
    Private CurrentNode As System.Windows.Forms.TreeNode
    Private RefreshHandler As RefreshCallback

    Public Delegate Sub RefreshCallback()

    Public Sub New()
        InitializeComponent()
        ' InitObject runs on Load, after InitializeComponent has created every child control.
        AddHandler Me.Load, AddressOf InitObject
    End Sub

End Class
