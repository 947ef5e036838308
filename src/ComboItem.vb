''' <summary>
''' A list entry with a shown text and a stored id; the lists show the text, the rows keep the id.
''' </summary>
Public Class ComboItem
    Private ItemText As String
    Private ItemId As String

    Public Sub New(ByVal Text As String, ByVal Id As String)
        ItemText = Text
        ItemId = Id
    End Sub

    Public Function GetText() As String
        Return ItemText
    End Function

    Public Function GetId() As String
        Return ItemId
    End Function

    Public Overrides Function ToString() As String
        Return ItemText
    End Function

End Class
