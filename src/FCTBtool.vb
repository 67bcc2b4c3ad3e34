' Marks whitespace in a FastColoredTextBox range, and the range's first character decides what is
' drawn for the whole range. A range starting with a space gets a 2×2 silver dot in the centre of
' each character cell. A range starting with a tab gets a light gray arrow per character, each
' CharWidth × TabLength pixels wide, and any other range draws nothing.
Imports FastColoredTextBoxNS

Public Class FCTBtool
    Inherits Style

    Public Sub New()
    End Sub

    Public Overrides Sub Draw(ByVal g As Graphics, ByVal pos As Point, ByVal range As Range)
        Dim t As String = range.Text
        If Not String.IsNullOrEmpty(t) = True Then
            Using markerBrush = New SolidBrush(Color.Silver)
                If t.Chars(0) = " "c Then
                    Dim r As Int32 = range.tb.CharHeight
                    Dim w As Int32 = range.tb.CharWidth
                    For i As Int32 = 0 To t.Length - 1
                        Dim p As Int32 = pos.X + i * w
                        g.FillEllipse(markerBrush, p + w \ 2 - 1, pos.Y + r \ 2 - 1, 2, 2)
                    Next
                ElseIf t.Chars(0) = ControlChars.Tab Then
                    Dim r As Int32 = range.tb.CharHeight
                    Dim w As Int32 = range.tb.CharWidth * range.tb.TabLength
                    Using pen = New Pen(Color.LightGray, 1!)
                        For i As Int32 = 0 To t.Length - 1
                            Dim p As Int32 = pos.X + i * w
                            ' The shaft runs from 2 px after the cell start to 4 px before its
                            ' end. The next two strokes start 3 px further back and 3 px above or
                            ' below the shaft, and meet at its tip to form the arrowhead.
                            g.DrawLine(pen, p + 2, pos.Y + r \ 2, p + w - 4, pos.Y + r \ 2)
                            g.DrawLine(pen, p + w - 7, pos.Y + r \ 2 - 3, p + w - 4, pos.Y + r \ 2)
                            g.DrawLine(pen, p + w - 7, pos.Y + r \ 2 + 3, p + w - 4, pos.Y + r \ 2)
                        Next
                    End Using
                End If
            End Using
        End If
    End Sub

End Class
