' Stand-in for Range and Place of FastColoredTextBox (FastColoredTextBoxNS), used by 入力波Import
' (src/___Import.vb), FCTBtool.vb and DynamicGridStyle.vb: a stretch of the text box's text between
' two character positions, on which styles are set and cleared.
Imports System.Text.RegularExpressions

Namespace FastColoredTextBoxNS

    ''' <summary>A character position: iChar in line iLine, both from 0.</summary>
    Public Structure Place
        Public iChar As Integer
        Public iLine As Integer

        Public Sub New(iChar As Integer, iLine As Integer)
            Me.iChar = iChar
            Me.iLine = iLine
        End Sub
    End Structure

    Public Class Range
        ''' <summary>The position after the last character.</summary>
        Friend ReadOnly Finish As Place

        Public Sub New(tb As FastColoredTextBox, start As Place, [end] As Place)
            Me.tb = tb
            Me.Start = start
            Finish = [end]
        End Sub

        Public ReadOnly Property tb As FastColoredTextBox
        Public ReadOnly Property Start As Place

        ''' <summary>The covered text, lines joined by Environment.NewLine.</summary>
        Public ReadOnly Property Text As String
            Get
                Return String.Join(Environment.NewLine, Segments().Select(Function(s) tb(s.Line).Substring(s.From, s.To - s.From)))
            End Get
        End Property

        Public Sub SetStyle(style As Style)
            For Each s In Segments()
                tb.Mark(style, s.Line, s.From, s.To, True)
            Next
        End Sub

        ''' <summary>Sets the style on every match of a regular expression, line by line.</summary>
        Public Sub SetStyle(style As Style, regexPattern As String)
            For Each s In Segments()
                For Each m As Match In Regex.Matches(tb(s.Line).Substring(s.From, s.To - s.From), regexPattern)
                    tb.Mark(style, s.Line, s.From + m.Index, s.From + m.Index + m.Length, True)
                Next
            Next
        End Sub

        Public Sub ClearStyle(style As Style)
            For Each s In Segments()
                tb.Mark(style, s.Line, s.From, s.To, False)
            Next
        End Sub

        ''' <summary>The part of each line that the range covers, clipped to the line.</summary>
        Private Iterator Function Segments() As IEnumerable(Of (Line As Integer, From As Integer, [To] As Integer))
            For iLine As Integer = Start.iLine To Finish.iLine
                Dim length As Integer = tb(iLine).Length
                Yield (iLine, If(iLine = Start.iLine, Math.Min(Start.iChar, length), 0), If(iLine = Finish.iLine, Math.Min(Finish.iChar, length), length))
            Next
        End Function
    End Class

End Namespace
