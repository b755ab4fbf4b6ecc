' Stand-in for National Instruments Measurement Studio (NationalInstruments.UI.WindowsForms): only the members WaveCall calls.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports NationalInstruments.UI

Namespace Global.NationalInstruments.UI.WindowsForms

    Friend Module Painting
        Friend Sub DrawMarker(g As Graphics, style As PointStyle, color As Color, p As PointF, size As Size)
            Dim w As Single = size.Width / 2.0F, h As Single = size.Height / 2.0F
            Dim pts As PointF()
            Select Case style
                Case PointStyle.SolidTriangleUp : pts = {New PointF(p.X, p.Y - h), New PointF(p.X + w, p.Y + h), New PointF(p.X - w, p.Y + h)}
                Case PointStyle.SolidTriangleDown : pts = {New PointF(p.X - w, p.Y - h), New PointF(p.X + w, p.Y - h), New PointF(p.X, p.Y + h)}
                Case PointStyle.SolidDiamond : pts = {New PointF(p.X, p.Y - h), New PointF(p.X + w, p.Y), New PointF(p.X, p.Y + h), New PointF(p.X - w, p.Y)}
                Case Else : Return
            End Select
            Using b As New SolidBrush(color)
                g.FillPolygon(b, pts)
            End Using
        End Sub

        Friend Function NewPen(color As Color, width As Single, style As LineStyle) As Pen
            Dim pen As New Pen(color, width)
            Select Case style
                Case LineStyle.Dash : pen.DashStyle = DashStyle.Dash
                Case LineStyle.DashDot : pen.DashStyle = DashStyle.DashDot
                Case LineStyle.Dot : pen.DashStyle = DashStyle.Dot
            End Select
            Return pen
        End Function

    End Module

    ''' <summary>What ScatterGraph and Legend share: painting through Draw, update batching, PNG output.</summary>
    Public MustInherit Class DrawnControl
        Inherits Control
        Implements ISupportInitialize
        Protected updating As Integer

        Friend Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
        End Sub

        Friend MustOverride Sub Draw(g As Graphics)

        Public Sub BeginUpdate()
            updating += 1
        End Sub
        Public Sub EndUpdate()
            updating = Math.Max(0, updating - 1)
            Invalidate()
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        ''' <summary>Writes the drawing, at the control's current size, as a PNG file.</summary>
        Public Sub ToFile(path As String, type As ImageType)
            Using bmp As New Bitmap(Width, Height)
                Using g As Graphics = Graphics.FromImage(bmp)
                    Draw(g)
                End Using
                bmp.Save(path, System.Drawing.Imaging.ImageFormat.Png)
            End Using
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Draw(e.Graphics)
        End Sub
    End Class

    ''' <summary>
    ''' A graph drawing its plots as lines and points on the first X and Y axis: a Fixed axis shows its
    ''' Range, any other mode the extent of the data; a Logarithmic axis is scaled by log10.
    ''' </summary>
    Public Class ScatterGraph
        Inherits DrawnControl

        Public Event PlotDataChanged(sender As Object, e As XYPlotDataChangedEventArgs)
        Public Property Border As Border
        Public Property PlotAreaBorder As Border
        Public Property CaptionBackColor As Color = SystemColors.Control
        Public Property PlotAreaColor As Color = Color.Black
        Public Property CaptionPosition As CaptionPosition
        Public Property UseColorGenerator As Boolean
        Public ReadOnly Property Plots As New ItemCollection(Of ScatterPlot)
        Public ReadOnly Property XAxes As New ItemCollection(Of XAxis)
        Public ReadOnly Property YAxes As New ItemCollection(Of YAxis)
        Public ReadOnly Property Cursors As New ItemCollection(Of XYCursor)

        Public Sub New()
            Plots.Added = Sub(p) p.Changed = AddressOf OnDataChanged
            Cursors.Added = Sub(c) c.Changed = Sub() If updating = 0 Then Invalidate()
        End Sub

        Private Sub OnDataChanged()
            If updating = 0 Then Invalidate()
            RaiseEvent PlotDataChanged(Me, New XYPlotDataChangedEventArgs())
        End Sub

        Public Sub ClearData()
            For Each p In Plots : p.ClearData() : Next
        End Sub

        ''' <summary>The shown interval of an axis in scale units (log10 of the values on a log axis).</summary>
        Private Function Span(axis As Axis, isX As Boolean) As Double()
            Dim log As Boolean = axis.ScaleType = ScaleType.Logarithmic
            Dim lo As Double = Double.MaxValue, hi As Double = Double.MinValue
            If axis.Mode <> AxisMode.Fixed Then
                For Each p In Plots
                    For Each v In If(isX, p.Xs, p.Ys)
                        If Double.IsNaN(v) OrElse Double.IsInfinity(v) OrElse (log AndAlso v <= 0) Then Continue For
                        lo = Math.Min(lo, v) : hi = Math.Max(hi, v)
                    Next
                Next
            End If
            If lo > hi Then lo = axis.Range.Min : hi = axis.Range.Max
            If log Then
                If lo <= 0 Then lo = If(hi > 0, hi / 1000, 0.1)
                If hi <= lo Then hi = lo * 10
                Return {Math.Log10(lo), Math.Log10(hi)}
            End If
            If hi <= lo Then lo -= 1 : hi += 1
            Return {lo, hi}
        End Function

        Private Shared Function Scaled(axis As Axis, v As Double) As Double
            If axis.ScaleType <> ScaleType.Logarithmic Then Return v
            Return If(v > 0, Math.Log10(v), Double.NaN)
        End Function

        ''' <summary>Major tick values: powers of ten on a log axis, else Interval or a round step.</summary>
        Private Shared Function Ticks(axis As Axis, span As Double(), pixels As Single, spacing As Single) As List(Of Double)
            Dim result As New List(Of Double)
            If axis.ScaleType = ScaleType.Logarithmic Then
                For k As Integer = CInt(Math.Ceiling(span(0) - 0.000001)) To CInt(Math.Floor(span(1) + 0.000001))
                    result.Add(10 ^ k)
                Next
                Return result
            End If
            Dim stepSize As Double = axis.MajorDivisions.Interval
            If axis.AutoSpacing OrElse stepSize <= 0 Then
                Dim raw As Double = (span(1) - span(0)) / Math.Max(2, pixels / spacing)
                Dim p As Double = 10 ^ Math.Floor(Math.Log10(raw))
                stepSize = If(raw <= p, p, If(raw <= 2 * p, 2 * p, If(raw <= 5 * p, 5 * p, 10 * p)))
            End If
            Dim v As Double = Math.Ceiling(span(0) / stepSize) * stepSize
            While v <= span(1) + stepSize * 0.000001 AndAlso result.Count < 200
                result.Add(v)
                v += stepSize
            End While
            Return result
        End Function

        Private Shared Function Label(axis As Axis, v As Double) As String
            If axis.MajorDivisions.LabelFormat IsNot Nothing Then Return Date.FromOADate(v).ToString(axis.MajorDivisions.LabelFormat.Format)
            Return v.ToString("G6")
        End Function

        Friend Overrides Sub Draw(g As Graphics)
            g.Clear(CaptionBackColor)
            If Border <> Border.None Then g.DrawRectangle(Pens.Gray, 0, 0, Width - 1, Height - 1)
            If XAxes.Count = 0 OrElse YAxes.Count = 0 Then Return
            ' Every plot is scaled against XAxes(0) and YAxes(0) only, and a plot's own XAxis and
            ' YAxis properties are never read here; Measurement Studio instead draws each plot
            ' against the axes assigned to it.
            Dim xa As XAxis = XAxes(0), ya As YAxis = YAxes(0)
            Dim xs As Double() = Span(xa, True), ys As Double() = Span(ya, False)
            ' Room between X labels: the width of the label at the left end (a date label is wide).
            Dim xSpacing As Single = Math.Max(80, g.MeasureString(Label(xa, xs(0)), xa.MajorDivisions.LabelFont).Width + 20)
            Dim yTicks = Ticks(ya, ys, Height, 50), xTicks = Ticks(xa, xs, Width, xSpacing)
            Dim yLabels = yTicks.Concat(ya.CustomDivisions.Select(Function(d) d.Value))
            Dim labelWidth As Single = 0
            For Each v In yLabels
                labelWidth = Math.Max(labelWidth, g.MeasureString(Label(ya, v), ya.MajorDivisions.LabelFont).Width)
            Next
            Dim left As Single = Math.Max(ya.MinimumWidth, labelWidth + ya.CaptionFont.Height + 10)
            Dim bottom As Single = If(xa.Visible, xa.MajorDivisions.LabelFont.Height + xa.CaptionFont.Height + 10, 5)
            Dim area As New RectangleF(left, 8, Width - left - 20, Height - 8 - bottom)
            If area.Width < 2 OrElse area.Height < 2 Then Return
            Using b As New SolidBrush(PlotAreaColor)
                g.FillRectangle(b, area)
            End Using
            Dim px = Function(v As Double) CSng(Math.Max(-100000.0, Math.Min(100000.0, area.Left + (Scaled(xa, v) - xs(0)) / (xs(1) - xs(0)) * area.Width)))
            Dim py = Function(v As Double) CSng(Math.Max(-100000.0, Math.Min(100000.0, area.Bottom - (Scaled(ya, v) - ys(0)) / (ys(1) - ys(0)) * area.Height)))

            ' Divisions: grid lines, ticks and labels (custom divisions always labelled).
            Dim xDivs = xTicks.Select(Function(v) Tuple.Create(v, xa.MajorDivisions.GridVisible, xa.MajorDivisions.GridColor, xa.MajorDivisions.GridLineStyle, Color.Black, xa.MajorDivisions.LabelVisible)).Concat(
                        xa.CustomDivisions.Select(Function(d) Tuple.Create(d.Value, d.GridVisible, d.GridColor, d.GridLineStyle, d.TickColor, True)))
            For Each d In xDivs
                Dim x As Single = px(d.Item1)
                If Single.IsNaN(x) OrElse x < area.Left - 1 OrElse x > area.Right + 1 Then Continue For
                If d.Item2 Then g.DrawLine(NewPen(d.Item3, 1, d.Item4), x, area.Top, x, area.Bottom)
                If Not xa.Visible Then Continue For
                g.DrawLine(New Pen(d.Item5), x, area.Bottom, x, area.Bottom + 4)
                If Not d.Item6 Then Continue For
                Dim text As String = Label(xa, d.Item1)
                Dim w As Single = g.MeasureString(text, xa.MajorDivisions.LabelFont).Width
                g.DrawString(text, xa.MajorDivisions.LabelFont, Brushes.Black, x - w / 2, area.Bottom + 5)
            Next
            Dim yDivs = yTicks.Select(Function(v) Tuple.Create(v, ya.MajorDivisions.GridVisible, ya.MajorDivisions.GridColor, ya.MajorDivisions.GridLineStyle, Color.Black, ya.MajorDivisions.LabelVisible)).Concat(
                        ya.CustomDivisions.Select(Function(d) Tuple.Create(d.Value, d.GridVisible, d.GridColor, d.GridLineStyle, d.TickColor, True)))
            For Each d In yDivs
                Dim y As Single = py(d.Item1)
                If Single.IsNaN(y) OrElse y < area.Top - 1 OrElse y > area.Bottom + 1 Then Continue For
                If d.Item2 Then g.DrawLine(NewPen(d.Item3, 1, d.Item4), area.Left, y, area.Right, y)
                g.DrawLine(New Pen(d.Item5), area.Left - 4, y, area.Left, y)
                If Not d.Item6 Then Continue For
                Dim text As String = Label(ya, d.Item1)
                Dim size As SizeF = g.MeasureString(text, ya.MajorDivisions.LabelFont)
                g.DrawString(text, ya.MajorDivisions.LabelFont, Brushes.Black, area.Left - 5 - size.Width, y - size.Height / 2)
            Next
            If ya.OriginLineVisible AndAlso ya.ScaleType = ScaleType.Linear AndAlso ys(0) < 0 AndAlso ys(1) > 0 Then
                g.DrawLine(NewPen(Color.Gray, 1, ya.OriginLineStyle), area.Left, py(0), area.Right, py(0))
            End If
            If PlotAreaBorder <> Border.None Then g.DrawRectangle(Pens.Gray, area.Left, area.Top, area.Width, area.Height)

            ' Captions: X below the labels, Y turned upright at the left edge.
            If xa.Visible Then
                Dim w As Single = g.MeasureString(xa.Caption, xa.CaptionFont).Width
                g.DrawString(xa.Caption, xa.CaptionFont, Brushes.Black, area.Left + (area.Width - w) / 2, Height - xa.CaptionFont.Height - 3)
            End If
            Dim state = g.Save()
            g.TranslateTransform(3, area.Top + area.Height / 2 + g.MeasureString(ya.Caption, ya.CaptionFont).Width / 2)
            g.RotateTransform(-90)
            Using b As New SolidBrush(ya.CaptionForeColor)
                g.DrawString(ya.Caption, ya.CaptionFont, b, 0, 0)
            End Using
            g.Restore(state)

            ' Plots, then cursors, clipped to the plot area.
            g.SetClip(area)
            ' Each plot's points are joined by straight segments. LineStep, FillMode,
            ' FillToBaseStyle and FillToBaseColor are not read, so no steps or fills are drawn,
            ' unlike Measurement Studio, which draws the plot according to those properties.
            For Each p In Plots
                Dim pts As New List(Of PointF)
                For i As Integer = 0 To p.Xs.Count - 1
                    pts.Add(New PointF(px(p.Xs(i)), py(p.Ys(i))))
                Next
                If p.LineStyle <> LineStyle.None Then
                    Using pen As Pen = NewPen(p.LineColor, p.LineWidth, p.LineStyle)
                        Dim run As New List(Of PointF)
                        For Each pt In pts.Concat({New PointF(Single.NaN, Single.NaN)})
                            If Single.IsNaN(pt.X) OrElse Single.IsNaN(pt.Y) Then
                                If run.Count > 1 Then g.DrawLines(pen, run.ToArray())
                                run.Clear()
                            Else
                                run.Add(pt)
                            End If
                        Next
                    End Using
                End If
                If p.LineToBaseWidth > 0 Then
                    Dim baseY As Single = If(ya.ScaleType = ScaleType.Logarithmic, area.Bottom, Math.Min(area.Bottom, Math.Max(area.Top, py(0))))
                    Using pen As New Pen(p.LineToBaseColor, p.LineToBaseWidth)
                        For Each pt In pts.Where(Function(q) Not Single.IsNaN(q.X) AndAlso Not Single.IsNaN(q.Y))
                            g.DrawLine(pen, pt.X, pt.Y, pt.X, baseY)
                        Next
                    End Using
                End If
                For Each pt In pts
                    DrawMarker(g, p.PointStyle, p.PointColor, pt, p.PointSize)
                Next
            Next
            ' A cursor is drawn only as a 9 by 9 marker at its position, in its plot's line
            ' colour. Its crosshair modes are not read, so no crosshair lines appear whatever they
            ' are set to, whereas Measurement Studio draws crosshair lines as those modes direct.
            For Each c In Cursors.Where(Function(k) k.Visible)
                DrawMarker(g, c.PointStyle, If(c.Plot Is Nothing, Color.Yellow, c.Plot.LineColor), New PointF(px(c.XPosition), py(c.YPosition)), New Size(9, 9))
            Next
            g.ResetClip()
        End Sub
    End Class

    ''' <summary>A key of plots: each item shows its source plot's line and point in their colours, then its text.</summary>
    Public Class Legend
        Inherits DrawnControl

        Public Event ItemsChanged(sender As Object, e As CollectionChangeEventArgs)
        Public Property ItemLayoutMode As LegendItemLayoutMode
        Public ReadOnly Property Items As New ItemCollection(Of LegendItem)

        Public Sub New()
            Items.Added = Sub(item)
                              If updating = 0 Then Invalidate()
                              RaiseEvent ItemsChanged(Me, New CollectionChangeEventArgs(CollectionChangeAction.Add, item))
                          End Sub
        End Sub


        ''' <summary>Items flow left to right and wrap to a new row when the width is used up.</summary>
        Friend Overrides Sub Draw(g As Graphics)
            g.Clear(BackColor)
            Dim x As Single = 4, y As Single = 4, rowHeight As Single = Font.Height + 6
            For Each item In Items
                Dim w As Single = 34 + g.MeasureString(item.Text, Font).Width
                If x > 4 AndAlso x + w > Width Then x = 4 : y += rowHeight
                Dim mid As Single = y + rowHeight / 2
                If item.Source IsNot Nothing Then
                    If item.Source.LineStyle <> LineStyle.None Then
                        Using pen As Pen = NewPen(item.Source.LineColor, item.Source.LineWidth, item.Source.LineStyle)
                            g.DrawLine(pen, x, mid, x + 24, mid)
                        End Using
                    End If
                    DrawMarker(g, item.Source.PointStyle, item.Source.PointColor, New PointF(x + 12, mid), item.Source.PointSize)
                End If
                Using b As New SolidBrush(ForeColor)
                    g.DrawString(item.Text, Font, b, x + 28, mid - Font.Height / 2)
                End Using
                x += w + 8
            Next
        End Sub
    End Class

End Namespace
