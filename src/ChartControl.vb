Public NotInheritable Class ChartControl

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Stays False until ShowChart runs, so both panels paint nothing before the first ShowChart
    ''' call.
    ''' </summary>
    Private _continueToPaint As Boolean
    Private _colections As New List(Of DataSeries)

    Public Sub AddSeries(ByVal collection As DataSeries)
        Me._colections.Add(collection)
    End Sub

    Public Sub ResetSeries()
        For index As Integer = 0 To Me._colections.Count - 1
            Me._colections.Item(index).ClearPoints()
        Next
        Me._colections.Clear()
    End Sub


    Public Sub ShowChart()
        If Me._colections.Count > 0 Then
            Dim test As DataSeries = DirectCast(Me._colections.Item(0), DataSeries)
            ' Only the first series gets an automatic MaxY, and only when it is still 0. It adds
            ' 5% headroom: MaxValue 40 gives MaxY 42.
            If test.MaxY = 0 Then
                test.MaxY = test.MaxValue * 1.05
            End If
        End If
        Me._continueToPaint = True
        Me.Invalidate()
        ' Refresh also repaints the child panels immediately, which raises the Paint events that
        ' do the drawing.
        Me.Refresh()
    End Sub

    Private Sub DrawGraph(ByRef graphicHandler As Graphics)
        If Me._continueToPaint = False Then
            Exit Sub
        End If
        graphicHandler.FillRectangle(Brushes.White, 0, 0, Me.GraphPanel.Width, Me.GraphPanel.Height)
        Dim zero As PointF
        ' The origin sits 10% in from the left and 10% up from the bottom. A 400x200 panel gives
        ' an origin of (40, 180).
        zero.X = CSng(((Me.GraphPanel.Width / 100) * 10))
        zero.Y = CSng((Me.GraphPanel.Height - ((Me.GraphPanel.Height / 100) * 10)))
        Dim temp As PointF
        temp.X = CSng(Me.GraphPanel.Width)
        temp.Y = zero.Y

        graphicHandler.DrawLine(Pens.Black, zero, temp)
        temp.X = zero.X
        temp.Y = 0.0!
        graphicHandler.DrawLine(Pens.Black, zero, temp)
        ' w is the plot width right of the origin and h is the height above it. For a 400x200
        ' panel these are 360 and 180.
        Dim w As Integer = CInt((Me.GraphPanel.Width - zero.X))
        Dim h As Integer = CInt(zero.Y)
        Dim familie As New Font("Verdana", 8.0!)
        For c As Integer = 0 To Me._colections.Count - 1
            Dim thisColection As DataSeries = Me._colections.Item(c)
            Dim cb As New SolidBrush(thisColection.Color)
            ' Captions are stacked 15 px apart per series index so that several series do not
            ' overlap.
            If thisColection.XLabel <> String.Empty Then
                graphicHandler.DrawString(thisColection.XLabel, familie, cb, 5.0!, (zero.Y + 8.0!) + (15 * c))
            End If
            If thisColection.YLabel <> String.Empty Then
                graphicHandler.DrawString(thisColection.YLabel, familie, cb, 1.25!, 5 + (15 * c))
            End If
            ' Both ranges must be non-zero because every scaling below divides by them. Otherwise
            ' only the captions are drawn.
            If (thisColection.MaxX - thisColection.MinX <> 0.0) And (thisColection.MaxY - thisColection.MinY <> 0.0) Then
                If (thisColection.XStep <> 0) Then
                    ' Tick spacing in pixels is 36 for w=360, XStep 10 and a range of 0..100. A
                    ' spacing that rounds to 0 is skipped.
                    Dim xp As Integer = CInt(((w * thisColection.XStep) / (thisColection.MaxX - thisColection.MinX)))
                    If xp <> 0 Then
                        Dim x As Integer
                        For x = CInt(zero.X) To Me.GraphPanel.Width Step xp
                            graphicHandler.DrawLine(Pens.Black, x, (zero.Y - 3.0!), x, (zero.Y + 3.0!))
                            graphicHandler.DrawString(((CInt((((CDbl((x - zero.X)) * (thisColection.MaxX - thisColection.MinX)) / w) + thisColection.MinX))).ToString), familie, cb, (x - 5), (zero.Y + 5.0!))
                        Next
                    End If
                End If
                If thisColection.YStep <> 0 Then
                    Dim yp As Integer = CInt(((zero.Y * thisColection.YStep) / (thisColection.MaxY - thisColection.MinY)))
                    If yp <> 0 Then
                        Dim y As Integer
                        For y = CInt(zero.Y) To 0 Step -yp
                            graphicHandler.DrawLine(Pens.Black, (zero.X - 3.0!), y, (zero.X + 3.0!), y)
                            ' This maps the pixel row back to a value. It gives MinY at the origin
                            ' and MaxY at the top edge.
                            graphicHandler.DrawString((CInt((thisColection.MaxY - ((y * (thisColection.MaxY - thisColection.MinY)) / h)))).ToString, familie, cb, ((zero.X - 30.0!) - (20 * c)), (y - 5))
                        Next
                    End If
                End If
                Dim segment As PointF() = New PointF(1) {}
                Dim i As Integer
                For i = 0 To Me._colections.Count - 1
                    ' Segments join points in insertion order, not sorted by X. Fewer than two
                    ' points draws no line.
                    Dim colection As DataRow() = thisColection.Points.Select()
                    Dim pdata As New Pen(thisColection.Color)
                    Dim j As Integer
                    For j = 1 To colection.Length - 1
                        segment(0).X = CSng(colection(j - 1).Item("X"))
                        segment(0).Y = CSng(colection(j - 1).Item("Y"))
                        segment(1).X = CSng(colection(j).Item("X"))
                        segment(1).Y = CSng(colection(j).Item("Y"))
                        segment(0).X = CSng((((w * (segment(0).X - thisColection.MinX)) / (thisColection.MaxX - thisColection.MinX)) + zero.X))
                        ' Screen Y grows downward, so the value is subtracted from the origin.
                        segment(0).Y = CSng((zero.Y - ((h * (segment(0).Y - thisColection.MinY)) / (thisColection.MaxY - thisColection.MinY))))
                        segment(1).X = CSng((((w * (segment(1).X - thisColection.MinX)) / (thisColection.MaxX - thisColection.MinX)) + zero.X))
                        segment(1).Y = CSng((zero.Y - ((h * (segment(1).Y - thisColection.MinY)) / (thisColection.MaxY - thisColection.MinY))))
                        graphicHandler.DrawLine(pdata, segment(0).X, segment(0).Y, segment(1).X, segment(1).Y)
                    Next
                    pdata.Dispose()
                Next
            End If
            cb.Dispose()
        Next
        familie.Dispose()
    End Sub

    Private Sub DrawLegend(ByRef graphicHandler As Graphics)
        If Me._continueToPaint = False Then
            Exit Sub
        End If
        Dim familie As New Font("Verdana", 10.0!)
        graphicHandler.FillRectangle(Brushes.White, 0, 0, Me.LegendPanel.Width, Me.LegendPanel.Height)
        Dim i As Integer
        Dim top As Integer = 20
        For i = 0 To Me._colections.Count - 1
            Dim legendText As String = Me._colections.Item(i).Name
            Dim linePen As New Pen(Me._colections.Item(i).Color)

            ' The swatch line is drawn 7 px below each row top. Rows are 20 px apart.
            graphicHandler.DrawLine(linePen, 15, top + 7, 25, top + 7)
            Dim pincel As New SolidBrush(Me._colections.Item(i).Color)
            graphicHandler.DrawString(legendText, DirectCast(familie, Font), pincel, 30.0!, top)
            top = top + 20
            linePen.Dispose()
            pincel.Dispose()
        Next
        familie.Dispose()

    End Sub
    Private Sub Graph(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles GraphPanel.Paint
        Me.DrawGraph(e.Graphics)
    End Sub
    Private Sub Legend(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles LegendPanel.Paint
        Me.DrawLegend(e.Graphics)
    End Sub

End Class
