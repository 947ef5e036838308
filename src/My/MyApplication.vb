Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' Opens the display before the single-instance listener starts: under Mono the two race,
        ''' and the first start fails now and then with "Could not open display".
        ''' </summary>
        Shared Sub New()
            Dim Underlined As Boolean = SystemInformation.MenuAccessKeysUnderlined
        End Sub

    End Class

End Namespace
