' A RichTextBox subclass that overlays evenly spaced vertical guide lines on its text after the
' base control paints. WndProc lets the base handle each message first, then draws on WM_PAINT and
' invalidates on scroll messages so the lines follow the text. DrawVerticalLines gets the column
' width from an averaged character measurement and the row height from the on-screen distance
' between two lines. It anchors both to the screen position of character 0 and limits the drawing
' by StartLine, EndLine and MaxVerticalLines. Each property setter invalidates the control, and
' the numeric ones clamp their input first.
Imports System.Windows.Forms
Imports System.Drawing

Public Class ColumnarRichTextBox
    Inherits System.Windows.Forms.RichTextBox

    Private Const WM_PAINT As Integer = &HF

    Private Const WM_HSCROLL As Integer = &H114 ' Horizontal scroll

    Private Const WM_VSCROLL As Integer = &H115 ' Vertical scroll

    ''' <summary>
    ''' Characters per grid step; the setter keeps it at 1 or more.
    ''' </summary>
    Private _charSpacing As Integer = 5

    Private _startOffsetColumns As Integer = 0

    Private _startLine As Integer = 0

    ''' <summary>
    ''' Zero means the lines run to the bottom of the client area.
    ''' </summary>
    Private _endLine As Integer = 0

    ''' <summary>
    ''' Zero turns the grid off, because DrawVerticalLines returns at once.
    ''' </summary>
    Private _maxLines As Integer = 0

    Private _gridColor As Color = Color.DarkGray

    Public Property CharacterSpacing As Integer
        Get
            Return Me._charSpacing
        End Get
        Set(ByVal value As Integer)
            If value < 1 Then value = 1
            Me._charSpacing = value
            Me.Invalidate()
        End Set
    End Property

    Public Property StartOffsetColumns As Integer
        Get
            Return Me._startOffsetColumns
        End Get
        Set(ByVal value As Integer)
            Me._startOffsetColumns = Math.Max(0, value)
            Me.Invalidate()
        End Set
    End Property

    Public Property StartLine As Integer
        Get
            Return Me._startLine
        End Get
        Set(ByVal value As Integer)
            Me._startLine = Math.Max(0, value)
            Me.Invalidate()
        End Set
    End Property

    Public Property EndLine As Integer
        Get
            Return Me._endLine
        End Get
        Set(ByVal value As Integer)
            Me._endLine = Math.Max(0, value)
            Me.Invalidate()
        End Set
    End Property

    Public Property MaxVerticalLines As Integer
        Get
            Return Me._maxLines
        End Get
        Set(ByVal value As Integer)
            Me._maxLines = Math.Max(0, value)
            Me.Invalidate()
        End Set
    End Property

    Public Property GridColor As Color
        Get
            Return Me._gridColor
        End Get
        Set(ByVal value As Color)
            Me._gridColor = value
            Me.Invalidate()
        End Set
    End Property

    Public Sub New()
        MyBase.New()
        ' ResizeRedraw repaints on resize, so the grid is recomputed for the new client size.
        Me.SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        If MyBase.Font Is Nothing Then
            MyBase.Font = New Font("Courier New", 10)
        End If
    End Sub

    Protected Overrides Sub WndProc(ByRef m As Message)

        ' The base paints the text before the grid is drawn; in the reverse order the base paint
        ' would cover the lines.
        MyBase.WndProc(m)

        Select Case m.Msg
            Case WM_PAINT
                Me.DrawVerticalLines()
            Case WM_HSCROLL, WM_VSCROLL
                ' Scrolling moves character 0, so a repaint redraws the grid at the new offset.
                Me.Invalidate()
        End Select
    End Sub

    Private Function GetCharacterWidth() As Integer
        If MyBase.Font Is Nothing Then
            Return 0
        End If

        Dim flags = TextFormatFlags.NoPadding
        ' Averages ten wide glyphs to reduce rounding error: a 73-pixel run gives CInt(7.3) = 7.
        Return CInt(System.Windows.Forms.TextRenderer.MeasureText("MMMMMMMMMM", MyBase.Font, New Size(Integer.MaxValue, Integer.MaxValue), flags).Width / 10)
    End Function

    Private Function CalculateAccurateLineHeight() As Integer
        If MyBase.Font Is Nothing Then
            Return 0
        End If

        ' With fewer than two lines there is no second line to measure against, so the font height
        ' is used.
        If Me.Lines.Length < 2 Then
            Return MyBase.Font.Height
        End If

        Try
            Dim firstCharIndex As Integer = Me.GetFirstCharIndexFromLine(1)
            Dim secondCharIndex As Integer = Me.GetFirstCharIndexFromLine(2)

            Dim firstLinePoint As Point = MyBase.GetPositionFromCharIndex(firstCharIndex)
            Dim secondLinePoint As Point = MyBase.GetPositionFromCharIndex(secondCharIndex)

            ' The gap between the tops of consecutive lines is the rendered row height. A
            ' non-positive result or an exception falls back to the font height.
            Dim lineHeight As Integer = secondLinePoint.Y - firstLinePoint.Y

            If lineHeight <= 0 Then
                lineHeight = MyBase.Font.Height
            End If

            Return lineHeight
        Catch ex As Exception
            Return MyBase.Font.Height
        End Try
    End Function

    Private Sub DrawVerticalLines()
        If Me.MaxVerticalLines = 0 Then
            Return
        End If

        Dim charWidth As Integer = GetCharacterWidth()
        Dim lineHeight As Integer = CalculateAccurateLineHeight()

        If charWidth = 0 OrElse lineHeight = 0 Then
            Return
        End If

        ' When the text is scrolled, character 0 moves off-screen to negative coordinates, which
        ' shifts the whole grid with it.
        Dim startPosPoint As Point = MyBase.GetPositionFromCharIndex(0)


        Dim horizontalOffset As Integer = startPosPoint.X
        Dim verticalOffset As Integer = startPosPoint.Y

        Dim stepPixels As Integer = Me.CharacterSpacing * charWidth
        Dim startOffsetPixels As Integer = Me.StartOffsetColumns * charWidth

        If stepPixels <= 0 Then
            Return
        End If

        Dim lineStartY As Integer = verticalOffset + Me.StartLine * lineHeight
        Dim lineEndY As Integer

        If Me.EndLine > 0 AndAlso Me.EndLine >= Me.StartLine Then
            lineEndY = verticalOffset + (Me.EndLine + 1) * lineHeight
        Else
            lineEndY = Me.ClientSize.Height
        End If

        If lineStartY >= lineEndY Then
            Return
        End If

        ' Draws straight onto the window after the base paint, so the lines last only until the
        ' next paint redraws them.
        Using g As Graphics = Me.CreateGraphics()
            Dim pen As New Pen(Me.GridColor, 1)
            Dim currentCol As Integer = 0
            ' The first line sits one step past the offset. With charWidth 7, spacing 5 and 2
            ' offset columns, lines fall at 49, 84 and so on, before horizontalOffset is added.
            Dim currentOffset As Integer = startOffsetPixels + stepPixels

            ' Dibuja las líneas verticales para cada columna
            While currentCol < Me.MaxVerticalLines

                Dim xPos As Integer = currentOffset + horizontalOffset

                ' Later lines lie further right, so the loop stops at the first one past the edge.
                If xPos > Me.ClientSize.Width Then
                    Exit While
                End If

                ' Solo dibuja si está visible (xPos >= 0)
                If xPos >= 0 Then
                    g.DrawLine(pen, xPos, lineStartY, xPos, lineEndY)
                End If

                ' Lines left of the view still count toward MaxVerticalLines.
                currentCol += 1
                currentOffset += stepPixels
            End While
            pen.Dispose()
        End Using
    End Sub
End Class
