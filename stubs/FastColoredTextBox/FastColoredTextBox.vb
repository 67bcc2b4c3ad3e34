' Stand-in for the FastColoredTextBox control (FastColoredTextBoxNS), used by 入力波Import
' (src/___Import.vb, src/___Import.Designer.vb). A scrolling read-only text view that draws its
' text in fixed character cells (a tab takes TabLength cells) and draws over it the styles set on
' ranges of the text (Range.vb, Style.vb).
Imports System.ComponentModel

Namespace FastColoredTextBoxNS

    Public Class FastColoredTextBox
        Inherits ScrollableControl
        Implements ISupportInitialize

        Private textLines As String() = {""}
        ' For each style that was set, one flag per character of each line.
        Private ReadOnly marks As New Dictionary(Of Style, Boolean()())

        Public Sub New()
            AutoScroll = True
            DoubleBuffered = True
            TabLength = 4
            MeasureCell()
        End Sub

        Public Shadows Event TextChanged As EventHandler(Of TextChangedEventArgs)

        ''' <summary>Size of one character cell in pixels, measured from the font.</summary>
        Public Property CharWidth As Integer
        Public Property CharHeight As Integer
        Public Property TabLength As Integer

        ' Settings the designer writes that this view has no use for (it has no editing, selection,
        ' line numbers or zoom); they are only kept.
        Public Property AutoCompleteBracketsList As Char()
        Public Property BackBrush As Brush
        Public Property DisabledColor As Color
        Public Property IndentBackColor As Color
        Public Property IsReplaceMode As Boolean
        Public Property LineNumberColor As Color
        Public Property Paddings As Padding
        Public Property [ReadOnly] As Boolean
        Public Property SelectionColor As Color
        Public Property ServiceColors As ServiceColors
        Public Property Zoom As Integer

        Public ReadOnly Property LinesCount As Integer
            Get
                Return textLines.Length
            End Get
        End Property

        Default Public ReadOnly Property Item(iLine As Integer) As String
            Get
                Return textLines(iLine)
            End Get
        End Property

        Public ReadOnly Property Lines As IList(Of String)
            Get
                Return textLines
            End Get
        End Property

        ''' <summary>The whole text.</summary>
        Public ReadOnly Property Range As Range
            Get
                Dim last As Integer = textLines.Length - 1
                Return New Range(Me, New Place(0, 0), New Place(textLines(last).Length, last))
            End Get
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            textLines = Text.Split({vbCrLf, vbLf, vbCr}, StringSplitOptions.None)
            ' Styles belong to character positions of the old text.
            marks.Clear()
            SetScrollSize()
            MyBase.OnTextChanged(e)
            RaiseEvent TextChanged(Me, New TextChangedEventArgs(Range))
        End Sub

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            MeasureCell()
            SetScrollSize()
        End Sub

        Private Sub MeasureCell()
            CharWidth = CInt(TextRenderer.MeasureText(New String("0"c, 100), Font, Size.Empty, TextFormatFlags.NoPadding).Width / 100)
            CharHeight = Font.Height
        End Sub

        Private Sub SetScrollSize()
            AutoScrollMinSize = New Size(textLines.Max(Function(l) Cells(l, l.Length)) * CharWidth, textLines.Length * CharHeight)
            Invalidate()
        End Sub

        ''' <summary>Number of cells taken by the first count characters of a line.</summary>
        Private Function Cells(line As String, count As Integer) As Integer
            Return count + line.Take(count).Count(Function(c) c = ControlChars.Tab) * (TabLength - 1)
        End Function

        ''' <summary>Top left corner of a character's cell in client coordinates.</summary>
        Friend Function PlaceToPoint(p As Place) As Point
            Return New Point(AutoScrollPosition.X + Cells(textLines(p.iLine), p.iChar) * CharWidth, AutoScrollPosition.Y + p.iLine * CharHeight)
        End Function

        ''' <summary>Sets or clears a style on characters fromChar to toChar - 1 of a line.</summary>
        Friend Sub Mark(style As Style, iLine As Integer, fromChar As Integer, toChar As Integer, value As Boolean)
            Dim flags As Boolean()() = Nothing
            If Not marks.TryGetValue(style, flags) Then
                If Not value Then Return
                flags = textLines.Select(Function(l) New Boolean(l.Length - 1) {}).ToArray()
                marks(style) = flags
            End If
            For i As Integer = fromChar To toChar - 1
                flags(iLine)(i) = value
            Next
            Invalidate()
        End Sub

        ''' <summary>Draws the visible lines character by character, then each style once for every
        ''' run of characters that carry it.</summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim first As Integer = -AutoScrollPosition.Y \ CharHeight
            Dim last As Integer = Math.Min((ClientSize.Height - AutoScrollPosition.Y) \ CharHeight, textLines.Length - 1)
            For iLine As Integer = first To last
                Dim pos As Point = PlaceToPoint(New Place(0, iLine))
                For Each c As Char In textLines(iLine)
                    If c = ControlChars.Tab Then
                        pos.X += CharWidth * TabLength
                    Else
                        TextRenderer.DrawText(e.Graphics, c.ToString(), Font, pos, ForeColor, TextFormatFlags.NoPadding)
                        pos.X += CharWidth
                    End If
                Next
            Next
            For Each styleMarks In marks
                For iLine As Integer = first To last
                    Dim flags As Boolean() = styleMarks.Value(iLine)
                    Dim i As Integer = 0
                    While i < flags.Length
                        Dim j As Integer = i
                        While j < flags.Length AndAlso flags(j)
                            j += 1
                        End While
                        If j > i Then
                            Dim start As New Place(i, iLine)
                            styleMarks.Key.Draw(e.Graphics, PlaceToPoint(start), New Range(Me, start, New Place(j, iLine)))
                        End If
                        i = j + 1
                    End While
                Next
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

    Public Class TextChangedEventArgs
        Inherits EventArgs

        Public Sub New(changedRange As Range)
            Me.ChangedRange = changedRange
        End Sub

        Public ReadOnly Property ChangedRange As Range
    End Class

    ''' <summary>Colours of the control's own marks. The designer sets it (Nothing when its resource
    ''' entry is absent); nothing here reads it.</summary>
    Public Class ServiceColors
    End Class

End Namespace
