''' <summary>
''' A Windows Forms dialog for editing a graph's X and Y axis ranges, a color and a transparency
''' value, working on public fields that the caller sets before showing it and reads afterwards.
''' Load clamps each range value into its limits, sets up the spin boxes and copies the custom color
''' table from TOP画面.DS1. The ValueChanged handlers keep each minimum strictly below its maximum by
''' reverting bad edits. The update button copies everything back and closes with OK, and the table
''' copy is disposed on close.
''' </summary>
Public Class グラフ設定TOP
    ''' <summary>
    ''' Current axis range. Load clamps it to the limits, valid spin box edits update it, and the
    ''' ValueChanged handlers revert to it when an edit is rejected.
    ''' </summary>
    Public Ymin As Double
    Public Ymax As Double
    Public Xmin As Double
    Public Xmax As Double
    Public カラー1 As Integer
    Public カラー透過率 As Byte
    ''' <summary>
    ''' Limits used as the spin boxes' Minimum and Maximum. They must be set before the form loads.
    ''' </summary>
    Public Yminimum As Double
    Public Ymaximum As Double
    Public Xminimum As Double
    Public Xmaximum As Double
    Public 少数桁Y As Integer
    Public 少数桁X As Integer
    Public クリック増分Y As Double
    Public クリック増分X As Double
    Private DTカスタムカラー As DataTable
    ''' <summary>
    ''' Set while values are changed in code, so the ValueChanged handlers skip their checks.
    ''' </summary>
    Private isUpdating As Boolean = False

    Private Sub グラフ設定_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        isUpdating = True
        NUD_Ymin.DecimalPlaces = 少数桁Y
        NUD_Ymin.Increment = CType(クリック増分Y, Decimal)
        NUD_Ymin.Minimum = CType(Yminimum, Decimal)
        NUD_Ymin.Maximum = CType(Ymaximum, Decimal)
        ' Minimum and Maximum are set before Value, because NumericUpDown rejects a value outside
        ' its range. Example: with Ymin -5 and limits 0..100, the box shows 0, and Ymin becomes 0
        ' on the next line, so a later revert restores a value inside the limits.
        NUD_Ymin.Value = CType(Math.Min(Math.Max(CType(NUD_Ymin.Minimum, Double), Ymin), CType(NUD_Ymin.Maximum, Double)), Decimal)
        Ymin = CType(NUD_Ymin.Value, Double)

        NUD_Ymax.DecimalPlaces = 少数桁Y
        NUD_Ymax.Increment = CType(クリック増分Y, Decimal)
        NUD_Ymax.Minimum = CType(Yminimum, Decimal)
        NUD_Ymax.Maximum = CType(Ymaximum, Decimal)
        NUD_Ymax.Value = CType(Math.Min(Math.Max(CType(NUD_Ymax.Minimum, Double), Ymax), CType(NUD_Ymax.Maximum, Double)), Decimal)
        Ymax = CType(NUD_Ymax.Value, Double)

        NUD_Xmin.DecimalPlaces = 少数桁X
        NUD_Xmin.Increment = CType(クリック増分X, Decimal)
        NUD_Xmin.Minimum = CType(Xminimum, Decimal)
        NUD_Xmin.Maximum = CType(Xmaximum, Decimal)
        NUD_Xmin.Value = CType(Math.Min(Math.Max(CType(NUD_Xmin.Minimum, Double), Xmin), CType(NUD_Xmin.Maximum, Double)), Decimal)
        Xmin = CType(NUD_Xmin.Value, Double)

        NUD_Xmax.DecimalPlaces = 少数桁X
        NUD_Xmax.Increment = CType(クリック増分X, Decimal)
        NUD_Xmax.Minimum = CType(Xminimum, Decimal)
        NUD_Xmax.Maximum = CType(Xmaximum, Decimal)
        NUD_Xmax.Value = CType(Math.Min(Math.Max(CType(NUD_Xmax.Minimum, Double), Xmax), CType(NUD_Xmax.Maximum, Double)), Decimal)
        Xmax = CType(NUD_Xmax.Value, Double)
        isUpdating = False

        ' Edits go to a copy, so closing without update leaves the shared table unchanged.
        If TOP画面.DS1 IsNot Nothing AndAlso TOP画面.DS1.DTカスタムカラー IsNot Nothing Then
            DTカスタムカラー = TOP画面.DS1.DTカスタムカラー.Copy
        Else
            DTカスタムカラー = New DataTable
            DTカスタムカラー.Columns.Add("カスタムカラー", GetType(Integer))
        End If

        CB_カラー.BackColor = System.Drawing.ColorTranslator.FromWin32(カラー1)
        ' The byte is shown as a percent, where 255 means 0 and 0 means 100. Example: byte 64
        ' gives round(191/255*100) = 75. The line after the clamp turns that back into 255*0.25 =
        ' 63.75, which rounds to byte 64.
        Dim nud = CType(Math.Round((255 - CType(カラー透過率, Integer)) / 255.0 * 100.0), Decimal)
        NUD_透過率.DecimalPlaces = 0
        NUD_透過率.Increment = Decimal.One
        NUD_透過率.Minimum = Decimal.Zero
        NUD_透過率.Maximum = CType(100, Decimal)
        NUD_透過率.Value = Math.Min(Math.Max(NUD_透過率.Minimum, nud), NUD_透過率.Maximum)

        カラー透過率 = CType(255 * (Decimal.One - NUD_透過率.Value / CType(100, Decimal)), Byte)

    End Sub

    Private Sub 更新ボタン_Click(sender As Object, e As EventArgs) Handles 更新ボタン.Click
        Ymin = CType(NUD_Ymin.Value, Double)
        Ymax = CType(NUD_Ymax.Value, Double)
        Xmin = CType(NUD_Xmin.Value, Double)
        Xmax = CType(NUD_Xmax.Value, Double)

        Dim cm3 As Color = CB_カラー.BackColor

        カラー1 = System.Drawing.ColorTranslator.ToWin32(cm3)

        カラー透過率 = CType(255 * (Decimal.One - NUD_透過率.Value / CType(100, Decimal)), Byte)

        If TOP画面.DS1 IsNot Nothing Then
            If TOP画面.DS1.DTカスタムカラー IsNot Nothing Then
                ' Only rows that exist in both tables are copied back, and any extra rows on
                ' either side are left as they are.
                For i = 0 To Math.Min(TOP画面.DS1.DTカスタムカラー.Rows.Count, DTカスタムカラー.Rows.Count) - 1
                    TOP画面.DS1.DTカスタムカラー.Rows(i).Item("カスタムカラー") = DTカスタムカラー.Rows(i).Item("カスタムカラー")
                Next
            End If
        End If
        DialogResult = DialogResult.OK
        Close()

    End Sub

    Private Sub Me_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        For Each dt In {DTカスタムカラー}
            dt?.Dispose()
        Next
    End Sub


    Private Sub CB_カラー_Click(sender As Object, e As EventArgs) Handles CB_カラー.Click
        Dim uc = CType(sender, Control)
        Dim y = DTカスタムカラー.Rows.Count
        ' The array holds between 1 and 16 entries. With 0 rows it has 1 entry, and with 20 rows
        ' it has 16.
        Dim B = New Integer(Math.Min(15, Math.Max(0, y - 1))) {}

        Using cd = New ColorDialog
            With cd
                .AllowFullOpen = True
                For i = 0 To Math.Min(B.Length, y) - 1
                    Dim vt = DTカスタムカラー.Rows(i).Item("カスタムカラー")
                    ' Null cells leave that slot at 0.
                    If Not IsDBNull(vt) AndAlso vt IsNot Nothing Then
                        B(i) = CType(vt, Integer)
                    End If
                Next i

                .CustomColors = B
                .Color = uc.BackColor

                If .ShowDialog() = DialogResult.OK Then
                    uc.BackColor = .Color
                    ' Custom colors are saved to the copy only when OK is chosen, and only for
                    ' rows that exist.
                    For i = 0 To Math.Min(B.Length, y) - 1
                        DTカスタムカラー.Rows(i).Item("カスタムカラー") = .CustomColors(i)
                    Next
                End If

            End With
        End Using
    End Sub


    Private Sub NUD_Ymin_ValueChanged(sender As Object, e As EventArgs) Handles NUD_Ymin.ValueChanged
        If isUpdating Then Return
        ' An edit that reaches or passes Ymax restores the last accepted Ymin. Example: with Ymax
        ' 10, typing 10 reverts to the old value. The flag stops the restore from running this
        ' check again.
        If NUD_Ymin.Value >= NUD_Ymax.Value Then
            isUpdating = True
            NUD_Ymin.Value = CType(Ymin, Decimal)
            isUpdating = False
            Return
        End If
        Ymin = CType(NUD_Ymin.Value, Double)
    End Sub

    Private Sub NUD_Ymax_ValueChanged(sender As Object, e As EventArgs) Handles NUD_Ymax.ValueChanged
        If isUpdating Then Return
        ' Same rule from the other side: Ymax must stay above Ymin.
        If NUD_Ymax.Value <= NUD_Ymin.Value Then
            isUpdating = True
            NUD_Ymax.Value = CType(Ymax, Decimal)
            isUpdating = False
            Return
        End If
        Ymax = CType(NUD_Ymax.Value, Double)
    End Sub

    Private Sub NUD_Xmin_ValueChanged(sender As Object, e As EventArgs) Handles NUD_Xmin.ValueChanged
        If isUpdating Then Return
        ' Same rule for the X axis: Xmin must stay below Xmax.
        If NUD_Xmin.Value >= NUD_Xmax.Value Then
            isUpdating = True
            NUD_Xmin.Value = CType(Xmin, Decimal)
            isUpdating = False
            Return
        End If
        Xmin = CType(NUD_Xmin.Value, Double)
    End Sub

    Private Sub NUD_Xmax_ValueChanged(sender As Object, e As EventArgs) Handles NUD_Xmax.ValueChanged
        If isUpdating Then Return
        ' Same rule for the X axis: Xmax must stay above Xmin.
        If NUD_Xmax.Value <= NUD_Xmin.Value Then
            isUpdating = True
            NUD_Xmax.Value = CType(Xmax, Decimal)
            isUpdating = False
            Return
        End If
        Xmax = CType(NUD_Xmax.Value, Double)
    End Sub

End Class
