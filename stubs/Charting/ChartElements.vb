' Stand-in for System.Windows.Forms.DataVisualization.Charting, whose Mono build throws
' NotImplementedException (Chart.BeginInit, ChartAreas.Add). Used by every form's charts.
' This file holds the object model (areas, axes, series, points, legends, annotations, the
' collections and enums) with only the members the program uses; Chart.vb draws it.
' Axis.Minimum/Maximum left at auto read NaN until the chart has laid itself out (on paint).
Imports System.Collections.ObjectModel

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Line
        FastLine
        Point
    End Enum

    Public Enum MarkerStyle
        None
        Circle
    End Enum

    Public Enum ChartDashStyle
        NotSet
        Dash
        Solid
    End Enum

    Public Enum Docking
        Top
        Right
    End Enum

    Public Enum AxisType
        Primary
        Secondary
    End Enum

    Public Enum IntervalAutoMode
        VariableCount
    End Enum

    <Flags>
    Public Enum LabelAutoFitStyles
        None = 0
        IncreaseFont = 1
        DecreaseFont = 2
        StaggeredLabels = 4
        LabelsAngleStep30 = 8
    End Enum

    Friend Module ChartRepaint
        ''' <summary>Repaints the chart after a change of its data or axes, as the real chart does.</summary>
        Friend Sub Repaint(owner As Control)
            If owner IsNot Nothing AndAlso owner.IsHandleCreated AndAlso Not owner.InvokeRequired Then owner.Invalidate()
        End Sub
    End Module

    Public MustInherit Class ChartNamedElement
        Public Property Name As String = ""
    End Class

    ''' <summary>A list that can also be read by element name.</summary>
    Public Class ChartNamedElementCollection(Of T As ChartNamedElement)
        Inherits Collection(Of T)

        ''' <summary>Throws ArgumentException when no element has that name.</summary>
        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                Dim found As T = FindByName(name)
                If found Is Nothing Then Throw New ArgumentException("No chart element is named '" & name & "'.")
                Return found
            End Get
        End Property

        Public Function FindByName(name As String) As T
            For Each element As T In Me
                If element.Name = name Then Return element
            Next
            Return Nothing
        End Function

        Public Overloads Function IndexOf(name As String) As Integer
            For i As Integer = 0 To Count - 1
                If Me(i).Name = name Then Return i
            Next
            Return -1
        End Function
    End Class

    Public Class ChartAreaCollection
        Inherits ChartNamedElementCollection(Of ChartArea)

        ''' <summary>The chart holding these areas, repainted when an axis range is set.</summary>
        Friend Owner As Control

        Protected Overrides Sub InsertItem(index As Integer, item As ChartArea)
            MyBase.InsertItem(index, item)
            For Each axis As Axis In {item.AxisX, item.AxisY, item.AxisX2, item.AxisY2}
                axis.Owner = Owner
            Next
        End Sub
    End Class

    Public Class LegendCollection
        Inherits ChartNamedElementCollection(Of Legend)
    End Class

    Public Class TitleCollection
        Inherits ChartNamedElementCollection(Of Title)
    End Class

    Public Class SeriesCollection
        Inherits ChartNamedElementCollection(Of Series)

        ''' <summary>The chart holding these series, repainted when their points change.</summary>
        Friend Owner As Control

        Protected Overrides Sub InsertItem(index As Integer, item As Series)
            MyBase.InsertItem(index, item)
            item.Points.Owner = Owner
        End Sub

        Public Overloads Function Add(name As String) As Series
            Dim s As New Series(name)
            Add(s)
            Return s
        End Function
    End Class

    Public Class AnnotationCollection
        Inherits Collection(Of Annotation)
    End Class

    Public Class StripLinesCollection
        Inherits Collection(Of StripLine)
    End Class

    ''' <summary>A rectangle in percent: of the chart for Position, of the chart area for
    ''' InnerPlotPosition. While Auto is True the chart writes the rectangle it laid out.</summary>
    Public Class ElementPosition
        Private _x, _y, _width, _height As Single

        Public Property Auto As Boolean = True

        Public Property X As Single
            Get
                Return _x
            End Get
            Set(value As Single)
                _x = value : Auto = False
            End Set
        End Property

        Public Property Y As Single
            Get
                Return _y
            End Get
            Set(value As Single)
                _y = value : Auto = False
            End Set
        End Property

        Public Property Width As Single
            Get
                Return _width
            End Get
            Set(value As Single)
                _width = value : Auto = False
            End Set
        End Property

        Public Property Height As Single
            Get
                Return _height
            End Get
            Set(value As Single)
                _height = value : Auto = False
            End Set
        End Property

        ''' <summary>The rectangle in pixels inside the pixel rectangle of its parent.</summary>
        Friend Function ToPixels(parent As RectangleF) As RectangleF
            Return New RectangleF(parent.X + parent.Width * _x / 100, parent.Y + parent.Height * _y / 100,
                                  parent.Width * _width / 100, parent.Height * _height / 100)
        End Function

        Friend Sub SetLaidOut(r As RectangleF, parent As RectangleF)
            If parent.Width <= 0 OrElse parent.Height <= 0 Then Return
            _x = (r.X - parent.X) / parent.Width * 100
            _y = (r.Y - parent.Y) / parent.Height * 100
            _width = r.Width / parent.Width * 100
            _height = r.Height / parent.Height * 100
        End Sub
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement

        Public Sub New()
        End Sub

        Public Sub New(name As String)
            Me.Name = name
        End Sub

        Public ReadOnly Property AxisX As New Axis(True)
        Public ReadOnly Property AxisY As New Axis(False)
        Public ReadOnly Property AxisX2 As New Axis(True)
        Public ReadOnly Property AxisY2 As New Axis(False)
        Public ReadOnly Property Position As New ElementPosition()
        Public ReadOnly Property InnerPlotPosition As New ElementPosition()
        Public Property BackColor As Color = Color.Empty
        Public Property BorderColor As Color = Color.Black
        Public Property BorderDashStyle As ChartDashStyle = ChartDashStyle.NotSet

        ''' <summary>Pixel rectangles of the last layout.</summary>
        Friend Outer, Plot As RectangleF
    End Class

    Public Class Axis
        Private _minimum As Double = Double.NaN
        Private _maximum As Double = Double.NaN

        Friend ReadOnly IsHorizontal As Boolean
        ''' <summary>Limits worked out by the last layout for a limit left at auto; NaN before it or
        ''' when the axis had no data.</summary>
        Friend AutoMinimum As Double = Double.NaN
        Friend AutoMaximum As Double = Double.NaN
        ''' <summary>Limits, major interval and plot rectangle used for drawing by the last layout.</summary>
        Friend ViewMinimum As Double = 0
        Friend ViewMaximum As Double = 1
        Friend ViewInterval As Double = 1
        Friend Plot As RectangleF
        Friend Shown As Boolean

        Friend Owner As Control

        Friend Sub New(horizontal As Boolean)
            IsHorizontal = horizontal
        End Sub

        ''' <summary>NaN means auto.</summary>
        Public Property Minimum As Double
            Get
                Return If(Double.IsNaN(_minimum), AutoMinimum, _minimum)
            End Get
            Set(value As Double)
                _minimum = value : AutoMinimum = Double.NaN
                Repaint(Owner)
            End Set
        End Property

        ''' <summary>NaN means auto.</summary>
        Public Property Maximum As Double
            Get
                Return If(Double.IsNaN(_maximum), AutoMaximum, _maximum)
            End Get
            Set(value As Double)
                _maximum = value : AutoMaximum = Double.NaN
                Repaint(Owner)
            End Set
        End Property

        Friend ReadOnly Property MinimumSet As Double
            Get
                Return _minimum
            End Get
        End Property

        Friend ReadOnly Property MaximumSet As Double
            Get
                Return _maximum
            End Get
        End Property

        ''' <summary>0 means auto. On a logarithmic axis it counts powers of ten.</summary>
        Public Property Interval As Double
        Public Property IntervalOffset As Double
        Public Property IntervalAutoMode As IntervalAutoMode
        Public Property IsLogarithmic As Boolean
        Public Property IsReversed As Boolean
        Public Property IsMarginVisible As Boolean = True
        Public Property IsLabelAutoFit As Boolean = True
        Public Property LabelAutoFitStyle As LabelAutoFitStyles
        Public Property LabelAutoFitMinFontSize As Integer = 6
        Public Property LabelAutoFitMaxFontSize As Integer = 10
        Public Property Title As String = ""
        ' Each axis has its own font: callers dispose it before setting another.
        Public Property TitleFont As Font = New Font("Microsoft Sans Serif", 8)
        Public ReadOnly Property LabelStyle As New LabelStyle()
        Public ReadOnly Property MajorGrid As New Grid(True)
        Public ReadOnly Property MinorGrid As New Grid(False)
        Public ReadOnly Property MajorTickMark As New TickMark()
        Public ReadOnly Property StripLines As New StripLinesCollection()

        ''' <summary>The pixel position of a value, in chart coordinates, as the last layout drew it.</summary>
        Public Function ValueToPixelPosition(value As Double) As Double
            Dim f As Double
            If IsLogarithmic Then
                f = (Math.Log10(value) - Math.Log10(ViewMinimum)) / (Math.Log10(ViewMaximum) - Math.Log10(ViewMinimum))
            Else
                f = (value - ViewMinimum) / (ViewMaximum - ViewMinimum)
            End If
            If IsReversed Then f = 1 - f
            Return If(IsHorizontal, Plot.Left + f * Plot.Width, Plot.Bottom - f * Plot.Height)
        End Function
    End Class

    Public Class LabelStyle
        Public Property Enabled As Boolean = True
        Public Property Font As Font = New Font("Microsoft Sans Serif", 8)
        Public Property ForeColor As Color = Color.Black
        Public Property Format As String = ""
    End Class

    Public Class Grid
        Friend Sub New(enabled As Boolean)
            Me.Enabled = enabled
        End Sub

        Public Property Enabled As Boolean
        ''' <summary>NaN follows the axis.</summary>
        Public Property Interval As Double = Double.NaN
        ''' <summary>NaN follows the axis.</summary>
        Public Property IntervalOffset As Double = Double.NaN
        Public Property LineColor As Color = Color.Black
    End Class

    Public Class TickMark
        Public Property Enabled As Boolean = True
    End Class

    ''' <summary>One band from IntervalOffset to IntervalOffset + StripWidth, in axis values.</summary>
    Public Class StripLine
        Public Property BackColor As Color = Color.Empty
        Public Property IntervalOffset As Double
        Public Property StripWidth As Double
    End Class

    Public Class DataPoint
        Public Sub New()
        End Sub

        Public Sub New(xValue As Double, yValue As Double)
            Me.XValue = xValue
            YValues(0) = yValue
        End Sub

        Public Property XValue As Double
        Public Property YValues As Double() = {0.0}
        Public Property IsEmpty As Boolean
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        ''' <summary>The chart showing these points; like the real chart it repaints after a change.</summary>
        Friend Owner As Control

        Protected Overrides Sub InsertItem(index As Integer, item As DataPoint)
            MyBase.InsertItem(index, item)
            Changed()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Changed()
        End Sub

        Private Sub Changed()
            Repaint(Owner)
        End Sub

        Public Function AddXY(xValue As Double, yValue As Double) As Integer
            Add(New DataPoint(xValue, yValue))
            Return Count - 1
        End Function

        ''' <summary>Nothing or DBNull gives an empty point.</summary>
        Public Function AddXY(xValue As Object, ParamArray yValue As Object()) As Integer
            Dim p As New DataPoint(ToDouble(xValue), If(yValue.Length > 0, ToDouble(yValue(0)), Double.NaN))
            p.IsEmpty = yValue.Length = 0 OrElse yValue(0) Is Nothing OrElse TypeOf yValue(0) Is DBNull
            Add(p)
            Return Count - 1
        End Function

        ''' <summary>Replaces the points with pairs of xValues and the first of yValues.</summary>
        Public Sub DataBindXY(xValues As IEnumerable, ParamArray yValues As IEnumerable())
            Clear()
            Dim ys As IEnumerator = yValues(0).GetEnumerator()
            For Each x As Object In xValues
                If Not ys.MoveNext() Then Exit For
                AddXY(x, ys.Current)
            Next
        End Sub

        Friend Shared Function ToDouble(value As Object) As Double
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return Double.NaN
            If TypeOf value Is DateTime Then Return DirectCast(value, DateTime).ToOADate()
            If TypeOf value Is String Then
                Dim d As Double
                Return If(Double.TryParse(DirectCast(value, String), d), d, Double.NaN)
            End If
            Return Convert.ToDouble(value)
        End Function
    End Class

    Public Class Series
        Inherits ChartNamedElement

        Public Sub New()
        End Sub

        Public Sub New(name As String)
            Me.Name = name
        End Sub

        Public ReadOnly Property Points As New DataPointCollection()
        Public Property ChartType As SeriesChartType = SeriesChartType.Line
        ''' <summary>Empty means the first chart area.</summary>
        Public Property ChartArea As String = ""
        ''' <summary>Empty means the first legend.</summary>
        Public Property Legend As String = ""
        Public Property XValueMember As String = ""
        Public Property YValueMembers As String = ""
        Public Property YAxisType As AxisType = AxisType.Primary
        ''' <summary>Empty until set; the chart then draws the series in a palette colour.</summary>
        Public Property Color As Color = Color.Empty
        Public Property BorderWidth As Integer = 1
        Public Property BorderDashStyle As ChartDashStyle = ChartDashStyle.Solid
        Public Property Font As Font
        Public Property IsValueShownAsLabel As Boolean
        Public Property IsVisibleInLegend As Boolean = True
        ''' <summary>Point label; #VALX and #VALY, optionally with {format}, are replaced.</summary>
        Public Property Label As String = ""
        Public Property LabelForeColor As Color = Color.Black
        ''' <summary>Empty shows the series name.</summary>
        Public Property LegendText As String = ""
        Public Property MarkerBorderColor As Color = Color.Empty
        Public Property MarkerBorderWidth As Integer = 1
        Public Property MarkerColor As Color = Color.Empty
        Public Property MarkerSize As Integer = 5
        Public Property MarkerStyle As MarkerStyle = MarkerStyle.None
    End Class

    Public Class Legend
        Inherits ChartNamedElement

        Public Sub New()
        End Sub

        Public Sub New(name As String)
            Me.Name = name
        End Sub

        Public Property Alignment As StringAlignment = StringAlignment.Near
        Public Property BackColor As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty
        Public Property Docking As Docking = Docking.Right
        Public Property Enabled As Boolean = True
        ''' <summary>Where the legend was laid out; the legend is always docked.</summary>
        Public ReadOnly Property Position As New ElementPosition()

        Friend Bounds As RectangleF
    End Class

    Public Class Title
        Inherits ChartNamedElement
    End Class

    Public MustInherit Class Annotation
        ''' <summary>Percent of the chart width.</summary>
        Public Property X As Double = Double.NaN
        ''' <summary>Percent of the chart height.</summary>
        Public Property Y As Double = Double.NaN
        Public Property ForeColor As Color = Color.Black
    End Class

    Public Class TextAnnotation
        Inherits Annotation

        Public Property Text As String = ""
        Public Property Font As Font
    End Class

    Public Class ChartGraphics
        Friend Sub New(graphics As Graphics)
            Me.Graphics = graphics
        End Sub

        Public ReadOnly Property Graphics As Graphics
    End Class

    Public Class ChartPaintEventArgs
        Inherits EventArgs

        Friend Sub New(chartGraphics As ChartGraphics)
            Me.ChartGraphics = chartGraphics
        End Sub

        Public ReadOnly Property ChartGraphics As ChartGraphics
    End Class

End Namespace
