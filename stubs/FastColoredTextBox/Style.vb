' Stand-in for Style and MarkerStyle of FastColoredTextBox (FastColoredTextBoxNS), used by
' 入力波Import (src/___Import.vb), FCTBtool.vb and DynamicGridStyle.vb: what the text box draws over
' the characters of a range that carries the style.
Namespace FastColoredTextBoxNS

    Public MustInherit Class Style
        ''' <summary>Draws over one run of styled characters on a line; position is the top left
        ''' of its first character.</summary>
        Public MustOverride Sub Draw(g As Graphics, position As Point, range As Range)
    End Class

    ''' <summary>Fills the background of the range, like a highlighter.</summary>
    Public Class MarkerStyle
        Inherits Style

        Private ReadOnly backgroundBrush As Brush

        Public Sub New(backgroundBrush As Brush)
            Me.backgroundBrush = backgroundBrush
        End Sub

        Public Overrides Sub Draw(g As Graphics, position As Point, range As Range)
            g.FillRectangle(backgroundBrush, position.X, position.Y, range.tb.PlaceToPoint(range.Finish).X - position.X, range.tb.CharHeight)
        End Sub
    End Class

End Namespace
