''' <summary>
''' Owner-drawn horizontal slider with two thumbs that select a sub-range between Minimum and
''' Maximum. Values map linearly onto the width minus marginX on each side, and ValueToPixel and
''' PixelToValue convert between the two for painting and dragging. A left-button press picks the
''' thumb to drag, and mouse moves then assign StartValue or EndValue. Those setters round to 0.1,
''' keep the start at least 0.1 below the end, and raise RangeChanged only when the stored value
''' actually changes.
''' </summary>
Public Class RangeSlider

    Private _minimum As Single = 0.0F
    Private _maximum As Single = 100.0F
    ''' <summary>
    ''' Start and end normally stay at least 0.1 apart through the setters; ResetToOuterBounds
    ''' writes both directly.
    ''' </summary>
    Private _startValue As Single = 0.0F
    Private _endValue As Single = 100.0F

    Private Enum ThumbType

        None
        Start
        EndThumb

    End Enum

    ''' <summary>
    ''' Set on a left press near a thumb and cleared on mouse up; moves change a value only while
    ''' this is not None.
    ''' </summary>
    Private dragging As ThumbType = ThumbType.None

    ''' <summary>
    ''' Inset on both sides, shared by painting and both conversions so pixels and values line up.
    ''' </summary>
    Private ReadOnly marginX As Single = 10.0F

    Private ReadOnly thumbSize As Single = 8.0F

    Public Event RangeChanged As EventHandler

    Public Sub New()

        InitializeComponent()
        DoubleBuffered = True
        SetStyle(ControlStyles.AllPaintingInWmPaint Or
                 ControlStyles.UserPaint Or
                 ControlStyles.OptimizedDoubleBuffer, True)

        BackColor = Color.White

        MinimumSize = New Size(50, 24)
        ResetToOuterBounds()

    End Sub

    Public Sub ResetToOuterBounds()
        ' Writes the fields directly, so no clamping or rounding is applied and RangeChanged is
        ' not raised.
        _startValue = _minimum
        _endValue = _maximum
        Invalidate()
    End Sub

    Protected Overrides Sub OnSizeChanged(e As EventArgs)
        MyBase.OnSizeChanged(e)
        ' Thumb positions depend on Width, so a resize must repaint.
        Invalidate()
    End Sub

    Protected Overrides Sub OnHandleCreated(e As EventArgs)
        MyBase.OnHandleCreated(e)
        Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)

        MyBase.OnPaint(e)

        Dim g = e.Graphics
        g.Clear(BackColor)
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

        Dim trackHeight As Integer = 6
        ' Integer division centres the 6-pixel track: Height 24 gives trackY 9.
        Dim trackY = (Height - trackHeight) \ 2

        Dim effectiveWidth = Width - (marginX * 2)
        If effectiveWidth <= 0 Then Return

        ' --- トラック背景 ---

        Using trackBrush As New SolidBrush(Color.FromArgb(180, 180, 180))

            g.FillRectangle(trackBrush, marginX, trackY, effectiveWidth, trackHeight)

        End Using

        ' --- 選択範囲 ---

        Dim leftX = ValueToPixel(_startValue)
        Dim rightX = ValueToPixel(_endValue)

        ' With a zero or negative range both thumbs sit at marginX, so no fill is drawn.
        If rightX > leftX Then

            Dim fillRect As New RectangleF(leftX, trackY, rightX - leftX, trackHeight)
            g.FillRectangle(Brushes.White, fillRect)

            Using borderPen As New Pen(Color.FromArgb(200, 200, 200), 1)

                g.DrawRectangle(borderPen, fillRect.X, fillRect.Y, fillRect.Width, fillRect.Height)

            End Using

        End If

        ' --- つまみ ---
        DrawThumbL(g, leftX)
        DrawThumbR(g, rightX)

    End Sub

    Private Sub DrawThumbL(g As Graphics, x As Single)

        Dim thumbWidth = thumbSize
        Dim thumbHalfHeight = thumbSize
        Dim centerY = Height / 2.0F

        ' Flat vertical edge at x with the body extending right, and a diagonal from the right
        ' edge at centre back to the bottom-left, so the thumb faces inward.
        Dim points = New PointF() {
            New PointF(x, centerY + thumbHalfHeight),
            New PointF(x, centerY - thumbHalfHeight),
            New PointF(x + thumbWidth, centerY - thumbHalfHeight),
            New PointF(x + thumbWidth, centerY)
         }

        g.FillPolygon(Brushes.White, points)
        g.DrawPolygon(Pens.DarkGray, points)

    End Sub

    Private Sub DrawThumbR(g As Graphics, x As Single)

        Dim thumbWidth = thumbSize
        Dim thumbHalfHeight = thumbSize
        Dim centerY = Height / 2.0F

        ' Mirror of the left thumb: vertical edge at x, body extending left.
        Dim points = New PointF() {
            New PointF(x, centerY + thumbHalfHeight),
            New PointF(x - thumbWidth, centerY),
            New PointF(x - thumbWidth, centerY - thumbHalfHeight),
            New PointF(x, centerY - thumbHalfHeight)
         }

        g.FillPolygon(Brushes.White, points)
        g.DrawPolygon(Pens.DarkGray, points)

    End Sub

    Private Function ValueToPixel(value As Single) As Single

        Dim range = Maximum - Minimum

        If range <= 0 Then Return marginX

        Dim effectiveWidth = Me.Width - (marginX * 2)

        If effectiveWidth <= 0 Then Return marginX

        ' Example: Width 220 gives effectiveWidth 200; with range 0–100, value 25 maps to 10 + 25
        ' * 200 / 100 = 60.
        Return marginX + (value - Minimum) * effectiveWidth / range

    End Function

    Private Function PixelToValue(x As Integer) As Single

        Dim effectiveWidth = Width - marginX * 2.0F

        If effectiveWidth <= 1 Then Return Minimum

        ' Clamps to the track, so presses beyond either end give Minimum or Maximum; x = 60 with
        ' Width 220 gives px 50.
        Dim px As Single = Math.Max(0, Math.Min(x - marginX, effectiveWidth))
        ' Continuing, 0 + 50 * 100 / 200 = 25, then rounding to one decimal gives 25.0.
        Return CSng(Math.Round((Minimum + px * (Maximum - Minimum) / effectiveWidth) * 10) / 10)

    End Function

    ' ---------------- マウス操作 ----------------
    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)

        MyBase.OnMouseDown(e)

        If e.Button = MouseButtons.Left Then

            Dim leftX = ValueToPixel(_startValue)
            Dim rightX = ValueToPixel(_endValue)

            Dim tolLeft = Math.Abs(e.X - leftX)
            Dim tolRight = Math.Abs(e.X - rightX)

            Dim tol As Single = 12

            ' When the thumbs are close, the midpoint decides: leftX 60 and rightX 70 with a press
            ' at 66 (above 65) drag the end thumb.
            If tolLeft <= tol AndAlso tolRight <= tol Then
                ' 両方範囲内ならマウスに近い方に吸着

                If e.X > (leftX + rightX) / 2 Then
                    dragging = ThumbType.EndThumb
                Else
                    dragging = ThumbType.Start
                End If

            ElseIf tolLeft <= tol Then

                dragging = ThumbType.Start
            ElseIf tolRight <= tol Then

                dragging = ThumbType.EndThumb

            End If

        End If

    End Sub

    Protected Overrides Sub OnMouseMove(e As MouseEventArgs)

        MyBase.OnMouseMove(e)

        If dragging = ThumbType.Start Then

            StartValue = PixelToValue(e.X)

        ElseIf dragging = ThumbType.EndThumb Then

            EndValue = PixelToValue(e.X)

        End If

    End Sub

    Protected Overrides Sub OnMouseUp(e As MouseEventArgs)

        MyBase.OnMouseUp(e)
        dragging = ThumbType.None

    End Sub


    ' ---------------------------------------------------------

    Public Property Minimum As Single
        Get
            Return _minimum
        End Get
        Set(value As Single)
            _minimum = value
            ' Goes through the StartValue setter, so its clamping, rounding and RangeChanged
            ' apply.
            If _startValue < _minimum Then StartValue = _minimum
            Invalidate()
        End Set

    End Property

    Public Property Maximum As Single
        Get
            Return _maximum
        End Get
        Set(value As Single)
            _maximum = value
            If _endValue > _maximum Then EndValue = _maximum
            Invalidate()
        End Set
    End Property

    Public Property StartValue As Single
        Get
            Return _startValue
        End Get
        Set(value As Single)

            ' Rounds to 0.1, raises to at least Minimum, then caps at end − 0.1: with end 50,
            ' setting 49.97 rounds to 50.0 and is capped to 49.9.
            Dim newVal = Math.Min(Math.Max(CSng(Math.Round(value * 10) / 10), Minimum), _endValue - 0.1F)

            ' The small tolerance stops float noise from repainting or raising RangeChanged when
            ' the clamped value is unchanged.
            If Math.Abs(newVal - _startValue) > 0.001F Then

                _startValue = newVal
                Invalidate()

                RaiseEvent RangeChanged(Me, EventArgs.Empty)

            End If

        End Set
    End Property

    Public Property EndValue As Single
        Get
            Return _endValue
        End Get
        Set(value As Single)

            ' Mirror of StartValue: capped at Maximum, then kept at least 0.1 above the start.
            Dim newVal = Math.Max(Math.Min(CSng(Math.Round(value * 10) / 10), Maximum), _startValue + 0.1F)

            If Math.Abs(newVal - _endValue) > 0.001F Then

                _endValue = newVal
                Invalidate()

                RaiseEvent RangeChanged(Me, EventArgs.Empty)

            End If

        End Set
    End Property
End Class
