''' <summary>
''' Holds print state: a WithEvents print document, an X/Y drawing position, a graphics surface,
''' controls and a title.
''' </summary>
Public Class PrintLayout
    Friend WithEvents Doc As System.Drawing.Printing.PrintDocument
    Private PosX As Integer
    Private PosY As Integer
    Private Graph As System.Drawing.Graphics
    Private ControlList As System.Collections.Generic.List(Of System.Windows.Forms.Control)
    Private Title As String

End Class
