' Shows per-layer peak response values from TOP画面.DS1 in a read-only grid and lets the user copy
' them as tab-separated text. On load the form checks that the shared data set exists, then
' formats the columns already on the grid, then binds a copy of the peak-value table and writes
' derived values into the cells. The button copies the whole grid and the context menu copies the
' current selection, and both use one routine that takes each cell's formatted value, so the
' copied text matches the screen.
Imports System.Text

Public Class 数値取得_最大値

    '加速度,速度,応力(τ)の単位→基本的にSI単位
    '納用基準で使用している単位(gal,cm/s,変位mm,ひずみ,無次元)→cm/s2,mm

    '数値取得ボタン『数値データの読込』ボタン処理
    Private Sub 数値取得_最大値_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'データが正しく読み込まれているか確認
        If TOP画面 Is Nothing OrElse TOP画面.DS1 Is Nothing Then
            ' Every later step reads DS1, so the form closes here and Exit Sub stops 初期設定 and
            ' 数値データ読込 from running.
            MessageBox.Show("データが正しく読み込まれていません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        End If

        '初期設定
        初期設定()

        '数値データ読み込み
        数値データ読込()
    End Sub

    '表・応答値表示の為の初期設定
    Private Sub 初期設定()
        ' These columns are the grid's own, because 数値データ読込 turns off AutoGenerateColumns. The
        ' positional settings run only with at least seven columns, because the loop indexes
        ' columns 1 to 6 directly.
        With DGVピーク値データ
            '------------------------
            '共通処理
            '-------------------------

            '自動サイズ 無効
            .AutoSize = False

            '行追加 不可
            .AllowUserToAddRows = False
            '列幅・行幅 変更可
            .AllowUserToResizeColumns = True
            .AllowUserToResizeRows = False
            '全体 読込・書込不可（表示専用）
            .ReadOnly = True

            '表示状態 可視にする
            .Visible = True

            'フォーカス
            .Focus()

            '行ヘッダー 非表示
            .RowHeadersVisible = False

            'ヘッダーのスタイル設定 無効
            .EnableHeadersVisualStyles = False


            '列ヘッダー 中央寄せ
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter


            '------------------------------
            '個別列処理設定
            '-------------------------
            If .Columns.Count >= 7 Then
                'No欄
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(0).Width = 40                    '列幅
                .Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable 'ソート不可

                'No 列設定
                If .Columns.Contains("No") Then
                    .Columns("No").ReadOnly = True                          '英語名指定→読込専用
                    .Columns("No").DefaultCellStyle.BackColor = SystemColors.Control '読込専用色
                    .Columns("No").DefaultCellStyle.Format = "0"     '英語指定
                End If

                'それ以降は
                For i As Integer = 1 To 6 Step +1
                    '数値欄
                    .Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns(i).Width = 70                    '列幅
                    .Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable 'ソート不可
                Next

                '深度 列書式設定
                If .Columns.Contains("深度") Then
                    .Columns("深度").DefaultCellStyle.Format = "0.000"
                End If

                '加速度
                If .Columns.Contains("加速度") Then
                    .Columns("加速度").DefaultCellStyle.Format = "0.000"
                End If

                '速度
                If .Columns.Contains("速度") Then
                    .Columns("速度").DefaultCellStyle.Format = "0.000"
                End If

                '変位
                If .Columns.Contains("変位") Then
                    .Columns("変位").DefaultCellStyle.Format = "0"
                End If

                'ひずみ
                If .Columns.Contains("ひずみ") Then
                    ' Exponent format keeps small strains readable, e.g. 0.00012345 shows as
                    ' 1.235E-4.
                    .Columns("ひずみ").DefaultCellStyle.Format = "0.000E+0"
                End If

                '応力(τ)
                If .Columns.Contains("応力") Then
                    .Columns("応力").DefaultCellStyle.Format = "0.000"
                End If
            End If
        End With
    End Sub

    '入力データを読み込み
    Private Sub 数値データ読込()
        ' Rows.Count acts as a Boolean here: any nonzero count passes, so an empty DTVarious
        ' leaves the grid unbound.
        If TOP画面.DS1.DTVarious IsNot Nothing AndAlso TOP画面.DS1.DTVarious.Rows.Count Then

            If TOP画面.DS1.DT解析結果_ピーク値 IsNot Nothing AndAlso TOP画面.DS1.DTGrand IsNot Nothing Then

                Dim DTData As DS1.DTVariousDataTable = TOP画面.DS1.DTVarious
                Dim DTWave As DataTable = TOP画面.DS1.DT解析結果_ピーク値
                Dim DTGrand As DataTable = TOP画面.DS1.DTGrand

                ' The cell writes below change only the bound copy, never DS1's peak-value table.
                DGVピーク値データ.AutoGenerateColumns = False

                '参照構造をセット
                DGVピーク値データ.DataSource = DTWave.Copy()

                'それぞれ名称でバインド
                If DGVピーク値データ.Columns.Contains("加速度") Then
                    DGVピーク値データ.Columns("加速度").DataPropertyName = "加速度"
                End If

                If DGVピーク値データ.Columns.Contains("速度") Then
                    DGVピーク値データ.Columns("速度").DataPropertyName = "速度"
                End If

                If DGVピーク値データ.Columns.Contains("変位") Then
                    DGVピーク値データ.Columns("変位").DataPropertyName = "変位"
                End If

                If DGVピーク値データ.Columns.Contains("ひずみ") Then
                    DGVピーク値データ.Columns("ひずみ").DataPropertyName = "γmax"

                End If
                If DGVピーク値データ.Columns.Contains("応力") Then
                    DGVピーク値データ.Columns("応力").DataPropertyName = "τ"
                End If

                '応答値データ行数(得られている深さデータの行数)を求める
                Dim AllDepRows As Integer = Math.Min(GetSafeDTtoInt(DTData, "層数", 0, 0), Math.Min(DTWave.Rows.Count, DTGrand.Rows.Count))

                ' AllDepRows is the smallest of 層数 and the two tables' row counts, e.g. 層数 20 with
                ' 21 peak rows and 20 ground rows gives 20. If the grid has fewer rows, indexed
                ' writes would run past its end, so nothing is written.
                If AllDepRows > DGVピーク値データ.Rows.Count Then
                    Exit Sub
                End If
                Dim DeltaDep As Double

                ' Displacement below is scaled by 1000 to mm, e.g. 0.0123 becomes 12.3 and shows
                ' as 12 with the "0" format.
                Dim dblHgtTemp As Double

                '数値転記(加速度,速度,変位,ひずみ,応力)
                For intRowPos = 0 To AllDepRows - 1 Step +1
                    'No転記
                    DGVピーク値データ.Item("No", intRowPos).Value = intRowPos + 1
                    '深度転記
                    dblHgtTemp = GetSafeDTtoDouble(DTGrand, "深度", intRowPos, 0)
                    DeltaDep = GetSafeDTtoDouble(DTGrand, "層厚", intRowPos, 0)
                    ' The shown depth is 深度 minus 層厚 of the same ground row, e.g. 5.0 and 2.0 give
                    ' 3.000.
                    DGVピーク値データ.Item("深度", intRowPos).Value = dblHgtTemp - DeltaDep
                    '加速度転記
                    DGVピーク値データ.Item("加速度", intRowPos).Value = Math.Abs(GetSafeDTtoDouble(DTWave, "加速度", intRowPos, 0))
                    '速度転記
                    DGVピーク値データ.Item("速度", intRowPos).Value = Math.Abs(GetSafeDTtoDouble(DTWave, "速度", intRowPos, 0))
                    '変位転記
                    DGVピーク値データ.Item("変位", intRowPos).Value = Math.Abs(GetSafeDTtoDouble(DTWave, "変位", intRowPos, 0)) * 1000.0 'm
                Next

                ' This loop stops one row before the loop above, so the last row's ひずみ and 応力 keep
                ' the values bound from the copied table, without Math.Abs.
                For intRowPos = 0 To AllDepRows - 1 - 1 Step +1
                    'ひずみ転記
                    DGVピーク値データ.Item("ひずみ", intRowPos).Value = Math.Abs(GetSafeDTtoDouble(DTWave, "γmax", intRowPos, 0))

                    '応力(τ)転記
                    DGVピーク値データ.Item("応力", intRowPos).Value = Math.Abs(GetSafeDTtoDouble(DTWave, "τ", intRowPos, 0))

                Next

            End If
        End If

    End Sub

    '戻るボタン
    Private Sub 戻るボタン_Click(sender As Object, e As EventArgs) Handles 戻るボタン.Click
        Me.Close()

    End Sub

    '『値をクリップボードにコピー』ボタン
    Private Sub BTコピー_Click(sender As Object, e As EventArgs) Handles BTコピー.Click
        '全表示データを選択
        DGVピーク値データ.SelectAll()

        'クリップボードへコピー
        クリップボードコピー()

    End Sub

    '右クリックメニュー『コピー』項目
    Private Sub コピーToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TSM_Item_コピー.Click
        'クリップボードへコピー
        クリップボードコピー()

    End Sub

    ''' <summary>
    ''' Works over the bounding rectangle of the selected cells, so a scattered selection keeps its
    ''' relative row and column order.
    ''' </summary>
    Private Sub クリップボードコピー()
        If DGVピーク値データ.SelectedCells.Count = 0 Then Exit Sub

        Dim lst = DGVピーク値データ.SelectedCells.Cast(Of DataGridViewCell)().ToList()
        Dim rmin = lst.Min(Function(c) c.RowIndex)
        Dim rmax = lst.Max(Function(c) c.RowIndex)
        Dim cmin = lst.Min(Function(c) c.ColumnIndex)
        Dim cmax = lst.Max(Function(c) c.ColumnIndex)

        Dim sb As New StringBuilder()
        For r = rmin To rmax
            Dim first As Boolean = True
            For c = cmin To cmax
                Dim cell = DGVピーク値データ(c, r)
                If cell.Selected Then '選択されているセルのみ
                    ' Unselected cells inside the rectangle are skipped rather than written as
                    ' empty fields, so columns can shift between rows.
                    If Not (first) Then sb.Append(ControlChars.Tab)

                    If Not (cell.FormattedValue Is Nothing) Then

                        sb.Append(cell.FormattedValue.ToString())
                    End If
                    first = False
                End If
            Next

            ' A line break follows only a row that added a cell and is not the last row; e.g.
            ' selecting (row 0, col 1) and (row 2, col 3) gives value, CrLf, value, and row 1 adds
            ' nothing.
            If (first = False) AndAlso (r < rmax) Then
                sb.Append(ControlChars.CrLf)
            End If
        Next

        ' Empty text, e.g. one selected cell with no value, copies nothing and shows no message.
        If sb.Length > 0 Then

            Try
                ' True keeps the text on the clipboard after the application exits; 5 and 100
                ' retry up to five times, 100 ms apart, while the clipboard is busy.
                Clipboard.SetDataObject(sb.ToString(), True, 5, 100)
                MessageBox.Show("クリップボードに値をコピーしました。", "コピー", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch ex As Exception

                MessageBox.Show("クリップボードへのコピーに失敗しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End Try
        End If

    End Sub


End Class
