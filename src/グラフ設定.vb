''' <summary>
''' A settings dialog for a graph's axis ranges, three colours and a transparency value. The caller
''' fills the public fields before showing it. Load clamps the ranges into the limit fields, sets up
''' the spinners and copies the main form's custom colour table into a working copy. The
''' ValueChanged handlers keep each minimum below its maximum, and the colour buttons edit the
''' working copy through a ColorDialog. The update button writes the fields back, copies the custom
''' colours to the main form's table and returns OK.
''' </summary>
Public Class グラフ設定
    ''' <summary>
    ''' A working copy of the custom colour rows, so edits reach the main table only through the
    ''' update button. It is disposed when the form closes.
    ''' </summary>
    Private DTカスタムカラー As DataTable
    ''' <summary>
    ''' While this is True, the ValueChanged handlers skip their checks. Programmatic changes to the
    ''' spinners therefore don't trigger reverts.
    ''' </summary>
    Private isUpdating As Boolean = False '更新中フラグ
    Public Ymin As Double
    Public Ymax As Double
    Public Xmin As Double
    Public Xmax As Double
    Public カラー1 As Integer
    Public カラー2 As Integer
    Public カラー3 As Integer
    Public カラー透過率 As Byte
    ''' <summary>
    ''' These are the lower and upper limits of the spinners, which Load reads. Ymin, Ymax, Xmin and
    ''' Xmax are the current values and are clamped into these limits.
    ''' </summary>
    Public Yminimum As Double
    Public Ymaximum As Double
    Public Xminimum As Double
    Public Xmaximum As Double
    Public 少数桁Y As Integer
    Public 少数桁X As Integer
    Public クリック増分Y As Double
    Public クリック増分X As Double

    Private Sub グラフ設定_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '少数桁とクリック増分の設定
        isUpdating = True
        Me.NUD_Ymin.DecimalPlaces = Me.少数桁Y
        Me.NUD_Ymin.Increment = Me.クリック増分Y
        Me.NUD_Ymin.Minimum = Me.Yminimum
        Me.NUD_Ymin.Maximum = Me.Ymaximum
        ' Value is set only after Minimum and Maximum, so it already lies in range. For example,
        ' with limits 0 to 100 and Ymin 150, the spinner shows 100.
        Me.NUD_Ymin.Value = Math.Min(Math.Max(CDbl(Me.NUD_Ymin.Minimum), Me.Ymin), CDbl(Me.NUD_Ymin.Maximum))
        ' The clamped value is stored back, so the handlers revert to a value the spinner can
        ' actually show.
        Me.Ymin = Me.NUD_Ymin.Value

        Me.NUD_Ymax.DecimalPlaces = Me.少数桁Y
        Me.NUD_Ymax.Increment = Me.クリック増分Y
        Me.NUD_Ymax.Minimum = Me.Yminimum
        Me.NUD_Ymax.Maximum = Me.Ymaximum
        Me.NUD_Ymax.Value = Math.Min(Math.Max(CDbl(Me.NUD_Ymax.Minimum), Me.Ymax), CDbl(Me.NUD_Ymax.Maximum))
        Me.Ymax = Me.NUD_Ymax.Value

        Me.NUD_Xmin.DecimalPlaces = Me.少数桁X
        Me.NUD_Xmin.Increment = Me.クリック増分X
        Me.NUD_Xmin.Minimum = Me.Xminimum
        Me.NUD_Xmin.Maximum = Me.Xmaximum
        Me.NUD_Xmin.Value = Math.Min(Math.Max(CDbl(Me.NUD_Xmin.Minimum), Me.Xmin), CDbl(Me.NUD_Xmin.Maximum))
        Me.Xmin = Me.NUD_Xmin.Value

        Me.NUD_Xmax.DecimalPlaces = Me.少数桁X
        Me.NUD_Xmax.Increment = Me.クリック増分X
        Me.NUD_Xmax.Minimum = Me.Xminimum
        Me.NUD_Xmax.Maximum = Me.Xmaximum
        Me.NUD_Xmax.Value = Math.Min(Math.Max(CDbl(Me.NUD_Xmax.Minimum), Me.Xmax), CDbl(Me.NUD_Xmax.Maximum))
        Me.Xmax = Me.NUD_Xmax.Value
        isUpdating = False

        'カスタムカラーの設定
        If Not My.Forms.TOP画面.DS1 Is Nothing AndAlso Not My.Forms.TOP画面.DS1.DTカスタムカラー Is Nothing Then '第11世代以降
            ' Copying the table keeps a cancelled dialog from changing the main form's custom
            ' colours.
            DTカスタムカラー = My.Forms.TOP画面.DS1.DTカスタムカラー.Copy
        Else
            'カスタムカラー列の作成
            DTカスタムカラー = New DataTable
            ' This empty table has no rows, so the colour dialog opens with no stored custom
            ' colours and none are saved.
            DTカスタムカラー.Columns.Add("カスタムカラー", GetType(Integer))
        End If

        '色の反映
        Me.CB_カラー1.BackColor = System.Drawing.ColorTranslator.FromWin32(Me.カラー1)
        Me.CB_カラー2.BackColor = System.Drawing.ColorTranslator.FromWin32(Me.カラー2)
        Me.CB_カラー3.BackColor = System.Drawing.ColorTranslator.FromWin32(Me.カラー3)
        'カラー透過率の設定
        Dim calcValue As Decimal = CDec(Math.Round((255 - Me.カラー透過率) / 255 * 100))
        '最大最小設定
        NUD_透過率.DecimalPlaces = 0
        NUD_透過率.Increment = 1
        NUD_透過率.Minimum = 0
        NUD_透過率.Maximum = 100
        NUD_透過率.Value = Math.Min(Math.Max(NUD_透過率.Minimum, calcValue), NUD_透過率.Maximum)
        カラー透過率 = CByte(255 * (1 - (NUD_透過率.Value / 100)))
    End Sub

    Private Sub 更新ボタン_Click(sender As Object, e As EventArgs) Handles 更新ボタン.Click
        Ymin = NUD_Ymin.Value
        Ymax = NUD_Ymax.Value
        Xmin = NUD_Xmin.Value
        Xmax = NUD_Xmax.Value
        カラー1 = System.Drawing.ColorTranslator.ToWin32(CB_カラー1.BackColor)
        カラー2 = System.Drawing.ColorTranslator.ToWin32(CB_カラー2.BackColor)
        カラー3 = System.Drawing.ColorTranslator.ToWin32(CB_カラー3.BackColor)
        カラー透過率 = CByte(255 * (1 - (NUD_透過率.Value / 100)))

        '第11世代以降
        If Not My.Forms.TOP画面.DS1 Is Nothing AndAlso Not My.Forms.TOP画面.DS1.DTカスタムカラー Is Nothing Then
            ' Only rows present in both tables are copied, and any extra rows are left as they
            ' are.
            For colRec = 0 To Math.Min(My.Forms.TOP画面.DS1.DTカスタムカラー.Rows.Count, DTカスタムカラー.Rows.Count) - 1
                My.Forms.TOP画面.DS1.DTカスタムカラー.Rows(colRec).Item("カスタムカラー") = DTカスタムカラー.Rows(colRec).Item("カスタムカラー")
            Next
        End If

        ' The handlers change the range fields while the user edits, so after the dialog closes
        ' only DialogResult shows whether the values were confirmed.
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub
    Private Sub Me_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The ?. operator skips the table if it was never created.
        Dim disposeDt = New DataTable() {DTカスタムカラー}
        For Each tmpDt In disposeDt
            tmpDt?.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' カラーの変更
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub CB_カラー_Click(sender As Object, e As EventArgs) Handles CB_カラー1.Click, CB_カラー2.Click, CB_カラー3.Click
        'カラーダイアログの表示
        Dim curCB As Control = CType(sender, Control)

        '----------------------------------------------
        'カスタムカラーを設定できないので、カスタムカラーに変更前の色を記憶させて表示➡表示した後は消える（安価対応　出来るならやめてもいい)
        Dim colorsCnt As Integer = DTカスタムカラー.Rows.Count

        'カスタムカラー1～16まで
        Dim baseCol(Math.Min(15, Math.Max(0, colorsCnt - 1))) As Integer

        ' baseCol holds between 1 and 16 entries. With no rows it is a single 0, and with 20 rows
        ' it holds 16.
        Using colDlg As ColorDialog = New ColorDialog
            With colDlg
                .AllowFullOpen = True

                For colRec = 0 To Math.Min(baseCol.Length, colorsCnt) - 1
                    Dim tempObj As Object = DTカスタムカラー.Rows(colRec).Item("カスタムカラー")
                    ' Rows holding DBNull leave their slot at 0.
                    If Not IsDBNull(tempObj) AndAlso Not tempObj Is Nothing Then
                        baseCol(colRec) = CInt(tempObj)
                    End If
                Next
                .CustomColors = baseCol

                ' The dialog opens on the clicked button's current colour.
                .Color = curCB.BackColor
                If .ShowDialog <> DialogResult.OK Then
                    ' Cancelling leaves both the button colour and the working custom colours
                    ' unchanged.
                    Exit Sub
                End If
                curCB.BackColor = .Color

                'カスタムカラーの記憶
                For colRec = 0 To Math.Min(baseCol.Length, colorsCnt) - 1
                    ' Writes the dialog's custom colours back into the working table, but only for
                    ' rows that already exist.
                    DTカスタムカラー.Rows(colRec).Item("カスタムカラー") = .CustomColors(colRec)
                Next
            End With
        End Using
    End Sub

    Private Sub NUD_Ymin_ValueChanged(sender As Object, e As EventArgs) Handles NUD_Ymin.ValueChanged
        If isUpdating Then Return ' 更新中なら処理をスキップ
        ' Rejects a minimum that is equal to or above the maximum and restores the last accepted
        ' Ymin. For example, with Ymax 10, spinning to 10 restores the earlier value such as 9.5.
        If NUD_Ymin.Value >= NUD_Ymax.Value Then
            isUpdating = True
            NUD_Ymin.Value = Me.Ymin
            isUpdating = False
            Exit Sub
        End If
        Me.Ymin = NUD_Ymin.Value
    End Sub

    Private Sub NUD_Ymax_ValueChanged(sender As Object, e As EventArgs) Handles NUD_Ymax.ValueChanged
        If isUpdating Then Return ' 更新中なら処理をスキップ
        ' Same rule as for Ymin: a maximum at or below the minimum falls back to the last accepted
        ' Ymax.
        If NUD_Ymax.Value <= NUD_Ymin.Value Then
            isUpdating = True
            NUD_Ymax.Value = Me.Ymax
            isUpdating = False
            Exit Sub
        End If
        Me.Ymax = NUD_Ymax.Value
    End Sub

    Private Sub NUD_Xmin_ValueChanged(sender As Object, e As EventArgs) Handles NUD_Xmin.ValueChanged
        If isUpdating Then Return ' 更新中なら処理をスキップ
        ' The X axis follows the same minimum-below-maximum rule as Y.
        If NUD_Xmin.Value >= NUD_Xmax.Value Then
            isUpdating = True
            NUD_Xmin.Value = Me.Xmin
            isUpdating = False
            Exit Sub
        End If
        Me.Xmin = NUD_Xmin.Value
    End Sub

    Private Sub NUD_Xmax_ValueChanged(sender As Object, e As EventArgs) Handles NUD_Xmax.ValueChanged
        If isUpdating Then Return ' 更新中なら処理をスキップ
        ' Restores the last accepted Xmax when the new value doesn't exceed Xmin.
        If NUD_Xmax.Value <= NUD_Xmin.Value Then
            isUpdating = True
            NUD_Xmax.Value = Me.Xmax
            isUpdating = False
            Exit Sub
        End If
        Me.Xmax = NUD_Xmax.Value
    End Sub
End Class
