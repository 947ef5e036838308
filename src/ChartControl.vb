''' <summary>
''' Draws a line chart of one or more DataSeries on a graph panel, with a colour legend on a legend
''' panel. Callers add series with AddSeries and then call ShowChart, which sets the flag that lets
''' both Paint handlers draw. On every repaint, DrawGraph and DrawLegend read the shared series list
''' to draw axes, ticks, lines and legend rows.
''' </summary>
Public NotInheritable Class ChartControl

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Both draw methods return at once while this is False, which holds until ShowChart runs.
    ''' </summary>
    Private _continueToPaint As Boolean
    Private _seriesList As New List(Of DataSeries)

    Public Sub AddSeries(ByVal series As DataSeries)
        Me._seriesList.Add(series)
    End Sub

    Public Sub ResetSeries()
        For index As Integer = 0 To Me._seriesList.Count - 1
            Me._seriesList.Item(index).ClearPoints()
        Next
        Me._seriesList.Clear()
    End Sub


    Public Sub ShowChart()
        If Me._seriesList.Count > 0 Then
            Dim first As DataSeries = Me._seriesList.Item(0)
            ' Gives the first series 5% headroom when its MaxY is 0; for example, a MaxValue of
            ' 200 gives a MaxY of 210.
            If first.MaxY = 0 Then
                first.MaxY = first.MaxValue * 1.05
            End If
        End If
        Me._continueToPaint = True
        ' Refresh repaints at once, which raises the panel Paint handlers.
        Me.Invalidate()
        Me.Refresh()
    End Sub

    Private Sub DrawGraph(ByRef graphicHandler As Graphics)
        If Me._continueToPaint = False Then
            Exit Sub
        End If
        graphicHandler.FillRectangle(Brushes.White, 0, 0, Me.GraphPanel.Width, Me.GraphPanel.Height)
        ' The origin sits 10% in from the left and 10% up from the bottom; a 400 by 300 panel
        ' gives (40, 270), so w = 360 and h = 270.
        Dim zero As PointF
        zero.X = CSng(((Me.GraphPanel.Width / 100) * 10))
        zero.Y = CSng((Me.GraphPanel.Height - ((Me.GraphPanel.Height / 100) * 10)))
        Dim axisEnd As PointF
        axisEnd.X = CSng(Me.GraphPanel.Width)
        axisEnd.Y = zero.Y

        graphicHandler.DrawLine(Pens.Black, zero, axisEnd)
        axisEnd.X = zero.X
        axisEnd.Y = 0.0!
        graphicHandler.DrawLine(Pens.Black, zero, axisEnd)
        Dim w As Integer = CInt((Me.GraphPanel.Width - zero.X))
        Dim h As Integer = CInt(zero.Y)
        Dim textFont As New Font("Verdana", 8.0!)
        ' Each series' labels use its colour and are offset 15 pixels per index, with Y tick
        ' labels also shifted 20 pixels left per index, so different series don't overlap.
        For c As Integer = 0 To Me._seriesList.Count - 1
            Dim series As DataSeries = Me._seriesList.Item(c)
            Dim textBrush As New SolidBrush(series.Color)
            If series.XLabel <> String.Empty Then
                graphicHandler.DrawString(series.XLabel, textFont, textBrush, 5.0!, (zero.Y + 8.0!) + (15 * c))
            End If
            If series.YLabel <> String.Empty Then
                graphicHandler.DrawString(series.YLabel, textFont, textBrush, 1.25!, 5 + (15 * c))
            End If
            ' A zero X or Y range skips ticks and lines, which avoids dividing by zero in the
            ' scaling below.
            If (series.MaxX - series.MinX <> 0.0) And (series.MaxY - series.MinY <> 0.0) Then
                If (series.XStep <> 0) Then
                    ' With MinX 0, MaxX 100, XStep 10 and w 360, ticks are 36 pixels apart and the
                    ' one at x 76 reads (76 - 40) * 100 / 360 = 10; a spacing that rounds to 0 is
                    ' skipped so the loop always advances.
                    Dim xp As Integer = CInt(((w * series.XStep) / (series.MaxX - series.MinX)))
                    If xp <> 0 Then
                        Dim x As Integer
                        For x = CInt(zero.X) To Me.GraphPanel.Width Step xp
                            graphicHandler.DrawLine(Pens.Black, x, (zero.Y - 3.0!), x, (zero.Y + 3.0!))
                            graphicHandler.DrawString(((CInt((((CDbl((x - zero.X)) * (series.MaxX - series.MinX)) / w) + series.MinX))).ToString), textFont, textBrush, (x - 5), (zero.Y + 5.0!))
                        Next
                    End If
                End If
                If series.YStep <> 0 Then
                    ' Y labels invert the mapping: with MaxY 100, MinY 0 and h 270, the tick at y
                    ' 270 reads 100 - 270 * 100 / 270 = 0.
                    Dim yp As Integer = CInt(((zero.Y * series.YStep) / (series.MaxY - series.MinY)))
                    If yp <> 0 Then
                        Dim y As Integer
                        For y = CInt(zero.Y) To 0 Step -yp
                            graphicHandler.DrawLine(Pens.Black, (zero.X - 3.0!), y, (zero.X + 3.0!), y)
                            graphicHandler.DrawString((CInt((series.MaxY - ((y * (series.MaxY - series.MinY)) / h)))).ToString, textFont, textBrush, ((zero.X - 30.0!) - (20 * c)), (y - 5))
                        Next
                    End If
                End If
                Dim segment As PointF() = New PointF(1) {}
                Dim i As Integer
                For i = 0 To Me._seriesList.Count - 1
                    Dim points As DataRow() = series.Points.Select()
                    Dim linePen As New Pen(series.Color)
                    Dim j As Integer
                    ' Rows are joined in insertion order, and a series with fewer than two points
                    ' draws nothing.
                    For j = 1 To points.Length - 1
                        segment(0).X = CSng(points(j - 1).Item("X"))
                        segment(0).Y = CSng(points(j - 1).Item("Y"))
                        segment(1).X = CSng(points(j).Item("X"))
                        segment(1).Y = CSng(points(j).Item("Y"))
                        ' With the scale above, point (50, 50) maps to 360 * 50 / 100 + 40 = 220
                        ' across and 270 - 270 * 50 / 100 = 135 down, because screen Y grows
                        ' downward.
                        segment(0).X = CSng((((w * (segment(0).X - series.MinX)) / (series.MaxX - series.MinX)) + zero.X))
                        segment(0).Y = CSng((zero.Y - ((h * (segment(0).Y - series.MinY)) / (series.MaxY - series.MinY))))
                        segment(1).X = CSng((((w * (segment(1).X - series.MinX)) / (series.MaxX - series.MinX)) + zero.X))
                        segment(1).Y = CSng((zero.Y - ((h * (segment(1).Y - series.MinY)) / (series.MaxY - series.MinY))))
                        graphicHandler.DrawLine(linePen, segment(0).X, segment(0).Y, segment(1).X, segment(1).Y)
                    Next
                    linePen.Dispose()
                Next
            End If
            textBrush.Dispose()
        Next
        textFont.Dispose()
    End Sub

    Private Sub DrawLegend(ByRef graphicHandler As Graphics)
        If Me._continueToPaint = False Then
            Exit Sub
        End If
        Dim textFont As New Font("Verdana", 10.0!)
        graphicHandler.FillRectangle(Brushes.White, 0, 0, Me.LegendPanel.Width, Me.LegendPanel.Height)
        Dim i As Integer
        ' Rows are 20 pixels apart starting at 20; a 10-pixel colour sample sits 7 pixels below
        ' each row top, beside the name at x 30.
        Dim top As Integer = 20
        For i = 0 To Me._seriesList.Count - 1
            Dim legendText As String = Me._seriesList.Item(i).Name
            Dim linePen As New Pen(Me._seriesList.Item(i).Color)

            graphicHandler.DrawLine(linePen, 15, top + 7, 25, top + 7)
            Dim textBrush As New SolidBrush(Me._seriesList.Item(i).Color)
            graphicHandler.DrawString(legendText, textFont, textBrush, 30.0!, top)
            top = top + 20
            linePen.Dispose()
            textBrush.Dispose()
        Next
        textFont.Dispose()

    End Sub
    Private Sub Graph(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles GraphPanel.Paint
        Me.DrawGraph(e.Graphics)
    End Sub
    Private Sub Legend(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles LegendPanel.Paint
        Me.DrawLegend(e.Graphics)
    End Sub

End Class
