''' <summary>
''' Wraps a single DataSet that is held privately by this class.
''' </summary>
Public Class TableStore
    Private MyDataSet As DataSet

End Class
