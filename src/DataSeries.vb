''' <summary>
''' Holds one chart series: X and Y points in a two-column DataTable, a range, tick step and label
''' for each axis, plus a colour and a name. AddPoint appends a row and keeps MaxValue at the
''' largest Y seen, never below its starting 0.
''' </summary>
Public NotInheritable Class DataSeries

    Public Sub New()

        Me.Points.Columns.Add("X", GetType(Double))
        Me.Points.Columns.Add("Y", GetType(Double))

    End Sub

    Public MinX As Double
    Public MaxX As Double
    Public XStep As Double
    Public XLabel As String

    Public MinY As Double
    Public MaxY As Double
    Public YStep As Double
    Public YLabel As String

    Public Color As Color
    Public Name As String
    Public Points As New DataTable
    Public MaxValue As Double

    Public Sub AddPoint(ByVal X As Double, ByVal Y As Double)
        Dim row As DataRow = Me.Points.NewRow
        row.Item("X") = X
        row.Item("Y") = Y
        Me.Points.Rows.Add(row)
        If Y > Me.MaxValue Then
            Me.MaxValue = Y
        End If
    End Sub

    Public Sub ClearPoints()
        Me.Points.Clear()
    End Sub

End Class
