' Stand-in for the program's hidden string table, which is not shipped and is not to be rebuilt.
' GetString gives back the number it is asked for, as text, so every hidden name, message and
' caption shows as that number.
Module StringLookup

    Public Function GetString(ByVal Index As Integer) As String
        Return CStr(Index)
    End Function

End Module
