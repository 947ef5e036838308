Public Class SeriesComboBox
    Inherits System.Windows.Forms.ComboBox

    Public Sub SelectItemByText(ByVal ItemText As String)
        Dim Item As ComboItem

        ' Every item must be a ComboItem; when several match, the last one wins.
        For Each Item In Me.Items
            If (Item.GetText() = ItemText) Then
                Me.SelectedItem = Item
            End If
        Next

    End Sub

End Class
