Partial Public Class DescriptionGridPanel

    Public Sub New()
        InitializeComponent()
        ' Setup is deferred to Load, so the grid and label already exist.
        AddHandler Me.Load, AddressOf InitObject
    End Sub

End Class
