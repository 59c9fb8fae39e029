' Stands in for System.Windows.Forms.DataVisualization charting: the Chart control (Mono's throws NotImplementedException).
Namespace System.Windows.Forms.DataVisualization.Charting

    Public Class Chart
        Inherits Control

        ''' <summary>
        ''' Series with no colour of their own take these six colours in turn by index; the real
        ''' Chart fills them from its Palette property, BrightPastel by default.
        ''' </summary>
        Private Shared ReadOnly Palette As Color() = {Color.Blue, Color.Red, Color.Green, Color.DarkOrange, Color.Purple, Color.Brown}

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
            Series = New SeriesCollection(Me)
            ChartAreas = New ChartAreaCollection(Me)
            Printing = New PrintingManager(Me)
        End Sub

        Public ReadOnly Property Series As SeriesCollection
        Public ReadOnly Property ChartAreas As ChartAreaCollection
        Public ReadOnly Property Printing As PrintingManager

        ' The plot area inside the given bounds: fixed margins for labels, titles and the legend.
        Friend Shared Function PlotRectangle(bounds As Rectangle) As Rectangle
            Return New Rectangle(bounds.X + 60, bounds.Y + 25, Math.Max(1, bounds.Width - 120), Math.Max(1, bounds.Height - 70))
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Draw(e.Graphics, ClientRectangle)
            MyBase.OnPaint(e)
        End Sub

        Public Sub Draw(g As Graphics, bounds As Rectangle)
            Using back As New SolidBrush(BackColor)
                g.FillRectangle(back, bounds)
            End Using
            ' Only the first chart area is drawn and every series goes into it; the real control
            ' lays out each area and places a series by its ChartArea name.
            If ChartAreas.Count = 0 Then Return
            Dim area = ChartAreas(0)
            Dim plot = PlotRectangle(bounds)
            Dim useY2 = False
            For i = 0 To Series.Count - 1
                If Series(i).YAxisType = AxisType.Secondary Then useY2 = True
            Next
            area.AxisX.Measure()
            area.AxisY.Measure()
            area.AxisY2.Measure()
            g.DrawRectangle(Pens.Black, plot)
            DrawAxis(g, area.AxisX, plot, bounds)
            DrawAxis(g, area.AxisY, plot, bounds)
            If useY2 Then DrawAxis(g, area.AxisY2, plot, bounds)

            Dim state = g.Save()
            g.SetClip(plot)
            For i = 0 To Series.Count - 1
                Dim s = Series(i)
                Dim yAxis = If(s.YAxisType = AxisType.Secondary, area.AxisY2, area.AxisY)
                Dim pts As New List(Of PointF)
                For j = 0 To s.Points.Count - 1
                    Dim p As New PointF(area.AxisX.ToPixel(s.Points(j).XValue, plot), yAxis.ToPixel(s.Points(j).YValues(0), plot))
                    If s.ChartType = SeriesChartType.StepLine AndAlso pts.Count > 0 Then pts.Add(New PointF(p.X, pts(pts.Count - 1).Y))
                    pts.Add(p)
                Next
                If pts.Count > 1 Then
                    Using pen As New Pen(SeriesColor(i), Math.Max(1, s.BorderWidth))
                        g.DrawLines(pen, pts.ToArray())
                    End Using
                End If
            Next
            g.Restore(state)

            ' Legend: a short line in each series' colour and its name, above the plot.
            Dim x As Single = plot.Left
            ' A legend is always drawn here; the real control draws one only for entries in its
            ' Legends collection.
            For i = 0 To Series.Count - 1
                Using pen As New Pen(SeriesColor(i), 2)
                    g.DrawLine(pen, x, bounds.Top + 12, x + 20, bounds.Top + 12)
                End Using
                g.DrawString(Series(i).Name, Font, Brushes.Black, x + 24, bounds.Top + 5)
                x += 34 + g.MeasureString(Series(i).Name, Font).Width
            Next
        End Sub

        Private Function SeriesColor(index As Integer) As Color
            Dim c = Series(index).Color
            Return If(c.IsEmpty, Palette(index Mod Palette.Length), c)
        End Function

        Private Sub DrawAxis(g As Graphics, axis As Axis, plot As Rectangle, bounds As Rectangle)
            Dim n = CInt(Math.Min(100, Math.Floor((axis.Hi - axis.Lo) / axis.StepSize + 0.000001)))
            For i = 0 To n
                Dim v = axis.Lo + i * axis.StepSize
                Dim p = axis.ToPixel(v, plot)
                Dim text = Math.Round(v, 6).ToString()
                Dim size = g.MeasureString(text, Font)
                Select Case axis.Kind
                    Case 0
                        g.DrawLine(Pens.Black, p, plot.Bottom, p, plot.Bottom + 4)
                        g.DrawString(text, Font, Brushes.Black, p - size.Width / 2, plot.Bottom + 5)
                    Case 1
                        g.DrawLine(Pens.Black, plot.Left - 4, p, plot.Left, p)
                        g.DrawString(text, Font, Brushes.Black, plot.Left - 5 - size.Width, p - size.Height / 2)
                    Case Else
                        g.DrawLine(Pens.Black, plot.Right, p, plot.Right + 4, p)
                        g.DrawString(text, Font, Brushes.Black, plot.Right + 5, p - size.Height / 2)
                End Select
            Next
            If String.IsNullOrEmpty(axis.Title) Then Return
            Dim tsize = g.MeasureString(axis.Title, Font)
            If axis.Kind = 0 Then
                g.DrawString(axis.Title, Font, Brushes.Black, plot.Left + (plot.Width - tsize.Width) / 2, bounds.Bottom - tsize.Height - 2)
            Else
                ' Y titles run upwards along the left or right edge.
                Dim state = g.Save()
                g.TranslateTransform(If(axis.Kind = 1, bounds.Left + 2, bounds.Right - tsize.Height - 2), plot.Top + (plot.Height + tsize.Width) / 2)
                g.RotateTransform(-90)
                g.DrawString(axis.Title, Font, Brushes.Black, 0, 0)
                g.Restore(state)
            End If
        End Sub
    End Class

End Namespace
