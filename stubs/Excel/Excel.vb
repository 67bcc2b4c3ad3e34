' Stand-in for Microsoft.Office.Interop.Excel (Excel COM interop, not available here), used by
' 報告書 (src/___.vb: 数値データExcel作成 and the Create…Sheet helpers). Only the members that code
' calls. Cells and number formats are kept in memory; SaveAs writes the workbook with NPOI
' (.xls through HSSF, any other name through XSSF as .xlsx).
Imports System.IO
Imports NPOI.SS.UserModel
Imports NPOI.SS.Util
Imports NPOI.HSSF.UserModel
Imports NPOI.XSSF.UserModel

Namespace Microsoft.Office.Interop.Excel

    Public Enum XlCalculation
        xlCalculationAutomatic = -4105
        xlCalculationManual = -4135
    End Enum

    ''' <summary>No Excel process exists: the settings are only kept, and Quit has nothing to end.</summary>
    Public Class Application
        Public Property Visible As Boolean = True
        Public Property ScreenUpdating As Boolean = True
        Public Property DisplayAlerts As Boolean = True
        Public Property Calculation As XlCalculation = XlCalculation.xlCalculationAutomatic
        Public ReadOnly Property Workbooks As New Workbooks

        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        ''' <summary>A new workbook with one sheet, "Sheet1".</summary>
        Public Function Add() As Workbook
            Return New Workbook
        End Function
    End Class

    Public Class Workbook
        Inherits _Workbook
    End Class

    Public Class _Workbook
        Public ReadOnly Property Sheets As New Sheets
        Friend ActiveSheet As Worksheet

        Public Sub New()
            Sheets.Book = Me
            Sheets.Insert(0)
        End Sub

        Public Sub SaveAs(ByVal Filename As Object)
            Dim file As String = CStr(Filename)
            Dim wb As IWorkbook = If(Path.GetExtension(file).ToLowerInvariant() = ".xls", CType(New HSSFWorkbook, IWorkbook), New XSSFWorkbook)
            Dim styles As New Dictionary(Of String, ICellStyle)
            For Each ws As Worksheet In Sheets.List
                Dim sh As ISheet = wb.CreateSheet(ws.Name)
                For Each key In ws.Values.Keys.Union(ws.Formats.Keys).OrderBy(Function(k) k)
                    Dim row As IRow = If(sh.GetRow(key.Item1 - 1), sh.CreateRow(key.Item1 - 1))
                    Dim cell As ICell = row.CreateCell(key.Item2 - 1)
                    Dim v As Object = Nothing
                    If ws.Values.TryGetValue(key, v) Then
                        If TypeOf v Is String Then
                            cell.SetCellValue(CStr(v))
                        ElseIf TypeOf v Is Boolean Then
                            cell.SetCellValue(CBool(v))
                        ElseIf IsNumeric(v) Then
                            cell.SetCellValue(Convert.ToDouble(v))
                        Else
                            cell.SetCellValue(v.ToString())
                        End If
                    End If
                    Dim fmt As String = Nothing
                    If ws.Formats.TryGetValue(key, fmt) Then
                        If Not styles.ContainsKey(fmt) Then
                            styles(fmt) = wb.CreateCellStyle()
                            styles(fmt).DataFormat = wb.CreateDataFormat().GetFormat(fmt)
                        End If
                        cell.CellStyle = styles(fmt)
                    End If
                Next
                If ws.SelectedCell IsNot Nothing Then sh.ActiveCell = New CellAddress(ws.SelectedCell.Row1 - 1, ws.SelectedCell.Col1 - 1)
            Next
            Dim active As Integer = Sheets.List.IndexOf(ActiveSheet)
            If active >= 0 Then wb.SetActiveSheet(active)
            Using fs As New FileStream(file, FileMode.Create, FileAccess.Write)
                wb.Write(fs, False)
            End Using
        End Sub

        ''' <summary>Nothing is on disk before SaveAs, so there is nothing to discard or save.</summary>
        Public Sub Close(Optional ByVal SaveChanges As Object = Nothing)
        End Sub
    End Class

    Public Class Sheets
        Friend Book As _Workbook
        Friend ReadOnly List As New List(Of Worksheet)
        Private lastNumber As Integer

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        ''' <summary>By 1-based position or by name (case-insensitive); any other index raises.</summary>
        Default Public ReadOnly Property Item(ByVal Index As Object) As Object
            Get
                If TypeOf Index Is String Then
                    Dim found = List.Find(Function(s) String.Equals(s.Name, CStr(Index), StringComparison.OrdinalIgnoreCase))
                    If found IsNot Nothing Then Return found
                ElseIf CInt(Index) >= 1 AndAlso CInt(Index) <= List.Count Then
                    Return List(CInt(Index) - 1)
                End If
                Throw New System.Runtime.InteropServices.COMException("Invalid index.", &H8002000B)
            End Get
        End Property

        ''' <summary>A new sheet "SheetN" after the given one; it becomes the active sheet.</summary>
        Public Function Add(ByVal After As Object) As Object
            Return Insert(List.IndexOf(DirectCast(After, Worksheet)) + 1)
        End Function

        Friend Function Insert(ByVal position As Integer) As Worksheet
            lastNumber += 1
            Dim ws As New Worksheet With {.Parent = Me, .Name = "Sheet" & lastNumber}
            List.Insert(position, ws)
            Book.ActiveSheet = ws
            Return ws
        End Function
    End Class

    Public Class Worksheet
        Friend Parent As Sheets
        Friend ReadOnly Values As New Dictionary(Of (Integer, Integer), Object)
        Friend ReadOnly Formats As New Dictionary(Of (Integer, Integer), String)
        Friend SelectedCell As Range
        Public Property Name As String

        ''' <summary>Excel refuses to delete a workbook's only sheet.</summary>
        Public Sub Delete()
            If Parent.List.Count = 1 Then Throw New System.Runtime.InteropServices.COMException("A workbook must contain at least one visible worksheet.")
            Parent.List.Remove(Me)
        End Sub

        Public Sub Activate()
            Parent.Book.ActiveSheet = Me
        End Sub

        ''' <summary>All cells of the sheet.</summary>
        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 1, 1, 1048576, 16384)
            End Get
        End Property

        ''' <summary>Cell1 is an address like "A1" or a Range; with Cell2, the block spanning both.</summary>
        Public ReadOnly Property Range(ByVal Cell1 As Object, Optional ByVal Cell2 As Object = Nothing) As Range
            Get
                Dim a As Range = If(TypeOf Cell1 Is String, ParseAddress(CStr(Cell1)), DirectCast(Cell1, Range))
                If Cell2 Is Nothing Then Return a
                Dim b As Range = If(TypeOf Cell2 Is String, ParseAddress(CStr(Cell2)), DirectCast(Cell2, Range))
                Return New Range(Me, Math.Min(a.Row1, b.Row1), Math.Min(a.Col1, b.Col1), Math.Max(a.Row2, b.Row2), Math.Max(a.Col2, b.Col2))
            End Get
        End Property

        Private Function ParseAddress(ByVal address As String) As Range
            Dim m = System.Text.RegularExpressions.Regex.Match(address.Replace("$", ""), "^([A-Za-z]+)([0-9]+)$")
            If Not m.Success Then Throw New System.Runtime.InteropServices.COMException("Invalid range address: " & address)
            Dim col As Integer = 0
            For Each ch As Char In m.Groups(1).Value.ToUpperInvariant()
                col = col * 26 + (AscW(ch) - AscW("A"c) + 1)
            Next
            Dim row As Integer = CInt(m.Groups(2).Value)
            Return New Range(Me, row, col, row, col)
        End Function
    End Class

    ''' <summary>A block of cells, rows Row1..Row2 and columns Col1..Col2 (1-based), of one sheet.</summary>
    Public Class Range
        Friend ReadOnly Sheet As Worksheet
        Friend ReadOnly Row1, Col1, Row2, Col2 As Integer

        Friend Sub New(ByVal sheet As Worksheet, ByVal row1 As Integer, ByVal col1 As Integer, ByVal row2 As Integer, ByVal col2 As Integer)
            Me.Sheet = sheet : Me.Row1 = row1 : Me.Col1 = col1 : Me.Row2 = row2 : Me.Col2 = col2
        End Sub

        ''' <summary>The cell at RowIndex, ColumnIndex counted from this range's top-left cell (1, 1).</summary>
        Default Public ReadOnly Property Item(ByVal RowIndex As Object, ByVal ColumnIndex As Object) As Range
            Get
                Dim r As Integer = Row1 + CInt(RowIndex) - 1, c As Integer = Col1 + CInt(ColumnIndex) - 1
                Return New Range(Sheet, r, c, r, c)
            End Get
        End Property

        ''' <summary>
        ''' A 2-D array fills the range from its top-left (the overlap of range and array); any
        ''' other value goes into every cell. Nothing and "" leave cells empty.
        ''' </summary>
        Public WriteOnly Property Value As Object
            Set(ByVal v As Object)
                Dim arr = TryCast(v, Array)
                If arr IsNot Nothing AndAlso arr.Rank = 2 Then
                    For i As Integer = 0 To Math.Min(Row2 - Row1 + 1, arr.GetLength(0)) - 1
                        For j As Integer = 0 To Math.Min(Col2 - Col1 + 1, arr.GetLength(1)) - 1
                            SetCell(Row1 + i, Col1 + j, arr.GetValue(arr.GetLowerBound(0) + i, arr.GetLowerBound(1) + j))
                        Next
                    Next
                Else
                    For r As Integer = Row1 To Row2
                        For c As Integer = Col1 To Col2
                            SetCell(r, c, v)
                        Next
                    Next
                End If
            End Set
        End Property

        Private Sub SetCell(ByVal r As Integer, ByVal c As Integer, ByVal v As Object)
            If v Is Nothing OrElse Convert.IsDBNull(v) OrElse (TypeOf v Is String AndAlso CStr(v) = "") Then
                Sheet.Values.Remove((r, c))
            Else
                Sheet.Values((r, c)) = v
            End If
        End Sub

        Public WriteOnly Property NumberFormatLocal As Object
            Set(ByVal v As Object)
                For r As Integer = Row1 To Row2
                    For c As Integer = Col1 To Col2
                        Sheet.Formats((r, c)) = CStr(v)
                    Next
                Next
            End Set
        End Property

        ''' <summary>Remembered as the sheet's active cell (the range's top-left), written on SaveAs.</summary>
        Public Sub [Select]()
            Sheet.SelectedCell = Me
        End Sub
    End Class

End Namespace
