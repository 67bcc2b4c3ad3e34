' Keeps module-wide layout state shared by the module's procedures: a fixed line height and indent
' step, plus running line, indent, ID and 層数 counters.
Partial Module ReportBuild


    Private Const lineH As Double = 0.6  '行の高さ
    Private Const indentW As Double = 0.5  '行頭余白

    Private line As Double     '行のカウンター
    Private indent As Double = 0    '行頭の余白

    Private ID As Integer '最大ID
    ''' <summary>
    ''' These counters, like ID and line, start at zero by Visual Basic default.
    ''' </summary>
    Private ID_TB As Integer
    Private ID_LB As Integer
    Private ID_CT As Integer
    Private ID_TL As Integer
    Private ID_L As Integer
    Private ID_RC As Integer
    Private ID_IMG As Integer
    Private ID_GRP As Integer

    Private 層数 As Integer
End Module
