' Stand-in for System.Windows.Forms.DataVisualization.Charting.Chart, whose Mono build throws
' NotImplementedException. Used by every form's charts. A plain chart renderer: data binding,
' a layout that fixes the axis limits (auto limits are nice numbers around the data, starting
' from zero on linear axes) and the plot rectangle, and an OnPaint that draws the plot area,
' strip lines, grids, line and point series (linear or log axes), axes with labels and titles,
' legends and text annotations, raising PrePaint and PostPaint on the way.
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing.Drawing2D
Imports System.Text.RegularExpressions

Namespace System.Windows.Forms.DataVisualization.Charting

    ''' <summary>
    ''' Binds data into series, lays the chart out, and then paints it. OnPaint runs any pending
    ''' DataBind, then LayoutChart, then the Draw methods. LayoutChart sizes docked legends, splits
    ''' the height that is left among auto-positioned chart areas, and fits each axis's limits and
    ''' plot rectangle. It stores Bounds, Outer, Plot and the View limits on legends, areas and
    ''' axes. Drawing reads only those stored values, so layout has to run first on every paint.
    ''' </summary>
    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Private Const TickLength As Single = 5
        Private Shared ReadOnly LegendFont As New Font("Microsoft Sans Serif", 8)
        ''' <summary>
        ''' The colours given to series without a colour come from this fixed list. They are not the
        ''' library's default BrightPastel palette.
        ''' </summary>
        Private Shared ReadOnly Palette As Color() = {Color.RoyalBlue, Color.OrangeRed, Color.ForestGreen,
            Color.DarkOrange, Color.MediumPurple, Color.Teal, Color.Crimson, Color.SaddleBrown}

        Private _dataSource As Object
        Private _bindPending As Boolean

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.UserPaint Or ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
            BackColor = Color.White
            Series.Owner = Me
            ChartAreas.Owner = Me
        End Sub

        Public ReadOnly Property ChartAreas As New ChartAreaCollection()
        Public ReadOnly Property Series As New SeriesCollection()
        Public ReadOnly Property Legends As New LegendCollection()
        ''' <summary>
        ''' Nothing in this stub draws Titles, although the library's Chart renders its titles.
        ''' </summary>
        Public ReadOnly Property Titles As New TitleCollection()
        Public ReadOnly Property Annotations As New AnnotationCollection()
        Public Property BorderlineColor As Color

        ''' <summary>A DataTable, DataView or list. A new source is bound before the next paint
        ''' unless DataBind is called first.</summary>
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                _bindPending = value IsNot Nothing
            End Set
        End Property

        Public Event PrePaint As EventHandler(Of ChartPaintEventArgs)
        Public Event PostPaint As EventHandler(Of ChartPaintEventArgs)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>Refills every series that has YValueMembers from DataSource (emptied when it is
        ''' Nothing): X from XValueMember, or 1, 2, 3... without one; Y from the first member.</summary>
        Public Sub DataBind()
            _bindPending = False
            Dim rows As IEnumerable = If(TypeOf _dataSource Is DataTable, DirectCast(_dataSource, DataTable).DefaultView, TryCast(_dataSource, IEnumerable))
            For Each s As Series In Series
                If String.IsNullOrEmpty(s.YValueMembers) Then Continue For
                s.Points.Clear()
                If rows Is Nothing Then Continue For
                ' Only the first comma-separated member is used. The library's Chart binds one Y
                ' value per listed member.
                Dim yMember As String = s.YValueMembers.Split(","c)(0).Trim()
                Dim index As Integer = 0
                For Each row As Object In rows
                    index += 1
                    Dim x As Object = If(String.IsNullOrEmpty(s.XValueMember), index, FieldOf(row, s.XValueMember))
                    s.Points.AddXY(x, FieldOf(row, yMember))
                Next
            Next
            Invalidate()
        End Sub

        Private Shared Function FieldOf(row As Object, member As String) As Object
            Dim view As DataRowView = TryCast(row, DataRowView)
            If view IsNot Nothing Then Return view(member)
            Dim prop As PropertyDescriptor = TypeDescriptor.GetProperties(row)(member)
            If prop Is Nothing Then Throw New ArgumentException("The data source has no member '" & member & "'.")
            Return prop.GetValue(row)
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If _bindPending Then DataBind()
            Dim g As Graphics = e.Graphics
            If ClientSize.Width < 2 OrElse ClientSize.Height < 2 Then Return
            LayoutChart(g)
            Dim args As New ChartPaintEventArgs(New ChartGraphics(g))
            RaiseEvent PrePaint(Me, args)
            For Each area As ChartArea In ChartAreas
                DrawArea(g, area)
            Next
            For Each lg As Legend In Legends
                DrawLegend(g, lg)
            Next
            RaiseEvent PostPaint(Me, args)
            For Each a As Annotation In Annotations
                ' Only TextAnnotation is drawn; any other annotation type becomes Nothing and is
                ' skipped. The library's Chart draws its line, shape and other annotation types
                ' too.
                DrawAnnotation(g, TryCast(a, TextAnnotation))
            Next
        End Sub

#Region "Layout"

        Private Function AreaOf(s As Series) As ChartArea
            If s.ChartArea = "" Then Return If(ChartAreas.Count > 0, ChartAreas(0), Nothing)
            Return ChartAreas.FindByName(s.ChartArea)
        End Function

        Private Function LegendItems(lg As Legend) As List(Of Series)
            Return Series.Where(Function(s) s.IsVisibleInLegend AndAlso
                (s.Legend = lg.Name OrElse (s.Legend = "" AndAlso lg Is Legends(0)))).ToList()
        End Function

        Private Function SeriesColor(s As Series) As Color
            Return If(s.Color.IsEmpty, Palette(Series.IndexOf(s) Mod Palette.Length), s.Color)
        End Function

        Private Shared Function LegendText(s As Series) As String
            Return If(s.LegendText = "", s.Name, s.LegendText)
        End Function

        Private Sub LayoutChart(g As Graphics)
            Dim whole As New RectangleF(0, 0, ClientSize.Width, ClientSize.Height)
            Dim free As RectangleF = whole

            ' Docked legends take their room from the edges first.
            For Each lg As Legend In Legends
                lg.Bounds = RectangleF.Empty
                Dim items As List(Of Series) = LegendItems(lg)
                If Not lg.Enabled OrElse items.Count = 0 Then Continue For
                Dim itemHeight As Single = LegendFont.Height + 4
                Dim widths As List(Of Single) = items.Select(Function(s) 30 + g.MeasureString(LegendText(s), LegendFont).Width).ToList()
                ' Only Right gets a side strip here, and Left and Bottom are laid out like Top.
                ' The library's Chart places Left and Bottom legends at those edges.
                If lg.Docking = Docking.Right Then
                    Dim w As Single = Math.Min(widths.Max() + 8, free.Width / 2)
                    Dim h As Single = Math.Min(items.Count * itemHeight + 8, free.Height)
                    lg.Bounds = New RectangleF(free.Right - w, free.Top + (free.Height - h) * AlignFactor(lg.Alignment), w, h)
                    free.Width -= w
                Else
                    Dim lines As Integer = 1, lineWidth As Single = 0
                    For Each w As Single In widths
                        If lineWidth > 0 AndAlso lineWidth + w > free.Width - 8 Then lines += 1 : lineWidth = 0
                        lineWidth += w
                    Next
                    Dim width As Single = Math.Min(If(lines = 1, lineWidth, free.Width - 8) + 8, free.Width)
                    Dim h As Single = Math.Min(lines * itemHeight + 8, free.Height / 2)
                    lg.Bounds = New RectangleF(free.Left + (free.Width - width) * AlignFactor(lg.Alignment), free.Top, width, h)
                    free.Y += h : free.Height -= h
                End If
                lg.Position.SetLaidOut(lg.Bounds, whole)
            Next

            Dim autoAreas As List(Of ChartArea) = ChartAreas.Where(Function(a) a.Position.Auto).ToList()
            For Each area As ChartArea In ChartAreas
                If area.Position.Auto Then
                    Dim slice As Single = free.Height / autoAreas.Count
                    area.Outer = RectangleF.Inflate(New RectangleF(free.X, free.Y + slice * autoAreas.IndexOf(area), free.Width, slice), -3, -3)
                    area.Position.SetLaidOut(area.Outer, whole)
                Else
                    area.Outer = area.Position.ToPixels(whole)
                End If
                LayoutArea(g, area)
            Next
        End Sub

        Private Shared Function AlignFactor(a As StringAlignment) As Single
            Return If(a = StringAlignment.Center, 0.5F, If(a = StringAlignment.Far, 1.0F, 0.0F))
        End Function

        Private Sub LayoutArea(g As Graphics, area As ChartArea)
            Dim areaSeries As List(Of Series) = Series.Where(Function(s) AreaOf(s) Is area).ToList()
            area.AxisX.Shown = True
            area.AxisY.Shown = True
            ' The secondary X axis is never shown here. The library's Chart shows AxisX2 when it
            ' is enabled or a series uses it.
            area.AxisX2.Shown = False
            ' The secondary Y axis shows only when a series uses it, and its Enabled setting is
            ' ignored here, unlike in the library's Chart.
            area.AxisY2.Shown = areaSeries.Any(Function(s) s.YAxisType = AxisType.Secondary)
            FitRange(area.AxisX, areaSeries, Function(p) p.XValue)
            FitRange(area.AxisY, areaSeries.Where(Function(s) s.YAxisType = AxisType.Primary), Function(p) p.YValues(0))
            FitRange(area.AxisY2, areaSeries.Where(Function(s) s.YAxisType = AxisType.Secondary), Function(p) p.YValues(0))

            Dim outer As RectangleF = area.Outer
            Dim plot As RectangleF
            If area.InnerPlotPosition.Auto Then
                Dim xLabelHeight As Single = If(area.AxisX.LabelStyle.Enabled, area.AxisX.LabelStyle.Font.Height, 0)
                Dim left As Single = AxisMargin(g, area.AxisY, outer.Height)
                Dim right As Single = If(area.AxisY2.Shown, AxisMargin(g, area.AxisY2, outer.Height), 12)
                Dim bottom As Single = xLabelHeight + TickLength + TitleHeight(area.AxisX) + 6
                Dim top As Single = Math.Max(8, area.AxisY.LabelStyle.Font.Height / 2 + 4)
                plot = New RectangleF(outer.X + left, outer.Y + top, Math.Max(1, outer.Width - left - right), Math.Max(1, outer.Height - top - bottom))
                area.InnerPlotPosition.SetLaidOut(plot, outer)
            Else
                plot = area.InnerPlotPosition.ToPixels(outer)
            End If
            area.Plot = plot
            For Each axis As Axis In {area.AxisX, area.AxisY, area.AxisX2, area.AxisY2}
                axis.Plot = plot
                axis.ViewInterval = MajorInterval(axis, If(axis.IsHorizontal, plot.Width / 70, plot.Height / 30))
            Next
        End Sub

        Private Shared Function TitleHeight(axis As Axis) As Single
            Return If(String.IsNullOrEmpty(axis.Title), 0, axis.TitleFont.Height + 2)
        End Function

        ''' <summary>Width beside the plot for a vertical axis: widest label, tick and title.</summary>
        Private Shared Function AxisMargin(g As Graphics, axis As Axis, length As Single) As Single
            Dim labels As Single = 0
            If axis.LabelStyle.Enabled Then
                Dim interval As Double = MajorInterval(axis, length / 30)
                For Each v As Double In Ticks(axis, interval, axis.IntervalOffset, Not axis.Interval > 0)
                    labels = Math.Max(labels, g.MeasureString(FormatValue(v, axis.LabelStyle.Format), axis.LabelStyle.Font).Width)
                Next
            End If
            Return labels + TickLength + TitleHeight(axis) + 6
        End Function

        ''' <summary>Sets the drawn limits of an axis from its set limits and the data, and the
        ''' limits its Minimum/Maximum read while left at auto (NaN without data).</summary>
        Private Shared Sub FitRange(axis As Axis, seriesList As IEnumerable(Of Series), value As Func(Of DataPoint, Double))
            Dim lo As Double = Double.PositiveInfinity, hi As Double = Double.NegativeInfinity
            For Each s As Series In seriesList
                For Each p As DataPoint In s.Points
                    If p.IsEmpty OrElse p.YValues.Length = 0 Then Continue For
                    Dim v As Double = value(p)
                    If Double.IsNaN(v) OrElse Double.IsInfinity(v) OrElse Double.IsNaN(p.YValues(0)) OrElse Double.IsNaN(p.XValue) Then Continue For
                    If axis.IsLogarithmic AndAlso v <= 0 Then Continue For
                    lo = Math.Min(lo, v) : hi = Math.Max(hi, v)
                Next
            Next
            Dim hasData As Boolean = lo <= hi
            Dim setMin As Double = axis.MinimumSet, setMax As Double = axis.MaximumSet
            Dim min, max As Double
            If axis.IsLogarithmic Then
                If Not hasData Then lo = 1 : hi = 10
                min = If(Double.IsNaN(setMin) OrElse setMin <= 0, Math.Pow(10, Math.Floor(Math.Log10(lo))), setMin)
                max = If(Double.IsNaN(setMax), Math.Pow(10, Math.Ceiling(Math.Log10(hi))), setMax)
                If max <= min Then max = min * 10
            Else
                If Not hasData Then lo = 0 : hi = 1
                lo = Math.Min(lo, 0) : hi = Math.Max(hi, 0)
                If Not Double.IsNaN(setMin) Then lo = setMin
                If Not Double.IsNaN(setMax) Then hi = setMax
                If hi <= lo Then hi = lo + 1
                Dim stepSize As Double = NiceStep((hi - lo) / 5)
                min = If(Double.IsNaN(setMin), Math.Floor(lo / stepSize) * stepSize, setMin)
                max = If(Double.IsNaN(setMax), Math.Ceiling(hi / stepSize) * stepSize, setMax)
                If max <= min Then max = min + stepSize
            End If
            axis.ViewMinimum = min : axis.ViewMaximum = max
            axis.AutoMinimum = If(hasData, min, Double.NaN)
            axis.AutoMaximum = If(hasData, max, Double.NaN)
        End Sub

        ''' <summary>1, 2 or 5 times a power of ten, at least raw.</summary>
        Private Shared Function NiceStep(raw As Double) As Double
            If Not raw > 0 OrElse Double.IsInfinity(raw) Then Return 1
            Dim magnitude As Double = Math.Pow(10, Math.Floor(Math.Log10(raw)))
            Dim f As Double = raw / magnitude
            Return If(f <= 1, 1, If(f <= 2, 2, If(f <= 5, 5, 10))) * magnitude
        End Function

        ''' <summary>The set interval, or one giving about maxCount labels (in decades on a log axis).</summary>
        Private Shared Function MajorInterval(axis As Axis, maxCount As Double) As Double
            If axis.Interval > 0 Then Return axis.Interval
            maxCount = Math.Max(1, Math.Floor(maxCount))
            If axis.IsLogarithmic Then
                Return Math.Max(1, Math.Ceiling((Math.Log10(axis.ViewMaximum) - Math.Log10(axis.ViewMinimum)) / maxCount))
            End If
            Return NiceStep((axis.ViewMaximum - axis.ViewMinimum) / maxCount)
        End Function

        ''' <summary>Values from the axis minimum plus offset (or from the first multiple of the
        ''' interval when aligned) every interval up to the maximum; log axes step in decades.</summary>
        Private Shared Function Ticks(axis As Axis, interval As Double, offset As Double, aligned As Boolean) As List(Of Double)
            Dim result As New List(Of Double)
            Dim lo As Double = axis.ViewMinimum, hi As Double = axis.ViewMaximum
            If axis.IsLogarithmic Then lo = Math.Log10(lo) : hi = Math.Log10(hi)
            If Not interval > 0 OrElse (hi - lo) / interval > 1000 Then Return result
            Dim start As Double = If(aligned, Math.Ceiling(lo / interval - 0.000000001) * interval,
                                     lo + If(Double.IsNaN(offset), 0, offset))
            Dim k As Integer = 0
            Do
                Dim t As Double = start + k * interval
                If t > hi + interval * 0.000000001 Then Exit Do
                If Math.Abs(t) < interval * 0.000000001 Then t = 0
                If t >= lo - interval * 0.000000001 Then result.Add(If(axis.IsLogarithmic, Math.Pow(10, t), t))
                k += 1
            Loop
            Return result
        End Function

        Private Shared Function FormatValue(v As Double, format As String) As String
            Return v.ToString(If(String.IsNullOrEmpty(format), "G", format))
        End Function

#End Region

#Region "Drawing"

        Private Sub DrawArea(g As Graphics, area As ChartArea)
            Dim plot As RectangleF = area.Plot
            If plot.Width < 2 OrElse plot.Height < 2 Then Return
            If Not area.BackColor.IsEmpty Then
                Using b As New SolidBrush(area.BackColor)
                    g.FillRectangle(b, plot)
                End Using
            End If

            Dim axes As Axis() = {area.AxisX, area.AxisY, area.AxisY2}
            Dim state As GraphicsState = g.Save()
            g.SetClip(plot)
            For Each axis As Axis In axes
                If axis.Shown Then DrawStripLines(g, axis)
            Next
            For Each axis As Axis In axes
                If axis.Shown AndAlso axis.MinorGrid.Enabled Then DrawGrid(g, axis, axis.MinorGrid, True)
            Next
            For Each axis As Axis In axes
                If axis.Shown AndAlso axis.MajorGrid.Enabled Then DrawGrid(g, axis, axis.MajorGrid, False)
            Next
            For Each s As Series In Series
                If AreaOf(s) Is area Then DrawSeries(g, s, area.AxisX, If(s.YAxisType = AxisType.Secondary, area.AxisY2, area.AxisY))
            Next
            g.Restore(state)

            For Each axis As Axis In axes
                If axis.Shown Then DrawAxis(g, axis, axis Is area.AxisY2)
            Next
            If area.BorderDashStyle <> ChartDashStyle.NotSet Then
                Using pen As New Pen(area.BorderColor)
                    ' Only Dash changes the pen; Dot, DashDot and the other dash styles draw solid
                    ' here.
                    If area.BorderDashStyle = ChartDashStyle.Dash Then pen.DashStyle = DashStyle.Dash
                    g.DrawRectangle(pen, plot.X, plot.Y, plot.Width, plot.Height)
                End Using
            End If
        End Sub

        Private Shared Sub DrawStripLines(g As Graphics, axis As Axis)
            For Each sl As StripLine In axis.StripLines
                If sl.BackColor.IsEmpty OrElse Not sl.StripWidth > 0 Then Continue For
                Dim a As Single = Clamp(axis.ValueToPixelPosition(sl.IntervalOffset))
                Dim b As Single = Clamp(axis.ValueToPixelPosition(sl.IntervalOffset + sl.StripWidth))
                Dim p As RectangleF = axis.Plot
                Dim r As RectangleF = If(axis.IsHorizontal, New RectangleF(Math.Min(a, b), p.Y, Math.Abs(b - a), p.Height),
                                         New RectangleF(p.X, Math.Min(a, b), p.Width, Math.Abs(b - a)))
                Using brush As New SolidBrush(sl.BackColor)
                    g.FillRectangle(brush, r)
                End Using
            Next
        End Sub

        ''' <summary>A minor grid on a log axis marks 2 to 9 times each power of ten; otherwise lines
        ''' follow the grid's interval and offset, or the axis'.</summary>
        Private Shared Sub DrawGrid(g As Graphics, axis As Axis, grid As Grid, minor As Boolean)
            Dim values As New List(Of Double)
            If minor AndAlso axis.IsLogarithmic Then
                For e As Integer = CInt(Math.Floor(Math.Log10(axis.ViewMinimum))) To CInt(Math.Ceiling(Math.Log10(axis.ViewMaximum)))
                    For k As Integer = 2 To 9
                        Dim v As Double = k * Math.Pow(10, e)
                        If v > axis.ViewMinimum AndAlso v < axis.ViewMaximum Then values.Add(v)
                    Next
                Next
            Else
                Dim interval As Double = If(grid.Interval > 0, grid.Interval, If(minor, axis.ViewInterval / 5, axis.ViewInterval))
                Dim offset As Double = If(Double.IsNaN(grid.IntervalOffset), axis.IntervalOffset, grid.IntervalOffset)
                values = Ticks(axis, interval, offset, Not grid.Interval > 0 AndAlso Not axis.Interval > 0)
            End If
            Using pen As New Pen(grid.LineColor)
                For Each v As Double In values
                    Dim pos As Single = Clamp(axis.ValueToPixelPosition(v))
                    If axis.IsHorizontal Then
                        g.DrawLine(pen, pos, axis.Plot.Top, pos, axis.Plot.Bottom)
                    Else
                        g.DrawLine(pen, axis.Plot.Left, pos, axis.Plot.Right, pos)
                    End If
                Next
            End Using
        End Sub

        Private Sub DrawSeries(g As Graphics, s As Series, xAxis As Axis, yAxis As Axis)
            Dim color As Color = SeriesColor(s)
            ' Every chart type other than Point is drawn as a line in this stub. The library's
            ' Chart draws columns, bars, areas, pies and so on in their own shapes.
            Dim drawLine As Boolean = s.ChartType <> SeriesChartType.Point
            ' Circle is the only marker style drawn here. The library's Chart also draws square,
            ' diamond, triangle, cross and star markers.
            Dim marker As Boolean = s.MarkerStyle = MarkerStyle.Circle OrElse s.ChartType = SeriesChartType.Point
            Dim segment As New List(Of PointF)
            Dim shown As New List(Of KeyValuePair(Of PointF, DataPoint))
            Using pen As New Pen(color, Math.Max(1, s.BorderWidth))
                If s.BorderDashStyle = ChartDashStyle.Dash Then pen.DashStyle = DashStyle.Dash
                For Each p As DataPoint In s.Points
                    Dim y As Double = If(p.YValues.Length > 0, p.YValues(0), Double.NaN)
                    Dim pxX As Double = xAxis.ValueToPixelPosition(p.XValue)
                    Dim pxY As Double = yAxis.ValueToPixelPosition(y)
                    If p.IsEmpty OrElse Double.IsNaN(pxX) OrElse Double.IsNaN(pxY) OrElse Double.IsInfinity(pxX) OrElse Double.IsInfinity(pxY) Then
                        If drawLine AndAlso segment.Count > 1 Then g.DrawLines(pen, segment.ToArray())
                        segment.Clear()
                        Continue For
                    End If
                    Dim pt As New PointF(Clamp(pxX), Clamp(pxY))
                    segment.Add(pt)
                    If marker OrElse s.IsValueShownAsLabel Then shown.Add(New KeyValuePair(Of PointF, DataPoint)(pt, p))
                Next
                If drawLine AndAlso segment.Count > 1 Then g.DrawLines(pen, segment.ToArray())
            End Using

            If marker Then
                Dim size As Single = Math.Max(1, s.MarkerSize)
                Using fill As New SolidBrush(If(s.MarkerColor.IsEmpty, color, s.MarkerColor))
                    For Each item In shown
                        Dim r As New RectangleF(item.Key.X - size / 2, item.Key.Y - size / 2, size, size)
                        g.FillEllipse(fill, r)
                        If Not s.MarkerBorderColor.IsEmpty AndAlso s.MarkerBorderWidth > 0 Then
                            Using border As New Pen(s.MarkerBorderColor, s.MarkerBorderWidth)
                                g.DrawEllipse(border, r)
                            End Using
                        End If
                    Next
                End Using
            End If

            If s.IsValueShownAsLabel Then
                Dim font As Font = If(s.Font, LegendFont)
                Using brush As New SolidBrush(s.LabelForeColor)
                    For Each item In shown
                        Dim text As String = PointLabel(s.Label, item.Value)
                        Dim size As SizeF = g.MeasureString(text, font)
                        g.DrawString(text, font, brush, item.Key.X - size.Width / 2, item.Key.Y - size.Height - s.MarkerSize / 2.0F)
                    Next
                End Using
            End If
        End Sub

        Private Shared Function PointLabel(label As String, p As DataPoint) As String
            If String.IsNullOrEmpty(label) Then Return FormatValue(p.YValues(0), "")
            ' Only #VALX and #VALY, with an optional {format}, are replaced. The library's Chart
            ' also expands keywords such as #SERIESNAME and #PERCENT.
            Return Regex.Replace(label, "#VAL([XY])(\{([^}]*)\})?",
                Function(m) FormatValue(If(m.Groups(1).Value = "X", p.XValue, p.YValues(0)), m.Groups(3).Value))
        End Function

        ''' <summary>Keeps far-off points drawable; GDI+ fails on huge coordinates.</summary>
        Private Shared Function Clamp(v As Double) As Single
            Return CSng(Math.Max(-100000, Math.Min(100000, v)))
        End Function

        ''' <summary>Axis line, tick marks, labels and title on the plot's bottom (X), left (Y) or
        ''' right (Y2) edge.</summary>
        Private Shared Sub DrawAxis(g As Graphics, axis As Axis, rightSide As Boolean)
            Dim plot As RectangleF = axis.Plot
            Dim tickValues As List(Of Double) = Ticks(axis, axis.ViewInterval, axis.IntervalOffset, Not axis.Interval > 0)
            Dim tick As Single = If(axis.MajorTickMark.Enabled, TickLength, 0)
            Dim labelFont As Font = axis.LabelStyle.Font
            Dim edge As Single = If(axis.IsHorizontal, plot.Bottom, If(rightSide, plot.Right, plot.Left))
            Dim outward As Single = If(axis.IsHorizontal OrElse rightSide, 1, -1)
            Dim labelExtent As Single = 0
            ' The axis line and ticks are always black here. The library's Chart takes their
            ' colour from the axis's LineColor.
            Using pen As New Pen(Color.Black), labelBrush As New SolidBrush(axis.LabelStyle.ForeColor)
                If axis.IsHorizontal Then
                    g.DrawLine(pen, plot.Left, edge, plot.Right, edge)
                Else
                    g.DrawLine(pen, edge, plot.Top, edge, plot.Bottom)
                End If
                Dim lastRect As RectangleF = RectangleF.Empty
                For Each v As Double In tickValues
                    Dim pos As Single = Clamp(axis.ValueToPixelPosition(v))
                    If tick > 0 Then
                        If axis.IsHorizontal Then g.DrawLine(pen, pos, edge, pos, edge + tick) Else g.DrawLine(pen, edge, pos, edge + outward * tick, pos)
                    End If
                    If Not axis.LabelStyle.Enabled Then Continue For
                    Dim text As String = FormatValue(v, axis.LabelStyle.Format)
                    Dim size As SizeF = g.MeasureString(text, labelFont)
                    Dim rect As RectangleF
                    If axis.IsHorizontal Then
                        rect = New RectangleF(pos - size.Width / 2, edge + tick + 1, size.Width, size.Height)
                    Else
                        rect = New RectangleF(If(rightSide, edge + tick + 1, edge - tick - 1 - size.Width), pos - size.Height / 2, size.Width, size.Height)
                    End If
                    ' A label that would overlap the previous one is left out.
                    If Not lastRect.IsEmpty AndAlso RectangleF.Inflate(rect, 2, 0).IntersectsWith(lastRect) Then Continue For
                    lastRect = rect
                    g.DrawString(text, labelFont, labelBrush, rect.X, rect.Y)
                    labelExtent = Math.Max(labelExtent, If(axis.IsHorizontal, size.Height, size.Width))
                Next
            End Using

            If String.IsNullOrEmpty(axis.Title) Then Return
            Dim titleSize As SizeF = g.MeasureString(axis.Title, axis.TitleFont)
            Dim gap As Single = tick + labelExtent + 3
            Dim state As GraphicsState = g.Save()
            If axis.IsHorizontal Then
                g.DrawString(axis.Title, axis.TitleFont, Brushes.Black, plot.Left + (plot.Width - titleSize.Width) / 2, edge + gap)
            Else
                ' Vertical titles read bottom to top on the left and top to bottom on the right.
                g.TranslateTransform(edge + outward * (gap + titleSize.Height / 2), plot.Top + plot.Height / 2)
                g.RotateTransform(If(rightSide, 90, -90))
                g.DrawString(axis.Title, axis.TitleFont, Brushes.Black, -titleSize.Width / 2, -titleSize.Height / 2)
            End If
            g.Restore(state)
        End Sub

        Private Sub DrawLegend(g As Graphics, lg As Legend)
            If lg.Bounds.IsEmpty Then Return
            Dim r As RectangleF = lg.Bounds
            If Not lg.BackColor.IsEmpty Then
                Using b As New SolidBrush(lg.BackColor)
                    g.FillRectangle(b, r)
                End Using
            End If
            If Not lg.BorderColor.IsEmpty Then
                Using p As New Pen(lg.BorderColor)
                    g.DrawRectangle(p, r.X, r.Y, r.Width - 1, r.Height - 1)
                End Using
            End If
            Dim itemHeight As Single = LegendFont.Height + 4
            Dim x As Single = r.X + 4, y As Single = r.Y + 4
            For Each s As Series In LegendItems(lg)
                Dim text As String = LegendText(s)
                Dim w As Single = 30 + g.MeasureString(text, LegendFont).Width
                If lg.Docking = Docking.Top AndAlso x > r.X + 4 AndAlso x + w > r.Right - 4 Then x = r.X + 4 : y += itemHeight
                Dim mid As Single = y + itemHeight / 2
                Dim color As Color = SeriesColor(s)
                If s.ChartType <> SeriesChartType.Point Then
                    Using pen As New Pen(color, Math.Max(1, s.BorderWidth))
                        If s.BorderDashStyle = ChartDashStyle.Dash Then pen.DashStyle = DashStyle.Dash
                        g.DrawLine(pen, x, mid, x + 22, mid)
                    End Using
                End If
                If s.ChartType = SeriesChartType.Point OrElse s.MarkerStyle = MarkerStyle.Circle Then
                    Using b As New SolidBrush(If(s.MarkerColor.IsEmpty, color, s.MarkerColor))
                        g.FillEllipse(b, x + 11 - 3, mid - 3, 6, 6)
                    End Using
                End If
                ' Legend text is always black in this fixed font, whatever font or colour the
                ' Legend has been given.
                g.DrawString(text, LegendFont, Brushes.Black, x + 26, mid - LegendFont.Height / 2)
                If lg.Docking = Docking.Top Then x += w Else y += itemHeight
            Next
        End Sub

        Private Sub DrawAnnotation(g As Graphics, a As TextAnnotation)
            If a Is Nothing OrElse Double.IsNaN(a.X) OrElse Double.IsNaN(a.Y) OrElse String.IsNullOrEmpty(a.Text) Then Return
            Using brush As New SolidBrush(a.ForeColor)
                g.DrawString(a.Text, If(a.Font, LegendFont), brush, CSng(ClientSize.Width * a.X / 100), CSng(ClientSize.Height * a.Y / 100))
            End Using
        End Sub

#End Region

    End Class

End Namespace
