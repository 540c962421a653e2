' Stand-in for System.Windows.Forms.DataVisualization.Charting, whose Chart cannot be created under Mono.
' This file holds the Chart control, which draws its chart areas, grids, axis labels and series itself.
Imports System.ComponentModel
Imports System.Drawing

Namespace System.Windows.Forms.DataVisualization.Charting

    ''' <summary>
    ''' A control that draws each series as lines and/or markers in its chart area. Axes whose
    ''' Minimum or Maximum is NaN take the range of the data; the Y axis range always includes 0.
    ''' Legends are kept but not drawn.
    ''' </summary>
    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        ' The first colours of the real chart's default palette, for series without a Color.
        Private Shared ReadOnly Palette As Color() = {
            Color.FromArgb(65, 140, 240), Color.FromArgb(252, 180, 65), Color.FromArgb(224, 64, 10),
            Color.FromArgb(5, 100, 146), Color.FromArgb(191, 191, 191), Color.FromArgb(26, 59, 105)}

        Public ReadOnly Property ChartAreas As ChartNamedElementCollection(Of ChartArea)
        Public ReadOnly Property Series As SeriesCollection
        Public ReadOnly Property Legends As ChartNamedElementCollection(Of Legend)

        Public Sub New()
            ChartAreas = New ChartNamedElementCollection(Of ChartArea)(Me)
            Series = New SeriesCollection(Me)
            Legends = New ChartNamedElementCollection(Of Legend)(Me)
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Redraw()
        End Sub

        ''' <summary>Automatic axis ranges are worked out at each paint, so this only redraws.</summary>
        Public Sub ResetAutoValues()
            Redraw()
        End Sub

        Friend Sub Redraw()
            If IsHandleCreated Then Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            ' Chart areas are stacked from top to bottom.
            Dim n = ChartAreas.Count, h = ClientSize.Height / Math.Max(n, 1)
            For a = 0 To n - 1
                DrawArea(e.Graphics, ChartAreas(a), a = 0,
                         New Rectangle(0, CInt(a * h), ClientSize.Width, CInt(h)))
            Next
        End Sub

        Private Sub DrawArea(g As Graphics, area As ChartArea, first As Boolean, bounds As Rectangle)
            ' A series belongs to the area it names, or to the first area if it names none that exists.
            Dim list As New List(Of Series)
            For Each s In Series
                If s.ChartArea = area.Name OrElse (first AndAlso ChartAreas.IndexOf(s.ChartArea) < 0) Then list.Add(s)
            Next
            Dim xMin = Double.PositiveInfinity, xMax = Double.NegativeInfinity
            Dim yMin = Double.PositiveInfinity, yMax = Double.NegativeInfinity
            For Each s In list
                For Each p In s.Points.ToArray()
                    If Not Usable(p) Then Continue For
                    xMin = Math.Min(xMin, p.XValue) : xMax = Math.Max(xMax, p.XValue)
                    yMin = Math.Min(yMin, p.YValues(0)) : yMax = Math.Max(yMax, p.YValues(0))
                Next
            Next
            Dim x0, x1, xIv, y0, y1, yIv As Double
            AxisRange(area.AxisX, xMin, xMax, False, x0, x1, xIv)
            AxisRange(area.AxisY, yMin, yMax, True, y0, y1, yIv)

            ' The plot sits inside fixed margins of 50, 12, 15 and 25 pixels, whatever the label
            ' widths. The library's Chart instead sizes its inner plot around the axis labels by
            ' default, so long Y labels here can run past the left edge of the control.
            Dim plot = Rectangle.FromLTRB(bounds.Left + 50, bounds.Top + 12, bounds.Right - 15, bounds.Bottom - 25)
            If plot.Width < 10 OrElse plot.Height < 10 Then Return
            Dim px = Function(v As Double) CSng(Clamp(plot.Left + (v - x0) / (x1 - x0) * plot.Width))
            Dim py = Function(v As Double) CSng(Clamp(plot.Bottom - (v - y0) / (y1 - y0) * plot.Height))

            ' Grid lines, then labels at each axis interval.
            Using gridPen As New Pen(Color.Black)
                If area.AxisX.MajorGrid.Enabled Then
                    For Each v In Ticks(x0, x1, GridStep(area.AxisX, x0, x1, xIv))
                        g.DrawLine(gridPen, px(v), plot.Top, px(v), plot.Bottom)
                    Next
                End If
                If area.AxisY.MajorGrid.Enabled Then
                    For Each v In Ticks(y0, y1, GridStep(area.AxisY, y0, y1, yIv))
                        g.DrawLine(gridPen, plot.Left, py(v), plot.Right, py(v))
                    Next
                End If
                g.DrawRectangle(gridPen, plot)
            End Using
            Dim centre As New StringFormat With {.Alignment = StringAlignment.Center}
            Dim right As New StringFormat With {.Alignment = StringAlignment.Far, .LineAlignment = StringAlignment.Center}
            For Each v In Ticks(x0, x1, xIv)
                g.DrawString(Label(v, area.AxisX), Font, Brushes.Black, px(v), plot.Bottom + 3, centre)
            Next
            For Each v In Ticks(y0, y1, yIv)
                g.DrawString(Label(v, area.AxisY), Font, Brushes.Black, plot.Left - 3, py(v), right)
            Next

            ' Series, clipped to the plot rectangle.
            Dim oldClip = g.Clip
            g.SetClip(plot)
            For i = 0 To list.Count - 1
                Dim s = list(i)
                Dim col = If(s.Color.IsEmpty, Palette(Series.IndexOf(s) Mod Palette.Length), s.Color)
                Dim pts = s.Points.ToArray().Where(AddressOf Usable).ToArray()
                Dim xy = pts.Select(Function(p) New PointF(px(p.XValue), py(p.YValues(0)))).ToArray()
                ' Only the Line and Point chart types are drawn here, plus markers on any series
                ' that has a MarkerStyle. Column, Area, Pie and the other types show nothing in
                ' this stub beyond those markers and their labels, whereas the library draws each
                ' type.
                If s.ChartType = SeriesChartType.Line AndAlso xy.Length > 1 AndAlso s.BorderWidth > 0 Then
                    Using pen As New Pen(col, s.BorderWidth)
                        g.DrawLines(pen, xy)
                    End Using
                End If
                If s.ChartType = SeriesChartType.Point OrElse s.MarkerStyle <> MarkerStyle.None Then
                    Dim size = Math.Max(s.MarkerSize, 1)
                    Using brush As New SolidBrush(col)
                        For Each p In xy
                            Dim r As New RectangleF(p.X - size / 2.0F, p.Y - size / 2.0F, size, size)
                            ' Square gives a square and every other marker style gives a circle,
                            ' whereas the library draws diamonds, triangles, crosses and stars as
                            ' their own shapes.
                            If s.MarkerStyle = MarkerStyle.Square Then g.FillRectangle(brush, r) Else g.FillEllipse(brush, r)
                        Next
                    End Using
                End If
                For j = 0 To pts.Length - 1
                    If Not String.IsNullOrEmpty(pts(j).Label) Then
                        g.DrawString(pts(j).Label, Font, Brushes.Black, xy(j).X, xy(j).Y - Font.Height, centre)
                    End If
                Next
            Next
            g.Clip = oldClip
            centre.Dispose() : right.Dispose()
        End Sub

        ''' <summary>Takes a set Minimum/Maximum as is; otherwise rounds the data range out to the interval.</summary>
        Private Shared Sub AxisRange(ax As Axis, dMin As Double, dMax As Double, fromZero As Boolean,
                                     ByRef lo As Double, ByRef hi As Double, ByRef iv As Double)
            If dMin > dMax Then dMin = 0 : dMax = 1 ' no data
            If fromZero Then dMin = Math.Min(dMin, 0) : dMax = Math.Max(dMax, 0)
            lo = If(Double.IsNaN(ax.Minimum), dMin, ax.Minimum)
            hi = If(Double.IsNaN(ax.Maximum), dMax, ax.Maximum)
            If Double.IsNaN(ax.Minimum) AndAlso lo >= hi Then lo = hi - 1
            If hi <= lo Then hi = lo + 1
            iv = ax.Interval
            If Not (iv > 0) OrElse (hi - lo) / iv > 50 Then iv = NiceStep((hi - lo) / 5)
            If Double.IsNaN(ax.Minimum) Then lo = Math.Floor(lo / iv) * iv
            If Double.IsNaN(ax.Maximum) Then hi = Math.Ceiling(hi / iv) * iv
            If hi <= lo Then hi = lo + iv
        End Sub

        Private Shared Function NiceStep(raw As Double) As Double
            Dim mag = Math.Pow(10, Math.Floor(Math.Log10(raw)))
            Dim f = raw / mag
            Return If(f <= 1, 1, If(f <= 2, 2, If(f <= 5, 5, 10))) * mag
        End Function

        Private Shared Function GridStep(ax As Axis, lo As Double, hi As Double, axisStep As Double) As Double
            Dim s = ax.MajorGrid.Interval
            Return If(s > 0 AndAlso (hi - lo) / s <= 100, s, axisStep)
        End Function

        Private Shared Function Usable(p As DataPoint) As Boolean
            Dim y = If(p.YValues IsNot Nothing AndAlso p.YValues.Length > 0, p.YValues(0), Double.NaN)
            Return Not (Double.IsNaN(p.XValue) OrElse Double.IsInfinity(p.XValue) OrElse Double.IsNaN(y) OrElse Double.IsInfinity(y))
        End Function

        ''' <summary>Multiples of the step from lo to hi.</summary>
        Private Shared Iterator Function Ticks(lo As Double, hi As Double, stepSize As Double) As IEnumerable(Of Double)
            Dim k = Math.Ceiling(lo / stepSize - 0.000001)
            While k * stepSize <= hi + stepSize * 0.000001
                Yield k * stepSize
                k += 1
            End While
        End Function

        Private Shared Function Label(v As Double, ax As Axis) As String
            Return Math.Round(v, 9).ToString(ax.LabelStyle.Format)
        End Function

        ''' <summary>Keeps coordinates far off the plot within what GDI+ can draw.</summary>
        Private Shared Function Clamp(v As Double) As Double
            Return Math.Max(-100000.0, Math.Min(100000.0, v))
        End Function
    End Class

End Namespace
