' Stand-in for the registration: the maker's registration data cannot be had and the program
' ships none, so MyDataSet stays empty, IsRegistered always refuses and the four registration
' details are empty text. No key or setting passes this check.
''' <summary>
''' Wraps a single DataSet that is held privately by this class.
''' </summary>
Public Class TableStore
    Private MyDataSet As DataSet

    Public Function IsRegistered() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' The registered user.
    ''' </summary>
    Public Function uv() As String
        Return String.Empty
    End Function

    ''' <summary>
    ''' The first part of the registered address.
    ''' </summary>
    Public Function av() As String
        Return String.Empty
    End Function

    ''' <summary>
    ''' The second part of the registered address.
    ''' </summary>
    Public Function aw() As String
        Return String.Empty
    End Function

    ''' <summary>
    ''' The registered e-mail.
    ''' </summary>
    Public Function ax() As String
        Return String.Empty
    End Function

End Class
