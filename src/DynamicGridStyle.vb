' Draws a one-pixel dotted SteelBlue vertical line at the left edge of each character whose column
' is a positive multiple of ColumnWidth, up to column ColumnWidth × DataCount. FastColoredTextBox
' calls Draw for each range that carries this style, so these two properties control both the
' spacing of the grid and how far it reaches.
Imports System.Drawing.Drawing2D
Imports FastColoredTextBoxNS

'''<summary>
'''Sample CustomStyle
'''It draw a vertical dotted line, which will devide the line with each {ColumnWidth} chars
''' </summary>
Public Class DynamicGridStyle
    Inherits Style
    Public Property ColumnWidth() As Integer
        Get
            Return m_ColumnWidth
        End Get
        Set(ByVal value As Integer)
            m_ColumnWidth = Value
        End Set
    End Property
    Private m_ColumnWidth As Integer
    Public Property DataCount() As Integer
        Get
            Return m_DataCount
        End Get
        Set(ByVal value As Integer)
            m_DataCount = Value
        End Set
    End Property
    Private m_DataCount As Integer
    '''<summary>
    '''Constructor
    ''' </summary>
    Public Sub New()
        ColumnWidth = 10
        DataCount = 10
    End Sub
    Public Overrides Sub Draw(ByVal g As Graphics, ByVal pos As Point, ByVal range As Range)
        Dim text As String = range.Text

        If String.IsNullOrEmpty(text) OrElse ColumnWidth <= 0 OrElse DataCount <= 0 Then
            Return
        End If

        Dim lineHeight As Integer = range.tb.CharHeight
        Dim charWidth As Integer = range.tb.CharWidth
        ' Columns are counted from the start of the line, not the range, so a range beginning at
        ' column 7 gets its first line at i = 3, which is column 10.
        Dim shiftChar As Integer = range.Start.iChar
        Dim maxLength As Integer = ColumnWidth * DataCount

        Using pen = New Pen(Color.SteelBlue, 1)
            pen.DashStyle = DashStyle.Dot
            For i As Integer = 0 To text.Length - 1
                Dim cursor As Integer = shiftChar + i
                ' With the default values of 10 and 10, lines fall at columns 10, 20 and so on up
                ' to 100. Column 100 still gets a line because only columns beyond it stop the
                ' loop.
                If cursor > maxLength Then
                    Exit For
                End If
                If cursor > 0 AndAlso cursor Mod ColumnWidth = 0 Then
                    Dim p As Integer = pos.X + i * charWidth
                    g.DrawLine(pen, p, pos.Y, p, pos.Y + lineHeight)
                End If
            Next
        End Using
    End Sub
End Class
