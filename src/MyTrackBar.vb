' Draws a horizontal slider for a Double value and updates it from left-button clicks and drags.
' Mouse positions are mapped to values through the same 10-pixel side margins that OnPaint uses
' for the track, then snapped to Increment and assigned to Value. The Value setter clamps to
' Minimum..Maximum, repaints and raises ValueChanged. Each change also restarts a timer, so
' DelayedValueChanged fires once, only after DelayInterval milliseconds pass without further
' changes.
Imports System.ComponentModel

Public Class MyTrackBar
    Inherits UserControl

    ' ============================================================
    '   1) 外部から連続的に変動可能なプロパティ群
    ' ============================================================

    ''' <summary>
    ''' 最小値
    ''' </summary>
    Public Property Minimum As Double = 0

    ''' <summary>
    ''' 最大値
    ''' </summary>
    Public Property Maximum As Double = 100

    ''' <summary>
    ''' 変化量の「最小単位」を設定したい場合に使用（スナップさせたいなどの場合）
    ''' </summary>
    Public Property Increment As Double = 0.1

    ''' <summary>
    ''' 現在値（連続可変）
    ''' </summary>
    Private _value As Double = 0.0
    ''' <summary>
    ''' Setting a value outside Minimum..Maximum stores the nearest bound. Assigning the current
    ''' value does nothing, so no event fires and the delay timer keeps running.
    ''' </summary>
    Public Property Value As Double
        Get
            Return _value
        End Get
        Set(newValue As Double)
            ' 許容範囲にクランプ
            Dim v = Math.Min(Math.Max(newValue, Minimum), Maximum)

            If Math.Abs(v - _value) > Double.Epsilon Then
                _value = v
                Invalidate()  ' スライダーを再描画
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
                ' Restarting on each change means a drag that produces many ValueChanged events
                ' yields one DelayedValueChanged after the movement stops.
                RestartDelayTimer()
            End If
        End Set
    End Property

    ''' <summary>
    ''' 値が変わるたびに発火
    ''' </summary>
    Public Event ValueChanged As EventHandler

    ''' <summary>
    ''' 一定時間ユーザー操作がないときに、最新の値を通知
    ''' </summary>
    Public Event DelayedValueChanged As EventHandler

    ''' <summary>
    ''' 一定時間ユーザー操作がないときに、最新の値を通知するタイマー
    ''' </summary>
    Private ReadOnly DelayTimer_ As Timer

    ''' <summary>
    ''' 一定時間ユーザー操作がないときに、最新の値を通知するタイマーの通知間隔
    ''' </summary>
    Private delayInterval_ As Integer = 300
    <Category("Behavior")>
    <DefaultValue(300)>
    Public Property DelayInterval() As Integer
        Get
            Return Me.delayInterval_
        End Get
        Set(ByVal value As Integer)
            Me.delayInterval_ = value
            ' The timer is created in the constructor after InitializeComponent. A setter that
            ' runs before then only stores the interval, which the constructor then hands to the
            ' new timer.
            If Me.DelayTimer_ IsNot Nothing Then Me.DelayTimer_.Interval = value
        End Set
    End Property

    ' ============================================================
    '   2) コンストラクタ
    ' ============================================================

    Public Sub New()
        InitializeComponent() ' デザイナで自動生成されるメソッド

        ' Double buffering with user painting avoids flicker while the slider repaints on every
        ' drag step.
        Me.DoubleBuffered = True
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or
                    ControlStyles.UserPaint Or
                    ControlStyles.OptimizedDoubleBuffer, True)

        ' デフォルト高さなど
        Me.Height = 40
        Me.Width = 200

        ' 一定時間ユーザー操作がないときに、最新の値を通知するタイマー
        DelayTimer_ = New Timer(Me.components) With {
            .Interval = delayInterval_
        }
        ' The Tick handler stops the timer, so each restart produces a single delayed
        ' notification.
        AddHandler DelayTimer_.Tick, AddressOf Me.DelayTimer_Tick_
    End Sub

    ''' <summary>
    ''' 一定時間ユーザー操作がないときに、最新の値を通知するタイマーをリスタート
    ''' </summary>
    Private Sub RestartDelayTimer()
        If DelayTimer_ IsNot Nothing Then
            ' Stop followed by Start restarts the countdown from the full interval.
            DelayTimer_.Stop()
            DelayTimer_.Start()
        End If
    End Sub

    ''' <summary>
    ''' 一定時間ユーザー操作がないときに、最新の値を通知するタイマーイベントハンドラー
    ''' </summary>
    Private Sub DelayTimer_Tick_(sender As Object, e As EventArgs)
        DelayTimer_.Stop()
        RaiseEvent DelayedValueChanged(Me, EventArgs.Empty)
    End Sub

    ' ============================================================
    '   3) 描画処理
    ' ============================================================

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim g = e.Graphics

        ' 背景クリア
        g.Clear(Me.BackColor)

        ' トラックバー描画領域（上下マージンを除いた部分）
        Dim trackHeight = 4
        ' Track geometry: a 10 px margin on each side, 4 px tall and centred vertically.
        ' UpdateValueFromMouse assumes the same left margin and width.
        Dim trackRect As New Rectangle(10, Me.Height \ 2 - trackHeight \ 2,
                                       Me.Width - 20, trackHeight)

        ' トラックの背景
        Using pen = New Pen(Color.LightGray, 1)
            g.DrawRectangle(pen, trackRect)
        End Using

        ' 値に対する割合
        Dim ratio = If(Maximum <> Minimum, (Value - Minimum) / (Maximum - Minimum), 0.0)
        ' Equal Minimum and Maximum yield a ratio of 0 and avoid division by zero. The clamp keeps
        ' the fill inside the track.
        ratio = Math.Max(0, Math.Min(1, ratio))

        ' 塗りつぶし幅
        Dim fillWidth = CInt(ratio * trackRect.Width)
        ' Example: a width of 200 gives a 180 px track. Value 50 in the range 0..100 fills 90 px
        ' and centres the handle at x = 100.
        If fillWidth > 0 Then
            g.FillRectangle(Brushes.CornflowerBlue, trackRect.Left, trackRect.Top, fillWidth, trackRect.Height)
        End If

        ' ハンドル
        Dim handleX = trackRect.Left + fillWidth
        Dim handleSize = 12
        ' The 12 px handle is centred on the end of the fill, so at either extreme it overhangs
        ' the track by half its size.
        Dim handleRect As New Rectangle(handleX - handleSize \ 2,
                                        Me.Height \ 2 - handleSize \ 2,
                                        handleSize, handleSize)
        g.FillEllipse(Brushes.White, handleRect)
        Using pen = New Pen(Color.Gray, 1)
            g.DrawEllipse(pen, handleRect)
        End Using
    End Sub

    ' ============================================================
    '   4) マウスイベントで連続的に値を更新
    ' ============================================================

    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
        MyBase.OnMouseDown(e)

        ' マウスをクリックしたときにValueを更新
        If e.Button = MouseButtons.Left Then
            ' A click jumps the value to the clicked position rather than stepping toward it.
            UpdateValueFromMouse(e.X)
        End If
    End Sub

    Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        ' ドラッグ中にValueを更新
        If e.Button = MouseButtons.Left Then
            ' Moves without the left button held are ignored, so hovering does not change the
            ' value.
            UpdateValueFromMouse(e.X)
        End If
    End Sub

    Private Sub UpdateValueFromMouse(mouseX As Integer)
        ' トラックの描画範囲 (上で定義したtrackRectと対応している)
        Dim trackLeft = 10
        Dim trackWidth = Me.Width - 20
        ' A control narrower than 21 px has no usable track, so mouse input is ignored.
        If trackWidth <= 0 Then Return

        ' 0～1の範囲にクランプ
        Dim ratio = (mouseX - trackLeft) / trackWidth
        ' VB's / operator divides as Double, so positions left or right of the track clamp to 0 or
        ' 1.
        ratio = Math.Max(0, Math.Min(1, ratio))

        ' 「Increment」単位でスナップ
        Dim rawValue = Minimum + ratio * (Maximum - Minimum)
        ' Math.Round uses banker's rounding by default: with Increment 1, a raw 2.5 snaps to 2 and
        ' 3.5 snaps to 4. With a width of 200 and mouseX 100, the ratio is 0.5, giving 50 in the
        ' range 0..100.
        Dim snappedValue = Math.Round(rawValue / Increment) * Increment

        ' Valueに代入（クランプ処理込み）
        Value = Math.Min(Math.Max(snappedValue, Minimum), Maximum)
    End Sub

End Class
