''' <summary>
''' Lets the user choose which report items to output and saves those choices to the first row of
''' TOP画面.DS1.DT報告書設定. On load, the checkboxes take their checked state from that settings row and
''' their enabled state from the first row of DTデータ済. データ登録 writes the checkboxes back to the
''' settings row, and both the update and output buttons call it first. Output builds a two-row
''' table of checked-and-enabled flags and enabled flags, passes it to the 報告書 dialog, and then
''' reapplies the enabled flags from the table the dialog returns.
''' </summary>
Public Class 報告書設定
    Private Sub 報告書設定_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form is filled only when both tables exist and have rows; otherwise every checkbox
        ' keeps its designer state.
        If TOP画面.DS1.DT報告書設定 IsNot Nothing AndAlso
            TOP画面.DS1.DT報告書設定.Rows.Count <> 0 AndAlso
            TOP画面.DS1.DTデータ済 IsNot Nothing AndAlso
            TOP画面.DS1.DTデータ済.Rows.Count <> 0 Then

            ' Both tables are read from copies, which the Using block disposes when it ends.
            Using DT報告書設定 As DataTable = TOP画面.DS1.DT報告書設定.Copy(), DTデータ済 As DataTable = TOP画面.DS1.DTデータ済.Copy()
                ' A DBNull flag reads as unchecked, and so does each column below.
                CB入力波.Checked = If(IsDBNull(DT報告書設定.Rows(0)("入力波")), False, CBool(DT報告書設定.Rows(0)("入力波")))
                CB地盤条件.Checked = If(IsDBNull(DT報告書設定.Rows(0)("地盤条件")), False, CBool(DT報告書設定.Rows(0)("地盤条件")))
                CB解析方法.Checked = If(IsDBNull(DT報告書設定.Rows(0)("解析方法")), False, CBool(DT報告書設定.Rows(0)("解析方法")))
                CB一次元地盤応答解析.Checked = If(IsDBNull(DT報告書設定.Rows(0)("一次元地盤応答解析")), False, CBool(DT報告書設定.Rows(0)("一次元地盤応答解析")))
                CB応答スペクトル.Checked = If(IsDBNull(DT報告書設定.Rows(0)("応答スペクトル")), False, CBool(DT報告書設定.Rows(0)("応答スペクトル")))
                CB時刻歴.Checked = If(IsDBNull(DT報告書設定.Rows(0)("時刻歴")), False, CBool(DT報告書設定.Rows(0)("時刻歴")))
                CBフーリエスペクトル.Checked = If(IsDBNull(DT報告書設定.Rows(0)("フーリエスペクトル")), False, CBool(DT報告書設定.Rows(0)("フーリエスペクトル")))
                CB増幅比.Checked = If(IsDBNull(DT報告書設定.Rows(0)("増幅比")), False, CBool(DT報告書設定.Rows(0)("増幅比")))

                ' Enabled flags come from DTデータ済. 解析方法 is never set here, so it keeps its designer
                ' Enabled value.
                CB入力波.Enabled = If(IsDBNull(DTデータ済.Rows(0)("入力波")), False, CBool(DTデータ済.Rows(0)("入力波")))
                CB地盤条件.Enabled = If(IsDBNull(DTデータ済.Rows(0)("地盤条件")), False, CBool(DTデータ済.Rows(0)("地盤条件")))
                ' When 一次元地盤応答解析 is False or DBNull, its four dependent items are disabled
                ' whatever their own flags say. When it is True, each dependent item follows its
                ' own flag.
                If If(IsDBNull(DTデータ済.Rows(0)("一次元地盤応答解析")), False, CBool(DTデータ済.Rows(0)("一次元地盤応答解析"))) = False Then
                    CB一次元地盤応答解析.Enabled = False
                    CB応答スペクトル.Enabled = False
                    CB時刻歴.Enabled = False
                    CBフーリエスペクトル.Enabled = False
                    CB増幅比.Enabled = False
                Else
                    CB一次元地盤応答解析.Enabled = True
                    CB応答スペクトル.Enabled = If(IsDBNull(DTデータ済.Rows(0)("応答スペクトル")), False, CBool(DTデータ済.Rows(0)("応答スペクトル")))
                    CB時刻歴.Enabled = If(IsDBNull(DTデータ済.Rows(0)("時刻歴")), False, CBool(DTデータ済.Rows(0)("時刻歴")))
                    CBフーリエスペクトル.Enabled = If(IsDBNull(DTデータ済.Rows(0)("フーリエスペクトル")), False, CBool(DTデータ済.Rows(0)("フーリエスペクトル")))
                    CB増幅比.Enabled = If(IsDBNull(DTデータ済.Rows(0)("増幅比")), False, CBool(DTデータ済.Rows(0)("増幅比")))
                End If
            End Using
        End If
    End Sub

    '戻る
    Private Sub BT戻る_Click(sender As Object, e As EventArgs) Handles BT戻る.Click
        Me.Close()
    End Sub

    '更新
    Private Sub BT更新_Click(sender As Object, e As EventArgs) Handles BT更新.Click
        データ登録()

        ' The settings are saved before the form closes.
        Me.Close()
    End Sub

    '出力
    Private Sub BT出力_Click(sender As Object, e As EventArgs) Handles BT出力.Click
        データ登録()

        ' Each of the eight Boolean columns matches one checkbox. The column order matters because
        ' the loop below reads the columns by index.
        Dim DT報告書出力項目 As New DataTable
        With DT報告書出力項目
            .Columns.Add("入力波", GetType(Boolean))
            .Columns.Add("地盤条件", GetType(Boolean))
            .Columns.Add("解析方法", GetType(Boolean))
            .Columns.Add("一次元地盤応答解析", GetType(Boolean))
            .Columns.Add("応答スペクトル", GetType(Boolean))
            .Columns.Add("時刻歴", GetType(Boolean))
            .Columns.Add("フーリエスペクトル", GetType(Boolean))
            .Columns.Add("増幅比", GetType(Boolean))

            .Rows.Add()
            ' Row 0 holds what will be output: an item counts only when it is both enabled and
            ' checked. For example, if CB時刻歴 is checked but disabled, it stores False.
            .Rows(0)("入力波") = CB入力波.Enabled AndAlso CB入力波.Checked
            .Rows(0)("地盤条件") = CB地盤条件.Enabled AndAlso CB地盤条件.Checked
            .Rows(0)("解析方法") = CB解析方法.Enabled AndAlso CB解析方法.Checked
            .Rows(0)("一次元地盤応答解析") = CB一次元地盤応答解析.Enabled AndAlso CB一次元地盤応答解析.Checked
            .Rows(0)("応答スペクトル") = CB応答スペクトル.Enabled AndAlso CB応答スペクトル.Checked
            .Rows(0)("時刻歴") = CB時刻歴.Enabled AndAlso CB時刻歴.Checked
            .Rows(0)("フーリエスペクトル") = CBフーリエスペクトル.Enabled AndAlso CBフーリエスペクトル.Checked
            .Rows(0)("増幅比") = CB増幅比.Enabled AndAlso CB増幅比.Checked

            .Rows.Add()
            ' Row 1 holds the enabled state of each item so the report dialog can see which items
            ' are available.
            .Rows(1)("入力波") = CB入力波.Enabled
            .Rows(1)("地盤条件") = CB地盤条件.Enabled
            .Rows(1)("解析方法") = CB解析方法.Enabled
            .Rows(1)("一次元地盤応答解析") = CB一次元地盤応答解析.Enabled
            .Rows(1)("応答スペクトル") = CB応答スペクトル.Enabled
            .Rows(1)("時刻歴") = CB時刻歴.Enabled
            .Rows(1)("フーリエスペクトル") = CBフーリエスペクトル.Enabled
            .Rows(1)("増幅比") = CB増幅比.Enabled

            Dim すべてのチェックが外れている As Boolean = True
            ' This checks whether any item in row 0 is True and stops at the first one found.
            For i As Integer = 0 To .Columns.Count - 1 Step 1
                If CBool(.Rows(0)(i)) Then
                    すべてのチェックが外れている = False
                    Exit For
                End If
            Next
            ' When nothing is selected for output, the table is disposed and no dialog opens, but
            ' データ登録 has already saved the settings.
            If すべてのチェックが外れている Then
                .Dispose()
                Exit Sub
            End If
        End With

        ' Keeps the table built here, because the next step replaces DT報告書出力項目 with the table the
        ' dialog returns.
        Dim DT報告書出力項目元 As DataTable = DT報告書出力項目

        Using 報告書 As New 報告書(DT報告書出力項目)
            報告書.StartPosition = FormStartPosition.CenterParent
            報告書.ShowDialog(Me)
            ' Reads the dialog's table before the Using block disposes the dialog.
            DT報告書出力項目 = 報告書.DT報告書表示項目
        End Using

        ' Only a returned table with at least two rows updates the checkboxes. Row 1 sets their
        ' enabled state, and DBNull disables the item.
        If DT報告書出力項目 IsNot Nothing AndAlso DT報告書出力項目.Rows.Count >= 2 Then
            CB入力波.Enabled = If(IsDBNull(DT報告書出力項目.Rows(1)("入力波")), False, CBool(DT報告書出力項目.Rows(1)("入力波")))
            CB地盤条件.Enabled = If(IsDBNull(DT報告書出力項目.Rows(1)("地盤条件")), False, CBool(DT報告書出力項目.Rows(1)("地盤条件")))
            CB解析方法.Enabled = If(IsDBNull(DT報告書出力項目.Rows(1)("解析方法")), False, CBool(DT報告書出力項目.Rows(1)("解析方法")))
            CB一次元地盤応答解析.Enabled = If(IsDBNull(DT報告書出力項目.Rows(1)("一次元地盤応答解析")), False, CBool(DT報告書出力項目.Rows(1)("一次元地盤応答解析")))
            CB応答スペクトル.Enabled = If(IsDBNull(DT報告書出力項目.Rows(1)("応答スペクトル")), False, CBool(DT報告書出力項目.Rows(1)("応答スペクトル")))
            CB時刻歴.Enabled = If(IsDBNull(DT報告書出力項目.Rows(1)("時刻歴")), False, CBool(DT報告書出力項目.Rows(1)("時刻歴")))
            CBフーリエスペクトル.Enabled = If(IsDBNull(DT報告書出力項目.Rows(1)("フーリエスペクトル")), False, CBool(DT報告書出力項目.Rows(1)("フーリエスペクトル")))
            CB増幅比.Enabled = If(IsDBNull(DT報告書出力項目.Rows(1)("増幅比")), False, CBool(DT報告書出力項目.Rows(1)("増幅比")))
        End If

        ' Both the table built here and the returned table are disposed at the end.
        DT報告書出力項目元?.Dispose()
        DT報告書出力項目?.Dispose()
    End Sub

    Private Sub BTすべて選択_Click(sender As Object, e As EventArgs) Handles すべて選択.Click
        ' Works as a toggle. If all eight are checked, all are cleared; otherwise all are checked,
        ' disabled items included. For example, with seven checked, all eight become checked.
        If CB入力波.Checked AndAlso
            CB地盤条件.Checked AndAlso
            CB解析方法.Checked AndAlso
            CB一次元地盤応答解析.Checked AndAlso
            CB応答スペクトル.Checked AndAlso
            CB時刻歴.Checked AndAlso
            CBフーリエスペクトル.Checked AndAlso
            CB増幅比.Checked Then

            CB入力波.Checked = False
            CB地盤条件.Checked = False
            CB解析方法.Checked = False
            CB一次元地盤応答解析.Checked = False
            CB応答スペクトル.Checked = False
            CB時刻歴.Checked = False
            CBフーリエスペクトル.Checked = False
            CB増幅比.Checked = False
        Else
            CB入力波.Checked = True
            CB地盤条件.Checked = True
            CB解析方法.Checked = True
            CB一次元地盤応答解析.Checked = True
            CB応答スペクトル.Checked = True
            CB時刻歴.Checked = True
            CBフーリエスペクトル.Checked = True
            CB増幅比.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Writes the checked state of all eight boxes, disabled ones included, into the shared
    ''' settings row. Nothing is written when the table is missing or empty.
    ''' </summary>
    Private Sub データ登録()
        If TOP画面.DS1.DT報告書設定 IsNot Nothing AndAlso
            TOP画面.DS1.DT報告書設定.Rows.Count <> 0 Then
            TOP画面.DS1.DT報告書設定.Rows(0)("入力波") = CB入力波.Checked
            TOP画面.DS1.DT報告書設定.Rows(0)("地盤条件") = CB地盤条件.Checked
            TOP画面.DS1.DT報告書設定.Rows(0)("解析方法") = CB解析方法.Checked
            TOP画面.DS1.DT報告書設定.Rows(0)("一次元地盤応答解析") = CB一次元地盤応答解析.Checked
            TOP画面.DS1.DT報告書設定.Rows(0)("応答スペクトル") = CB応答スペクトル.Checked
            TOP画面.DS1.DT報告書設定.Rows(0)("時刻歴") = CB時刻歴.Checked
            TOP画面.DS1.DT報告書設定.Rows(0)("フーリエスペクトル") = CBフーリエスペクトル.Checked
            TOP画面.DS1.DT報告書設定.Rows(0)("増幅比") = CB増幅比.Checked
        End If
    End Sub
End Class
