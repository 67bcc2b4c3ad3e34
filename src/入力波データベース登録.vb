' Builds an acceleration time history, registers it as a .trw file in the wave folder, and lets
' the user browse, load, copy and delete registered waves. Samples live in DT入力波, which is bound
' to DGV入力波: column 0 holds the row number and column 1 holds the acceleration. The single row of
' DT登録入力波一覧Now holds the metadata of the wave being edited, while DT登録入力波一覧 is a copy of the list
' read from disk and bound to DGV登録入力波一覧. Import, paste, cell edits, row insert/delete and loading
' all end by recomputing that metadata row, the range controls, the chart and the info labels.
' isRising mutes the grid, NUD and selection handlers until Shown finishes and during an import
' rebuild, and the period and frequency fields are kept as reciprocals of each other.
Imports System.IO
Imports System.Windows.Forms.DataVisualization.Charting

Public Class 入力波データベース登録

    ''' <summary>
    ''' List of registered waves read from the .trw files. 登録入力波一覧作成 disposes and replaces it on
    ''' every rebuild, and it is what DGV登録入力波一覧 shows after Shown.
    ''' </summary>
    Dim DT登録入力波一覧 As DataTable
    ''' <summary>
    ''' One-row table describing the wave currently in the editor; the code reads and writes only
    ''' Rows(0), so Load always leaves exactly one row in it.
    ''' </summary>
    Public DT登録入力波一覧Now As DataTable
    ''' <summary>
    ''' Editable samples. Column 0 is the 1-based row number, rewritten by 行番号リナンバーと更新. Column 1 is
    ''' acceleration, with DBNull standing for a blank cell.
    ''' </summary>
    Public DT入力波 As DataTable
    Dim 仮登録名 As String
    ''' <summary>
    ''' Filled from the import dialog. Only the first inner array is turned into the acceleration
    ''' column.
    ''' </summary>
    Dim 入力波(0)() As Double 'データの格納
    ''' <summary>
    ''' Sampling period handed back by the import dialog; 諸値_新規インポート writes it to the データ間隔 column.
    ''' </summary>
    Dim インポートサンプリング周期 As Double
    ''' <summary>
    ''' Starts True so events raised while the form is built are ignored. Shown lowers it last, and
    ''' the import path raises it again while rebuilding the grid.
    ''' </summary>
    Dim isRising As Boolean = True 'イベントが2度起動するのを防止するフラグ
    ''' <summary>
    ''' Set while DGV入力波_SelectionChanged is changing the selection itself, and while rows are
    ''' inserted or deleted, so that the handler does not react to those changes.
    ''' </summary>
    Dim isDGV入力波Selecting As Boolean = False
    Public 入力波Import仮() As String    '入力波データのインポート用(1列)
    Public 入力波Import(,) As String     '入力波データのインポート用(2列)
    Dim 採用中入力波 As String  '全計算での採用入力波 Top画面にて 自分以外からの更新あり
    ''' <summary>
    ''' Remembered with DGV選択中COL so DGV登録入力波一覧_Sorted can put the current cell back on the same
    ''' wave after a re-sort.
    ''' </summary>
    Dim DGV選択中登録名 As String
    Dim DGV選択中COL As Integer = 1
    ''' <summary>
    ''' Set by Copy and consumed by Paste in the list's context menu; cleared after a paste or
    ''' delete so a stale name is not reused.
    ''' </summary>
    Dim コピー登録名 As String

    ''' <summary>
    ''' Only schemas are taken from the shared data sets. The list is Copied and then emptied, and
    ''' the samples table is Cloned. One blank row is added so that every later write to
    ''' DT登録入力波一覧Now.Rows(0) has a target.
    ''' </summary>
    Private Sub 入力波登録_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If TOP画面.DS0 IsNot Nothing AndAlso TOP画面.DS0.DT登録入力波一覧 IsNot Nothing Then DT登録入力波一覧Now = TOP画面.DS0.DT登録入力波一覧.Copy Else DT登録入力波一覧Now = New DataTable
        DT登録入力波一覧Now.Rows.Clear()
        DT登録入力波一覧Now.Rows.Add()

        If TOP画面.DS1 IsNot Nothing AndAlso TOP画面.DS1.DT入力波 IsNot Nothing Then DT入力波 = TOP画面.DS1.DT入力波.Clone Else DT入力波 = New DataTable '初期作成
        DT入力波.Rows.Clear()  'データグリッドビュー用の初期値記入ののち、クリア

    End Sub

    ''' <summary>
    ''' The order matters: 初期設定 binds the grids and seeds them, 登録入力波一覧作成 then replaces the list
    ''' with what is on disk, and the first row's name becomes the remembered selection. isRising is
    ''' lowered only at the end, so handlers fired during setup do nothing.
    ''' </summary>
    Private Sub 入力波登録_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Call 初期設定()
        Call 登録入力波一覧作成()
        DGV選択中COL = 1  '特殊設定、おすすめ
        If DGV登録入力波一覧.Rows.Count > 0 AndAlso DGV登録入力波一覧.Columns.Contains("登録名") Then
            DGV選択中登録名 = If(DGV登録入力波一覧.Item("登録名", 0).Value?.ToString(), String.Empty)
        Else
            DGV選択中登録名 = String.Empty
        End If
        isRising = False  'Shown後にフラグダウン
    End Sub
    ''' <summary>
    ''' Puts every control into its empty starting state and binds the two grids and the chart; it
    ''' must run before anything reads the grids or DT入力波.
    ''' </summary>
    Private Sub 初期設定()
        採用中入力波 = Nothing

        DGV選択中登録名 = Nothing

        '波の種類のコンボボックス設定
        If CB入力波種類.Items.Count > 2 Then CB入力波種類.SelectedIndex = 2   '入射波（E）

        '入力波データグリッドビューの作成
        If DT入力波.Columns.Contains("No") AndAlso DT入力波.Columns.Contains("加速度") Then
            ' Seeds 100 numbered blank rows so the user has cells to type or paste into before any
            ' import. This is skipped when the cloned schema lacks the No or 加速度 column.
            For i As Integer = 1 To 100
                Dim dr1 As DataRow = DT入力波.NewRow
                dr1("No") = i
                dr1("加速度") = DBNull.Value
                DT入力波.Rows.Add(dr1)
            Next
        End If
        With DGV入力波
            .EnableHeadersVisualStyles = False '縁無し
            .AutoGenerateColumns = False
            .AllowUserToAddRows = False
            .AllowUserToResizeRows = False
            .DefaultCellStyle.SelectionBackColor = SystemColors.Highlight '背景色
            .DefaultCellStyle.SelectionForeColor = SystemColors.HighlightText '文字色
            .MultiSelect = True
            .SelectionMode = DataGridViewSelectionMode.CellSelect '「列選択」か「セル選択」か
            .EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2 'セル選択後にキー入力したときもセル編集状態となる
            .RowHeadersVisible = False
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter 'ヘッダーテキスト中央寄せ
            .ColumnHeadersDefaultCellStyle.BackColor = SystemColors.Control 'ヘッダーテキスト元の色

            ' AutoGenerateColumns is False, so these designer columns are what shows. Column 0 is
            ' the read-only row number and column 1 the acceleration, displayed with four
            ' decimals.
            If .Columns.Count > 1 Then
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter  '列のテキスト中央寄せ
                .Columns(0).DefaultCellStyle.BackColor = SystemColors.Control
                .Columns(0).ReadOnly = True  'No列は読み取り専用
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight  '列のテキスト右寄せ
                .Columns(1).DefaultCellStyle.Format = "N4"
            End If

            .DataSource = DT入力波
            .ContextMenuStrip = ContextMenuStrip1
            .Refresh()
        End With

        '登録済み入力波一覧
        With DGV登録入力波一覧
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .ColumnHeadersDefaultCellStyle.SelectionBackColor = SystemColors.Control
            .EnableHeadersVisualStyles = False '縁無し
            .ReadOnly = True
            ' Columns are generated from whatever table is bound, which lets the list be re-bound
            ' later to DT登録入力波一覧; the first generated column is hidden.
            .AutoGenerateColumns = True  'DataSourceを後出し出来る
            .AllowUserToAddRows = False
            .RowHeadersVisible = False
            .AutoSize = True

            .DataSource = DT登録入力波一覧Now
            If .Columns.Count > 0 Then .Columns(0).Visible = False  '一列目(ID)を非表示に

            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter ' ヘッダーテキスト中央寄せ
            .ColumnHeadersDefaultCellStyle.BackColor = SystemColors.Control 'ヘッダーテキスト元の色
            If .Columns.Contains("登録名") Then .Columns("登録名").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft ' テキスト左寄せ
            If .Columns.Contains("波の種類") Then .Columns("波の種類").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft ' テキスト左寄せ
            If .Columns.Contains("データ間隔") Then
                .Columns("データ間隔").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight  ' テキスト右寄せ
                .Columns("データ間隔").DefaultCellStyle.Format = "0.000"
            End If
            If .Columns.Contains("データ数") Then .Columns("データ数").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight  ' テキスト右寄せ
            If .Columns.Contains("最大加速度") Then
                .Columns("最大加速度").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight  ' テキスト右寄せ
                .Columns("最大加速度").DefaultCellStyle.Format = "0.000"
            End If
            If .Columns.Contains("ユーザーメモ") Then .Columns("ユーザーメモ").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft ' テキスト左寄せ
            .ContextMenuStrip = ContextMenuStrip登録入力波一覧
        End With

        'グラフの下準備
        With Chart入力波
            .Series.Clear()
            .Series.Add("加速度")
            .Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Line
            .Series(0).IsVisibleInLegend = False
            .Series(0).BorderWidth = 1
            .Series(0).LegendText = "加速度(m/s2)"
            If .ChartAreas.Count > 0 Then
                '軸を消す
                .ChartAreas(0).BorderDashStyle = DataVisualization.Charting.ChartDashStyle.NotSet
                .ChartAreas(0).AxisY.MinorGrid.Enabled = True
                .ChartAreas(0).AxisX.MinorGrid.Enabled = True
                .ChartAreas(0).AxisY.MinorGrid.LineColor = System.Drawing.Color.LightGray
                .ChartAreas(0).AxisX.MinorGrid.LineColor = System.Drawing.Color.LightGray
                ' Fixed ±100 range until グラフ描画 rescales the axes to the loaded peak.
                .ChartAreas(0).AxisY.Maximum = 100
                .ChartAreas(0).AxisY.Minimum = -100
                .ChartAreas(0).AxisY.LabelStyle.Format = "0.0"
                .ChartAreas(0).AxisY.IsLogarithmic = False '対数表示をOFF
                .ChartAreas(0).AxisX.IsLogarithmic = False '対数表示をOFF

                .ChartAreas(0).AxisX.Title = "データNo"
                .ChartAreas(0).AxisY.Title = "加速度（m/s2）"
            End If
            .Series(0).Color = SystemColors.Highlight '線の色
        End With

        CB入力波種類.Text = Nothing

        CB使用データ範囲.Checked = True

        '時刻歴入力波の使用データ範囲
        NUD使用データ範囲Start.Minimum = 1
        NUD使用データ範囲Start.Maximum = 1000
        NUD使用データ範囲Start.Value = NUD使用データ範囲Start.Minimum
        NUD使用データ範囲Start.Text = String.Empty

        NUD使用データ範囲End.Minimum = 1
        NUD使用データ範囲End.Maximum = 1000
        NUD使用データ範囲End.Value = NUD使用データ範囲End.Minimum
        NUD使用データ範囲End.Text = String.Empty

    End Sub

    ''' <summary>
    ''' Picks a file and hands it to the 入力波Import dialog. When that dialog reports an update, DT入力波
    ''' is rebuilt from its samples and the metadata, chart and labels are refreshed.
    ''' </summary>
    Private Sub Buttonインポート_Click(sender As Object, e As EventArgs) Handles Buttonインポート.Click
        'ベースは「OpenFileDialog クラスの使い方」
        If My.Settings.ImportWaveFolder IsNot Nothing AndAlso Mod_func.FolderPath判定(My.Settings.ImportWaveFolder) Then
            OpenFileDialog1.InitialDirectory = IO.Path.GetDirectoryName(My.Settings.ImportWaveFolder)
        Else
            OpenFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        End If

        OpenFileDialog1.FileName = ""  '初期表示を空に
        OpenFileDialog1.DefaultExt = ""
        OpenFileDialog1.Filter = "テキストデータ (*.txt)|*.txt|すべて(*.*)|*.*"
        ' Index 2 preselects the "all files" filter.
        OpenFileDialog1.FilterIndex = 2
        OpenFileDialog1.Title = "ファイルを開く"

        '「開く」ボタンが押された時の処理
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim fileName As String = OpenFileDialog1.FileName

            ' The grid is unbound while the dialog runs. Both branches below bind it again: with
            ' the new table, or with the old one if nothing was imported.
            DGV入力波.DataSource = Nothing

            Using frmImport = New 入力波Import
                frmImport.StartPosition = FormStartPosition.CenterParent
                frmImport.インポートファイルPath = fileName
                If frmImport.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    If frmImport.入力波 IsNot Nothing Then 入力波 = Mod_func.DeepCopy2DArray(frmImport.入力波)
                    インポートサンプリング周期 = frmImport.サンプリング周期  ',Sec  初期化されない
                    仮登録名 = frmImport.仮登録名  '初期登録名
                    ' isRising doubles as the dialog's update flag. While it is True it also
                    ' silences the grid, NUD and selection handlers during the rebuild below, and
                    ' it is cleared at the end. If the dialog is cancelled it stays False and
                    ' only the previous table is bound to the grid again.
                    isRising = frmImport.インポート更新flg
                End If
            End Using
            ' The path is remembered whenever a file was chosen, even when the import dialog is
            ' then cancelled.
            My.Settings.ImportWaveFolder = fileName
            My.Settings.Save()

            If isRising Then
                ' Row numbers are built 1..n to match the samples, e.g. three samples give No = 1,
                ' 2, 3. The previous table is disposed before the new one replaces it.
                If 入力波 IsNot Nothing AndAlso 入力波.Length > 0 AndAlso 入力波(0) IsNot Nothing Then
                    Dim 項目列(0) As String
                    Dim 値用フラグ(0) As Boolean
                    項目列(0) = "加速度" : 値用フラグ(0) = True

                    Dim Index() As Double
                    ReDim Index(UBound(入力波(0)))
                    For i = 0 To UBound(入力波(0))
                        Index(i) = i + 1
                    Next

                    If DT入力波 IsNot Nothing Then DT入力波.Dispose()
                    DT入力波 = Mod_func.CDataTable時刻歴用("DT入力波", "No", 項目列, 値用フラグ, Index, 入力波)
                End If

                '入力波インポート時
                DGV入力波.DataSource = Nothing
                ' After unbinding, any leftover unbound rows are cleared, so an empty import
                ' leaves the grid empty.
                DGV入力波.Rows.Clear()
                If DT入力波 IsNot Nothing AndAlso DT入力波.Rows.Count > 0 Then DGV入力波.DataSource = DT入力波

                ' The metadata row must be filled before グラフ描画, which reads 最大加速度 and データ数 from it
                ' to scale the axes.
                Call 諸値_新規インポート(仮登録名)

                グラフ描画()
                入力波情報更新()
                isRising = False
            Else
                DGV入力波.DataSource = DT入力波
            End If
        End If
    End Sub


    ''' <summary>
    ''' Fills the metadata row for a freshly imported wave from DT入力波 and the dialog's period, and
    ''' syncs the name box, period, frequency and range controls. With no rows it blanks all of
    ''' them.
    ''' </summary>
    Private Sub 諸値_新規インポート(登録名 As String)
        'DT入力波,DT登録入力波一覧Now 入力済み前提 
        If DT入力波 IsNot Nothing AndAlso DT入力波.Rows.Count >= 1 Then
            Dim _max As Object = DT入力波.Compute("MAX(加速度)", Nothing)
            Dim _min As Object = DT入力波.Compute("MIN(加速度)", Nothing)
            ' An all-blank column makes Compute return DBNull, which is treated as 0 here.
            Dim maxAcceleration As Double = If(IsDBNull(_max), 0, Convert.ToDouble(_max))
            Dim minAcceleration As Double = If(IsDBNull(_min), 0, Convert.ToDouble(_min))

            If DT登録入力波一覧Now.Rows.Count > 0 Then
                With DT登録入力波一覧Now.Rows(0)
                    .Item("ファイル名") = 登録名 & ".trw"  'TBに表示されない？？
                    .Item("登録名") = 登録名
                    .Item("波の種類") = DBNull.Value
                    .Item("データ間隔") = インポートサンプリング周期
                    .Item("データ数") = DT入力波.Rows.Count
                    ' Peak is the larger magnitude of the extremes, e.g. max 3.2 and min -5.1 give
                    ' 5.1.
                    .Item("最大加速度") = Math.Max(Math.Abs(maxAcceleration), Math.Abs(minAcceleration))  'ただの数値
                    .Item("ユーザーメモ") = DBNull.Value

                    TB入力波登録名.Text = .Item("登録名").ToString
                    If Not IsDBNull(.Item("データ間隔")) Then
                        NUD周期.Value = Convert.ToDecimal(.Item("データ間隔"))
                    Else
                        NUD周期.Value = NUD周期.Minimum
                    End If
                    ' A zero period is skipped to avoid dividing by zero. Otherwise the frequency
                    ' is the reciprocal, clamped into the NUD's range, e.g. 0.01 s gives 100 Hz.
                    Select Case NUD周期.Value
                        Case 0
                        Case Else
                            Dim 仮周波数Value As Decimal = 1 / NUD周期.Value
                            NUD周波数.Value = Math.Min(Math.Max(NUD周波数.Minimum, 仮周波数Value), NUD周波数.Maximum)
                    End Select
                End With
            End If

            ' The range now spans the whole wave: start 1, end = row count.
            NUD使用データ範囲Start.Minimum = 1
            NUD使用データ範囲Start.Maximum = DT入力波.Rows.Count
            NUD使用データ範囲Start.Value = 1
            NUD使用データ範囲End.Minimum = 1
            NUD使用データ範囲End.Maximum = DT入力波.Rows.Count
            NUD使用データ範囲End.Value = DT入力波.Rows.Count
        Else
            If DT登録入力波一覧Now.Rows.Count > 0 Then
                With DT登録入力波一覧Now.Rows(0)
                    .Item("ファイル名") = DBNull.Value  '入力波ファイルのファイル名  ※ DT入力波にインポートする場合は必須
                    .Item("登録名") = DBNull.Value
                    .Item("波の種類") = DBNull.Value
                    .Item("データ間隔") = DBNull.Value
                    .Item("データ数") = DBNull.Value
                    .Item("最大加速度") = DBNull.Value
                    .Item("ユーザーメモ") = DBNull.Value
                End With
            End If
            TB入力波登録名.Text = Nothing

            NUD周期.Value = NUD周期.Minimum
            NUD周期.Text = String.Empty
            NUD周波数.Value = NUD周波数.Minimum
            NUD周波数.Text = String.Empty

            '時刻歴入力波の使用データ範囲
            NUD使用データ範囲Start.Minimum = 1
            NUD使用データ範囲Start.Maximum = 1000
            NUD使用データ範囲Start.Value = NUD使用データ範囲Start.Minimum
            NUD使用データ範囲Start.Text = String.Empty
            NUD使用データ範囲End.Minimum = 1
            NUD使用データ範囲End.Maximum = 1000
            NUD使用データ範囲End.Value = NUD使用データ範囲End.Minimum
            NUD使用データ範囲End.Text = String.Empty
        End If

        CB入力波種類.Text = Nothing
        TBユーザーメモ.Text = Nothing

        ' A new import always starts in period mode with the whole data range selected.
        RB周期.Checked = True
        RB周波数.Checked = False

        CB使用データ範囲.Checked = True

    End Sub

    ''' <summary>
    ''' Applies a period edit, called on Enter and when focus leaves. It stores the period as the
    ''' interval and derives the frequency. Raising isRising keeps the frequency change made here
    ''' from re-entering the other field's handler.
    ''' </summary>
    Private Sub NUD周期_DoValidated()
        If Not isRising Then
            Try
                isRising = True  'イベント連鎖を防ぐ

                If String.IsNullOrWhiteSpace(NUD周期.Text) Then
                    '空欄
                    If DT登録入力波一覧Now.Rows.Count > 0 Then DT登録入力波一覧Now.Rows(0)("データ間隔") = DBNull.Value

                    NUD周波数.Value = NUD周波数.Minimum
                    NUD周波数.Text = String.Empty
                Else
                    Dim NUD周期Value As Decimal
                    ' A zero, whether in Value or in typed text not yet committed, is replaced
                    ' with 0.01 so the reciprocal below is always defined.
                    If NUD周期.Value = 0 OrElse (Decimal.TryParse(NUD周期.Text, NUD周期Value) AndAlso NUD周期Value = 0) Then
                        NUD周期.Value = 0.01D  '0になることはない！
                    End If
                    Dim d As Decimal = NUD周期.Value
                    If DT登録入力波一覧Now.Rows.Count > 0 Then DT登録入力波一覧Now.Rows(0)("データ間隔") = d   'Double

                    'd = decimal 周期
                    Select Case d
                        Case 0
                        Case Else
                            ' e.g. a period of 0.005 gives 200, clamped into NUD周波数's minimum and
                            ' maximum.
                            Dim 仮周波数Value As Decimal = 1 / d
                            NUD周波数.Value = Math.Min(Math.Max(NUD周波数.Minimum, 仮周波数Value), NUD周波数.Maximum)
                    End Select
                End If

            Catch ex As Exception
                ' Errors are swallowed; Exit Sub inside Catch still runs Finally, so the flag is
                ' always lowered.
                Exit Sub
            Finally '最後
                isRising = False  'イベント連鎖を防ぐ
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Mirror of NUD周期_DoValidated for frequency. The period is derived as 1/frequency, and that
    ''' derived period is what gets stored as the interval.
    ''' </summary>
    Private Sub NUD周波数_DoValidated()
        If Not isRising Then
            Try
                isRising = True  'イベント連鎖を防ぐ

                If String.IsNullOrWhiteSpace(NUD周波数.Text) Then
                    '空欄
                    If DT登録入力波一覧Now.Rows.Count > 0 Then DT登録入力波一覧Now.Rows(0)("データ間隔") = DBNull.Value

                    NUD周期.Value = NUD周期.Minimum
                    NUD周期.Text = String.Empty
                Else
                    Dim NUD周波数Value As Decimal
                    ' A zero frequency is replaced with 100 before the reciprocal is taken.
                    If NUD周波数.Value = 0 OrElse (Decimal.TryParse(NUD周波数.Text, NUD周波数Value) AndAlso NUD周波数Value = 0) Then
                        NUD周波数.Value = 100  '0になることはない！（周期に戻して計算をしている
                    End If
                    Dim d As Decimal = NUD周波数.Value
                    Dim 仮周期 As Decimal

                    Select Case d
                        Case 0
                        Case Else
                            仮周期 = 1 / d
                            If DT登録入力波一覧Now.Rows.Count > 0 Then DT登録入力波一覧Now.Rows(0)("データ間隔") = 仮周期
                            NUD周期.Value = Math.Min(Math.Max(NUD周期.Minimum, 仮周期), NUD周期.Maximum)
                    End Select
                End If

            Catch ex As Exception
                Exit Sub
            Finally '最後
                isRising = False  'イベント連鎖を防ぐ
            End Try
        End If
    End Sub

    Private Sub NUD周期_KeyDown(sender As Object, e As KeyEventArgs) Handles NUD周期.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True ' ビープ音を抑制
            ' Text "0" is checked directly because the typed text may not have been committed to
            ' Value yet.
            If NUD周期.Text.Trim() = "0" Then NUD周期.Value = 0.01D  '0になることはない！
            NUD周期_DoValidated()
        End If
    End Sub

    Private Sub NUD周波数_KeyDown(sender As Object, e As KeyEventArgs) Handles NUD周波数.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True ' ビープ音を抑制
            If NUD周波数.Text.Trim() = "0" Then NUD周波数.Value = 100  '0になることはない！
            NUD周波数_DoValidated()
        End If
    End Sub

    Private Sub NUD周期_LostFocus(sender As Object, e As EventArgs) Handles NUD周期.LostFocus
        If NUD周期.Text.Trim() = "0" Then NUD周期.Value = 0.01D  '0になることはない！
        NUD周期_DoValidated()
    End Sub

    Private Sub NUD周波数_LostFocus(sender As Object, e As EventArgs) Handles NUD周波数.LostFocus
        If NUD周波数.Text.Trim() = "0" Then NUD周波数.Value = 100  '0になることはない！
        NUD周波数_DoValidated()
    End Sub

    ''' <summary>
    ''' Writes the interval from whichever field the radio buttons select, derives the other field,
    ''' then refreshes the duration label. A missing or non-positive value clears the interval and
    ''' blanks the other field.
    ''' </summary>
    Private Sub 時間データセット()
        If DT登録入力波一覧Now.Rows.Count > 0 Then
            With DT登録入力波一覧Now.Rows(0)
                If RB周期.Checked Then  'NUD周期からNUD周波数へ
                    If NUD周期.Value IsNot Nothing AndAlso NUD周期.Value > 0 Then
                        Dim d As Decimal = NUD周期.Value
                        .Item("データ間隔") = d   'Double

                        Dim 仮周波数 As Decimal = 1 / d
                        NUD周波数.Value = Math.Min(Math.Max(NUD周波数.Minimum, 仮周波数), NUD周波数.Maximum)
                    Else
                        .Item("データ間隔") = DBNull.Value
                        NUD周波数.Value = NUD周波数.Minimum
                        NUD周波数.Text = String.Empty
                    End If
                Else    'NUD周波数
                    If NUD周波数.Value IsNot Nothing AndAlso NUD周波数.Value > 0 Then
                        Dim d As Decimal = NUD周波数.Value
                        Dim 仮周期 As Decimal = 1 / d
                        .Item("データ間隔") = 仮周期  'Double

                        NUD周期.Value = Math.Min(Math.Max(NUD周期.Minimum, 仮周期), NUD周期.Maximum)
                    Else
                        .Item("データ間隔") = DBNull.Value
                        NUD周期.Value = NUD周期.Minimum
                        NUD周期.Text = String.Empty
                    End If
                End If
            End With
            入力波情報更新_継続時間()
        End If
    End Sub 'DT登録入力波一覧Now

    Private Sub RBデータ間隔_CheckedChanged(sender As Object, e As EventArgs) Handles RB周期.CheckedChanged, RB周波数.CheckedChanged
        Dim isTrue As Boolean = True
        ' Select Case True runs the first branch whose expression is True, so only the field for
        ' the checked mode is editable.
        Select Case isTrue
            Case RB周期.Checked  'RB周期 === NUD周期
                NUD周期.Enabled = True
                NUD周波数.Enabled = False
            Case RB周波数.Checked
                NUD周期.Enabled = False
                NUD周波数.Enabled = True
        End Select
    End Sub

    Private Sub CB使用データ範囲_CheckedChanged(sender As Object, e As EventArgs) Handles CB使用データ範囲.CheckedChanged
        ' Checked means "use all data", so the start and end controls are disabled.
        If CB使用データ範囲.Checked Then
            NUD使用データ範囲Start.Enabled = False
            NUD使用データ範囲End.Enabled = False
        Else  'Unchecked
            NUD使用データ範囲Start.Enabled = True
            NUD使用データ範囲End.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Records the chosen interval mode (1 = period, 2 = frequency) in row 0 of the shared settings
    ''' table.
    ''' </summary>
    Private Sub 戻るボタン_Click(sender As Object, e As EventArgs) Handles 戻るボタン.Click
        Dim isTrue As Boolean = True
        Select Case isTrue
            Case RB周期.Checked
                TOP画面.DS1.DT入力波設定(0)("RB_データ間隔") = 1
            Case RB周波数.Checked
                TOP画面.DS1.DT入力波設定(0)("RB_データ間隔") = 2
        End Select
    End Sub

    Private Sub Me_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        DT登録入力波一覧?.Dispose()
        DT登録入力波一覧Now?.Dispose()
        DT入力波?.Dispose()
    End Sub

    ''' <summary>
    ''' Registers the edited wave. The steps run in this order: license check, blank-row cleanup on
    ''' a copy, input validation, name conflict handling, metadata collection, range computation,
    ''' file write, list rebuild, and finally reselecting and reloading the saved wave.
    ''' </summary>
    Private Sub BT登録_Click(sender As Object, e As EventArgs) Handles BT登録.Click
        '20240914 TOP画面でもチェックしているが探査回避
        If Not TOP画面.ライセンスチェックor登録(TOP画面.ライセンス状態, Me) Then
            MessageBox.Show("ライセンスが有効でないため、新しい地震波の登録はできません。", "制限", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If DT入力波 Is Nothing Then
            MessageBox.Show("入力波データが初期化されていません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The cleaned copy provides the row count, peak and range bounds, while DT入力波 itself is
        ' what gets passed to the writer together with those bounds.
        Dim DT入力波_精査 As DataTable = 入力波データ精査(DT入力波)
        Dim DT入力波_精査_Rows_Count As Integer = If(DT入力波_精査 Is Nothing, 0, DT入力波_精査.Rows.Count)
        Dim isError As Boolean = ErrorCheck(DT入力波_精査_Rows_Count)
        If isError Then
            DT入力波_精査?.Dispose()
            Exit Sub
        End If

        '2. 登録名の処理
        Dim 登録名 As String = TB入力波登録名.Text
        ' Yes keeps the name so the write replaces the existing file. No switches to a free name
        ' from 登録名生成 and shows it. Cancel aborts the registration.
        If 登録名重複判定(登録名) Then
            Dim result As DialogResult = MessageBox.Show(登録名 & "は既に存在します。" & vbCrLf &
                                                         "上書きしますか？" & vbCrLf &
                                                         "名前を変えて登録する場合には「いいえ」を押してください。",
                                                             "登録", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            Select Case result
                Case DialogResult.Yes     '上書き登録

                Case DialogResult.No     '重複回避
                    登録名 = 登録名生成(登録名)
                    TB入力波登録名.Text = 登録名
                Case DialogResult.Cancel     '中止
                    DT入力波_精査?.Dispose()
                    Exit Sub
            End Select
        End If

        '3. WaveTypeの処理
        Dim 波の種類 As String = CB入力波種類.Text

        '4. dTの処理
        Dim 計算結果データ間隔 As Double = NUD周期.Value

        '5. maxAcceleration の処理
        Dim 最大加速度 As Double = 0
        If DT入力波_精査 IsNot Nothing AndAlso DT入力波_精査.Rows.Count > 0 Then
            Dim _max As Object = DT入力波_精査.Compute("MAX(加速度)", Nothing)
            Dim _min As Object = DT入力波_精査.Compute("MIN(加速度)", Nothing)
            Dim maxAcceleration As Double = If(IsDBNull(_max) OrElse _max Is Nothing, 0, Convert.ToDouble(_max))
            Dim minAcceleration As Double = If(IsDBNull(_min) OrElse _min Is Nothing, 0, Convert.ToDouble(_min))
            最大加速度 = Math.Max(Math.Abs(maxAcceleration), Math.Abs(minAcceleration))  'ただの数値
        End If

        '6. DataInformation の処理
        Dim ユーザーメモ As String = TBユーザーメモ.Text


        '8. start と end の処理
        Dim 計算条件1データ数 As Integer = If(DT入力波_精査 Is Nothing, 0, DT入力波_精査.Rows.Count)
        Dim 時刻歴入力波_開始Noi As Integer
        Dim 時刻歴入力波_終了Noi As Integer
        ' Bounds are 0-based. With the box checked and 10 rows they are 0..9. Unchecked with start
        ' 3 and end 20 on 10 rows, they become 2..9. If start passes end, start is pulled down to
        ' end.
        If CB使用データ範囲.Checked Then
            時刻歴入力波_開始Noi = 0
            時刻歴入力波_終了Noi = Math.Max(計算条件1データ数 - 1, 0) 'None時や初期時を考慮
        Else
            時刻歴入力波_開始Noi = Math.Max(CInt(NUD使用データ範囲Start.Value), 1) - 1
            時刻歴入力波_終了Noi = Math.Min(CInt(NUD使用データ範囲End.Value), 計算条件1データ数) - 1
            If 時刻歴入力波_開始Noi > 時刻歴入力波_終了Noi Then 時刻歴入力波_開始Noi = 時刻歴入力波_終了Noi 'array番号で行う
        End If

        ' The writer receives the registration name, type, interval, peak, memo and the 0-based
        ' bounds.
        Mod_FileReaWrite.FileWrite入力波登録(DT入力波, TOP画面.WavePath, 時刻歴入力波_開始Noi, 時刻歴入力波_終了Noi,
                                           登録名, 波の種類, 計算結果データ間隔, 最大加速度, ユーザーメモ)


        ' The list is reread from disk so it includes the new file. ROW検索 returns -999 when the
        ' name is absent, which skips the highlight.
        Call 登録入力波一覧作成()

        '登録したデータを強調表示する
        Dim index As Integer = DGV登録入力波一覧ROW検索(登録名)
        If 0 <= index AndAlso index <= DGV登録入力波一覧.Rows.Count - 1 Then
            DGV登録入力波一覧.CurrentCell = DGV登録入力波一覧.Item(1, index)
        End If
        '登録データ更新反映 Button登録済み入力波再呼び出し_Click

        Call 既存データ読込(index)  '登録データの可視化

        DT入力波_精査?.Dispose()
    End Sub
    ''' <summary>
    ''' Collects every problem into one message box and returns True when any exists. The range
    ''' checks run only when "use all data" is unchecked.
    ''' </summary>
    Private Function ErrorCheck(DT入力波_精査_Rows_Count As Integer) As Boolean
        Dim isError As Boolean
        Dim errMsg As String = ""

        If DT入力波_精査_Rows_Count = 0 Then errMsg &= "加速度のデータがありません." & vbCr
        If TB入力波登録名.Text = "" Then errMsg &= "入力波登録名を入力してください." & vbCr
        If CB入力波種類.Text = "" Then errMsg &= "入力波種類を入力してください." & vbCr
        If RB周期.Checked Then
            ' Only the field of the active mode is checked, and it must be non-zero.
            If Not (IsNumeric(NUD周期.Value) AndAlso (CDbl(NUD周期.Value) <> 0)) Then errMsg &= "周期を入力してください." & vbCr
        ElseIf RB周波数.Checked Then
            If Not (IsNumeric(NUD周波数.Value) AndAlso (CDbl(NUD周波数.Value) <> 0)) Then errMsg &= "周波数を入力してください." & vbCr
        End If

        '使用データ範囲が使用されるので
        Dim RowsCount As Integer = If(DT入力波 Is Nothing, 0, DT入力波.Rows.Count)
        If Not CB使用データ範囲.Checked Then  'チェックが入っていない場合false
            If IsNumeric(NUD使用データ範囲Start.Value) Then
                If NUD使用データ範囲Start.Value <= 0 OrElse NUD使用データ範囲Start.Value > RowsCount Then errMsg &= "使用する周期範囲の開始Noは1～" & RowsCount.ToString & "の値を入力、または全てのデータを使用するにチェックを入れてください." & vbCr
            Else
                errMsg &= "使用する周期範囲の開始Noを入力、または全てのデータを使用するにチェックを入れてください." & vbCr
            End If
            If IsNumeric(NUD使用データ範囲End.Value) Then
                If NUD使用データ範囲End.Value <= 0 OrElse NUD使用データ範囲End.Value > RowsCount Then errMsg &= "使用する周期範囲の終了Noは1～" & RowsCount.ToString & "の値を入力、または全てのデータを使用するにチェックを入れてください." & vbCr
            Else
                errMsg &= "使用する周期範囲の終了Noを入力、または全てのデータを使用するにチェックを入れてください." & vbCr
            End If
            If (IsNumeric(NUD使用データ範囲Start.Value) AndAlso IsNumeric(NUD使用データ範囲End.Value)) AndAlso (NUD使用データ範囲Start.Value > NUD使用データ範囲End.Value) Then errMsg &= "使用する周期範囲は開始No≦終了Noとなるように入力してください." & vbCr
        End If


        If errMsg <> "" Then
            MessageBox.Show(errMsg, "未入力", MessageBoxButtons.OK, MessageBoxIcon.Error)
            isError = True
        Else
            isError = False
        End If

        Return isError
    End Function
    ''' <summary>
    ''' Returns a copy of the table, scanned from the bottom. Blank acceleration rows are removed
    ''' until the first filled row is met; every blank above it becomes 0.0. e.g. [blank, 1.0,
    ''' blank, 2.0, blank, blank] becomes [0, 1.0, 0, 2.0]. A table with one column is treated as
    ''' all blank and ends up empty.
    ''' </summary>
    Private Shared Function 入力波データ精査(dt As DataTable) As DataTable
        '先頭の空白行、中間の空白行(全てに空がある場合のみ）、末尾の空白行がある場合に利用
        '利用しても0行の場合もある ※nothing?応答なしなら自己解決
        If dt Is Nothing Then Return Nothing
        Dim dt_copy As DataTable = dt.Copy()

        Dim foundNullAt_Col0_or_Col1_or_Minus As Boolean = False
        For r As Integer = dt_copy.Rows.Count - 1 To 0 Step -1 ' 逆順にループ
            Dim row As DataRow = dt_copy.Rows(r)
            Dim is_Col0_and_Col1_isNullOR As Boolean = True
            If dt_copy.Columns.Count > 1 Then  '列数が多い場合
                is_Col0_and_Col1_isNullOR = row.IsNull(1) OrElse String.IsNullOrWhiteSpace(row(1).ToString())
            End If
            If is_Col0_and_Col1_isNullOR Then  'どちらかがnullなら
                If Not foundNullAt_Col0_or_Col1_or_Minus Then
                    dt_copy.Rows.RemoveAt(r)  'データに穴がある or 穴は全行で1か所です
                Else
                    If dt_copy.Columns.Count > 1 Then row(1) = 0.0
                End If
            Else 'isValid, 一つも空白になっていないなら ※else if価値はない
                foundNullAt_Col0_or_Col1_or_Minus = True
            End If
        Next
        Return dt_copy
    End Function 'datatable精査

    ''' <summary>
    ''' Rebuilds the registered-wave list from every .trw file under the wave folder, including
    ''' subfolders. When the folder is missing, only a message is shown and the current list stays
    ''' as it is.
    ''' </summary>
    Public Sub 登録入力波一覧作成()
        '登録ボタン内から呼ぶ用
        If Not Directory.Exists(TOP画面.WavePath) Then
            MessageBox.Show("指定された波形フォルダが存在しません: " & TOP画面.WavePath,
                "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' すべての .trw ファイルを取得 
        Dim trwFiles() As String = Directory.GetFiles(TOP画面.WavePath, "*.trw", SearchOption.AllDirectories)

        ' 以降は統合して読込
        DGV登録入力波一覧.DataSource = Nothing
        DT登録入力波一覧?.Dispose()

        ' The shared table in DS0 is refilled first, so the main screen sees the same list; the
        ' local copy bound below is taken from it afterwards.
        TOP画面.DS0.DT登録入力波一覧.Rows.Clear()
        For i = 0 To UBound(trwFiles)
            Try
                ' FileStreamを使ってファイルを読み込む
                Using fs As FileStream = New FileStream(trwFiles(i), FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                    Using sr As StreamReader = New StreamReader(fs, System.Text.Encoding.GetEncoding("Shift_JIS"))
                        ' 以降、sr を使用してファイルを読み込む操作を行う
                        If sr.ReadLine = "trw-file" Then

                            ' Files that cannot be opened or read are skipped silently, so one bad
                            ' file does not stop the rebuild.
                            Dim dr = TOP画面.DS0.DT登録入力波一覧.NewRow

                            dr("ファイル名") = Path.GetFileName(trwFiles(i))
                            dr("登録名") = sr.ReadLine
                            dr("波の種類") = sr.ReadLine
                            dr("データ間隔") = sr.ReadLine
                            dr("データ数") = sr.ReadLine
                            dr("最大加速度") = sr.ReadLine
                            dr("ユーザーメモ") = sr.ReadLine

                            TOP画面.DS0.DT登録入力波一覧.Rows.Add(dr)
                        End If
                    End Using
                End Using
            Catch ex As Exception
                ' エラー処理
            End Try
        Next


        DT登録入力波一覧 = TOP画面.DS0.DT登録入力波一覧.Copy
        DGV登録入力波一覧.DataSource = DT登録入力波一覧
    End Sub

    ''' <summary>
    ''' Plots DT入力波 as a line against row number when the metadata has a numeric peak. Otherwise the
    ''' chart is unbound and its border hidden. Both paths refresh the info labels.
    ''' </summary>
    Private Sub グラフ描画()
        ' データとテーブルの存在チェックを統合
        Dim hasData = DT入力波 IsNot Nothing AndAlso DT入力波.Rows.Count > 0
        Dim hasTable = DT登録入力波一覧Now IsNot Nothing AndAlso DT登録入力波一覧Now.Rows.Count > 0

        If hasData AndAlso hasTable AndAlso IsNumeric(DT登録入力波一覧Now(0)("最大加速度")) Then
            Dim maxAcceleration As Double = DT登録入力波一覧Now(0)("最大加速度")
            Dim ExtractCount As Integer = DT登録入力波一覧Now(0)("データ数")
            ' The Y axis is symmetric at ±OptimumLimit, derived from the peak, and the X axis runs
            ' from 0 to the row count. The interval derived from the peak sets Y spacing and the
            ' one derived from the count sets X spacing.
            Dim OptimumLimit As Double = Mod_func.CeilingMath5(maxAcceleration, 1)
            Dim OptimumIntervalX As Double = Mod_func.ChartInterval234(OptimumLimit)
            Dim OptimumIntervalY As Double = Mod_func.ChartInterval234(ExtractCount)


            With Chart入力波
                ' 軸を表示
                .ChartAreas(0).BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Solid

                ' データソース設定
                .DataSource = Nothing
                .DataSource = DT入力波
                .Series(0).YValueMembers = "加速度"
                .Series(0).XValueMember = "No"

                ' 軸設定
                .ChartAreas(0).AxisY.Maximum = OptimumLimit
                .ChartAreas(0).AxisY.Minimum = -OptimumLimit
                .ChartAreas(0).AxisX.Maximum = ExtractCount
                .ChartAreas(0).AxisX.Minimum = 0
                .ChartAreas(0).AxisY.Interval = OptimumIntervalX
                .ChartAreas(0).AxisX.Interval = OptimumIntervalY
                .Refresh()
            End With
        Else
            With Chart入力波
                '軸を消す
                .ChartAreas(0).BorderDashStyle = DataVisualization.Charting.ChartDashStyle.NotSet
                .DataSource = Nothing
            End With
        End If

        入力波情報更新()
    End Sub

    ''' <summary>
    ''' Shows max, min and count of DT入力波. An all-blank column shows 0.000 because DBNull extremes
    ''' are treated as 0; with no table or no rows, dashes are shown.
    ''' </summary>
    Private Sub 入力波情報更新()
        If DT入力波 IsNot Nothing AndAlso DT入力波.Rows.Count > 0 Then
            Dim _max As Object = DT入力波.Compute("MAX(加速度)", Nothing)
            Dim _min As Object = DT入力波.Compute("MIN(加速度)", Nothing)
            Dim maxAcceleration As Double = If(IsDBNull(_max) OrElse _max Is Nothing, 0, Convert.ToDouble(_max))
            Dim minAcceleration As Double = If(IsDBNull(_min) OrElse _min Is Nothing, 0, Convert.ToDouble(_min))
            Label加速度MAX.Text = "加速度MAX : " & maxAcceleration.ToString("0.000") & "(m/s2)"
            Label加速度MIN.Text = "加速度MIN : " & minAcceleration.ToString("0.000") & "(m/s2)"
            Labelデータ数.Text = "データ数  : " & DT入力波.Rows.Count
        Else
            Label加速度MAX.Text = "加速度MAX : -"
            Label加速度MIN.Text = "加速度MIN : -"
            Labelデータ数.Text = "データ数  : -"
        End If
        入力波情報更新_継続時間()
    End Sub
    ''' <summary>
    ''' Duration = rows × interval, e.g. 2000 rows × 0.01 s = 20 s. When the interval is not numeric
    ''' the label keeps its previous text.
    ''' </summary>
    Private Sub 入力波情報更新_継続時間()
        Dim hasTable = DT登録入力波一覧Now IsNot Nothing AndAlso DT登録入力波一覧Now.Rows.Count > 0
        If DT入力波 IsNot Nothing AndAlso DT入力波.Rows.Count > 0 AndAlso hasTable Then
            If IsNumeric(DT登録入力波一覧Now(0)("データ間隔")) Then
                Label継続時間.Text = "継続時間  : " & (DT入力波.Rows.Count * CDbl(DT登録入力波一覧Now(0)("データ間隔"))) & "(s)"
            End If
        Else
            Label継続時間.Text = "継続時間  : -"
        End If
    End Sub

    ''' <summary>
    ''' Loads a registered wave by list row. The file name is built from the row's 登録名 plus ".trw",
    ''' and the reader is given DT入力波 and DT登録入力波一覧Now to fill. An out-of-range index such as -999
    ''' unbinds the grid instead.
    ''' </summary>
    Private Sub 既存データ読込(ROWi As Integer)
        If DGV登録入力波一覧.Rows.Count > 0 AndAlso ROWi >= 0 AndAlso ROWi <= DGV登録入力波一覧.Rows.Count - 1 Then
            Dim 読込ファイル名 As String = If(DGV登録入力波一覧.Item("登録名", ROWi).Value?.ToString(), "")
            Mod_FileReaWrite.FileRead入力波(読込ファイル名 & ".trw", TOP画面.WavePath, DT入力波, DT登録入力波一覧Now)
            DGV入力波.DataSource = DT入力波
        Else
            DGV入力波.DataSource = Nothing
        End If

        Call 諸値_既存インポート(ROWi)
        グラフ描画()
    End Sub
    ''' <summary>
    ''' Copies the selected list row into the metadata row and the edit controls. データ数 and 最大加速度 are
    ''' recomputed from the loaded samples rather than taken from the list; the peak defaults to 10
    ''' when there are no rows.
    ''' </summary>
    Private Sub 諸値_既存インポート(ROWi As Integer)
        Dim maxAcceleration As Double = 10 '初期値
        If DT入力波 IsNot Nothing AndAlso DT入力波.Rows.Count >= 1 Then
            Dim _max As Object = DT入力波.Compute("MAX(加速度)", Nothing)
            Dim _min As Object = DT入力波.Compute("MIN(加速度)", Nothing)
            Dim maxValue As Double = If(IsDBNull(_max) OrElse _max Is Nothing, 0, Convert.ToDouble(_max))
            Dim minValue As Double = If(IsDBNull(_min) OrElse _min Is Nothing, 0, Convert.ToDouble(_min))
            maxAcceleration = Math.Max(Math.Abs(maxValue), Math.Abs(minValue))  'ただの数値
            NUD使用データ範囲Start.Minimum = 1
            NUD使用データ範囲Start.Maximum = DT入力波.Rows.Count
            NUD使用データ範囲Start.Value = 1
            NUD使用データ範囲End.Minimum = 1
            NUD使用データ範囲End.Maximum = DT入力波.Rows.Count
            NUD使用データ範囲End.Value = DT入力波.Rows.Count

        Else 'Noneの場合リセット 
            NUD使用データ範囲Start.Minimum = 1
            NUD使用データ範囲Start.Maximum = 1000
            NUD使用データ範囲Start.Value = 1
            NUD使用データ範囲End.Minimum = 1
            NUD使用データ範囲End.Maximum = 1000
            NUD使用データ範囲End.Value = 1
        End If

        Dim isDT登録入力波一覧Now As Boolean = DT登録入力波一覧Now IsNot Nothing AndAlso DT登録入力波一覧Now.Rows.Count > 0
        Dim isDGV登録入力波一覧 As Boolean = DGV登録入力波一覧.Rows.Count > 0 AndAlso (ROWi >= 0 AndAlso ROWi <= DGV登録入力波一覧.Rows.Count - 1)

        If isDT登録入力波一覧Now AndAlso isDGV登録入力波一覧 Then
            DT登録入力波一覧Now(0)("ファイル名") = If(DGV登録入力波一覧.Item("ファイル名", ROWi).Value, DBNull.Value)
            DT登録入力波一覧Now(0)("登録名") = If(DGV登録入力波一覧.Item("登録名", ROWi).Value, DBNull.Value)
            DT登録入力波一覧Now(0)("波の種類") = If(DGV登録入力波一覧.Item("波の種類", ROWi).Value, DBNull.Value)
            DT登録入力波一覧Now(0)("データ間隔") = If(DGV登録入力波一覧.Item("データ間隔", ROWi).Value, DBNull.Value)
            DT登録入力波一覧Now(0)("データ数") = If(DT入力波 IsNot Nothing, DT入力波.Rows.Count, 0)
            DT登録入力波一覧Now(0)("最大加速度") = maxAcceleration
            DT登録入力波一覧Now(0)("ユーザーメモ") = If(DGV登録入力波一覧.Item("ユーザーメモ", ROWi).Value, DBNull.Value)

            TB入力波登録名.Text = If(DGV登録入力波一覧.Item("登録名", ROWi).Value?.ToString(), "") '入力波登録名
            TBユーザーメモ.Text = If(DGV登録入力波一覧.Item("ユーザーメモ", ROWi).Value?.ToString(), "") 'ユーザーメモ
            CB入力波種類.Text = If(DGV登録入力波一覧.Item("波の種類", ROWi).Value?.ToString(), "") '波の種類

            Dim T As Double = 0
            ' Only a positive interval updates the fields, e.g. 0.02 s gives 50 Hz.
            If DGV登録入力波一覧.Item("データ間隔", ROWi).Value IsNot Nothing AndAlso Double.TryParse(DGV登録入力波一覧.Item("データ間隔", ROWi).Value.ToString, T) AndAlso T > 0 Then
                NUD周期.Value = T
                NUD周波数.Value = 1 / T
            End If

            RB周期.Checked = True
            RB周波数.Checked = False

            CB使用データ範囲.Checked = True
        End If
    End Sub 'DT登録入力波一覧Now

    ''' <summary>
    ''' Makes any clicked cell current (right clicks included, so the context menu acts on it) and
    ''' remembers its wave name and column for restoring after a sort.
    ''' </summary>
    Private Sub DGV登録入力波一覧_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DGV登録入力波一覧.CellMouseDown
        If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then
            DGV登録入力波一覧.CurrentCell = DGV登録入力波一覧.Item(e.ColumnIndex, e.RowIndex)

            DGV選択中登録名 = If(DGV登録入力波一覧.Item("登録名", e.RowIndex).Value?.ToString(), "")
            DGV選択中COL = e.ColumnIndex  '最後処理	
            DGV登録入力波一覧.Refresh()  'DGV強調表示反映
        End If
    End Sub 'DT登録入力波一覧Now
    ''' <summary>
    ''' Clears every row's background and then colors only the given row, after checking that both
    ''' indices are inside the grid.
    ''' </summary>
    Private Sub DGV登録入力波一覧_強調表示(COL As Integer, ROW As Integer)
        '' 選択されている行を強調表示
        If ROW >= 0 AndAlso ROW <= DGV登録入力波一覧.Rows.Count - 1 AndAlso
                COL >= 0 AndAlso COL <= DGV登録入力波一覧.Columns.Count - 1 Then  '行が存在している場合
            DGV登録入力波一覧.CurrentCell = DGV登録入力波一覧.Item(COL, ROW)

            For i = 0 To DGV登録入力波一覧.Rows.Count - 1
                DGV登録入力波一覧.Rows(i).DefaultCellStyle.BackColor = Nothing  '背景色の初期化
            Next
            DGV登録入力波一覧.Rows(ROW).DefaultCellStyle.BackColor = Color.LightSkyBlue
        End If
    End Sub

    ''' <summary>
    ''' The list's menu acts on the current cell, so it is not opened when there is none.
    ''' </summary>
    Private Sub ContextMenuStrip登録入力波一覧_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip登録入力波一覧.Opening
        If DGV登録入力波一覧.CurrentCell Is Nothing Then e.Cancel = True
    End Sub

    Private Sub データ取得ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles データ取得ToolStripMenuItem.Click
        If DGV登録入力波一覧.CurrentCell IsNot Nothing Then
            Call 既存データ読込(DGV登録入力波一覧.CurrentCell.RowIndex)
        End If
    End Sub

    ''' <summary>
    ''' Deletes the current row's .trw file after a confirmation that defaults to Cancel, then
    ''' rereads the list and clears the selection and any pending copy name.
    ''' </summary>
    Private Sub ToolStripMenuItem削除_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem削除.Click
        If DGV登録入力波一覧.CurrentCell IsNot Nothing Then
            Dim 読込ファイル名 As String = If(DGV登録入力波一覧.Item("登録名", DGV登録入力波一覧.CurrentCell.RowIndex).Value?.ToString(), "")
            If Not String.IsNullOrEmpty(読込ファイル名) Then
                If MessageBox.Show(読込ファイル名 & "を削除してよろしいですか？", "確認", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                End If
                Dim filePath As String = Mod_FileReaWrite.TRWファイルパス(TOP画面.WavePath, 読込ファイル名 & ".trw")
                If File.Exists(filePath) Then
                    My.Computer.FileSystem.DeleteFile(filePath)
                End If

                登録入力波一覧作成()
                DGV登録入力波一覧.CurrentCell = Nothing  '全解除
                コピー登録名 = Nothing
            End If
        End If
    End Sub
    Private Sub CopyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyToolStripMenuItem.Click
        If DGV登録入力波一覧.CurrentCell IsNot Nothing Then
            コピー登録名 = If(DGV登録入力波一覧.Item("登録名", DGV登録入力波一覧.CurrentCell.RowIndex).Value?.ToString(), "")
        End If
    End Sub
    ''' <summary>
    ''' Duplicates the copied wave's file under a free name from 登録名生成, placing it directly in the
    ''' wave folder, then passes the new name to FileChange and rereads the list.
    ''' </summary>
    Private Sub PasteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PasteToolStripMenuItem.Click
        If Not String.IsNullOrEmpty(コピー登録名) Then
            Dim 登録指定名 = 登録名生成(コピー登録名)

            Dim コピー元ファイルPATH As String = Mod_FileReaWrite.TRWファイルパス(TOP画面.WavePath, コピー登録名 & ".trw")
            Dim コピー先ファイルPATH As String = Path.Combine(TOP画面.WavePath, 登録指定名 & ".trw")

            If IO.File.Exists(コピー元ファイルPATH) Then
                My.Computer.FileSystem.CopyFile(コピー元ファイルPATH, コピー先ファイルPATH, True)
                Mod_FileReaWrite.FileChange(登録指定名, TOP画面.WavePath, 1, 登録指定名)

                登録入力波一覧作成()
                DGV登録入力波一覧.CurrentCell = Nothing  '全解除
                コピー登録名 = Nothing
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns a name not present in the list. "Wave" becomes "Wave(1)" if that is free. "Wave(1)"
    ''' or a name already ending in "(3)" is retried with the number raised by 1 up to 100. A name
    ''' ending ")" without "(" gets "_Copy", and "NewWave" is returned after 100 misses.
    ''' </summary>
    Private Function 登録名生成(元名 As String) As String
        If Not 登録名重複判定(元名) Then Return 元名

        Dim 欲しい登録名 As String = 元名
        If Strings.Right(元名, 1) <> ")" Then
            欲しい登録名 = 元名 & "(1)"
            If Not 登録名重複判定(欲しい登録名) Then Return 欲しい登録名
        End If

        Dim idx As Integer = InStrRev(欲しい登録名, "(")
        If idx <= 0 Then
            Return 元名 & "_Copy"
        Else
            ' The text between the last "(" and the final ")", e.g. "12" for "A(12)"; idx is the
            ' 1-based position of "(".
            Dim trailingNumberStr As String = 欲しい登録名.Substring(idx, 欲しい登録名.Length - idx - 1)
            Dim trailingNumber As Integer
            If Not Integer.TryParse(trailingNumberStr.ToString, trailingNumber) Then
                欲しい登録名 &= "(1)"
                If Not 登録名重複判定(欲しい登録名) Then Return 欲しい登録名
            End If

            ' Incrementally find a unique registration name
            For i As Integer = 1 To 100
                Dim newTrailingNumberStr As String = (trailingNumber + i).ToString()
                If trailingNumberStr <> newTrailingNumberStr Then
                    欲しい登録名 = 欲しい登録名.Substring(0, idx - 1) & "(" & newTrailingNumberStr & ")"
                    If Not 登録名重複判定(欲しい登録名) Then Return 欲しい登録名
                End If
            Next
            ' If all attempts fail, return a default unique name
            Return "NewWave"
        End If
    End Function
    ''' <summary>
    ''' Exact, case-sensitive match against the 登録名 column of the displayed list, not against files
    ''' on disk.
    ''' </summary>
    Private Function 登録名重複判定(登録名 As String) As Boolean
        For i = 0 To DGV登録入力波一覧.Rows.Count - 1
            Dim 読込ファイル名 As String = DGV登録入力波一覧.Item("登録名", i).Value?.ToString()
            If 読込ファイル名 IsNot Nothing AndAlso 読込ファイル名 = 登録名 Then Return True
        Next
        Return False
    End Function
    ''' <summary>
    ''' Returns -999 when not found; callers test the range before using the index.
    ''' </summary>
    Private Function DGV登録入力波一覧ROW検索(登録名 As String) As Integer
        For i = 0 To DGV登録入力波一覧.Rows.Count - 1
            Dim 読込ファイル名 As String = DGV登録入力波一覧.Item("登録名", i).Value?.ToString()
            If 読込ファイル名 IsNot Nothing AndAlso 読込ファイル名 = 登録名 Then Return i
        Next
        Return -999
    End Function

    ''' <summary>
    ''' Re-sorting moves rows, so the current cell is put back on the remembered wave. The column
    ''' falls back to 0 when the stored one is out of range, and the selection is cleared when the
    ''' wave is gone.
    ''' </summary>
    Private Sub DGV登録入力波一覧_Sorted(sender As Object, e As EventArgs) Handles DGV登録入力波一覧.Sorted
        For i = 0 To DGV登録入力波一覧.Rows.Count - 1
            Dim 登録名 As String = DGV登録入力波一覧.Item("登録名", i).Value?.ToString()
            If 登録名 IsNot Nothing AndAlso 登録名 = DGV選択中登録名 Then
                Dim nowCOL = If(DGV選択中COL < 0 OrElse DGV選択中COL >= DGV登録入力波一覧.Columns.Count, 0, DGV選択中COL)
                DGV登録入力波一覧.CurrentCell = DGV登録入力波一覧.Item(nowCOL, i)
                Exit Sub
            End If
        Next
        DGV登録入力波一覧.CurrentCell = Nothing  '全解除
    End Sub
    ''' <summary>
    ''' Copies the whole sample grid. FullColumnSelect requires non-sortable columns, so sorting is
    ''' switched off around the copy and restored afterwards.
    ''' </summary>
    Private Sub すべてコピーToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles すべてコピーToolStripMenuItem.Click
        If DGV入力波.Rows.Count = 0 OrElse DGV入力波.Columns.Count < 2 Then Exit Sub  '両列から何かある
        Clipboard.Clear()  '初期化またはコピーすることのない空白
        Threading.Thread.Sleep(100)
        DGV入力波.Columns("No").SortMode = DataGridViewColumnSortMode.NotSortable  '列ヘッダをクリックした際に処理を無視する
        DGV入力波.Columns("加速度").SortMode = DataGridViewColumnSortMode.NotSortable  '列ヘッダをクリックした際に処理を無視する
        DGV入力波.SelectionMode = DataGridViewSelectionMode.FullColumnSelect '列全体(ゴースト含む)を選択
        DGV入力波.CurrentCell = DGV入力波.Item(1, 0)  '何かしら一つを選択しなければ反応しない？なぜ？
        クリップボードコピー()
        DGV入力波.SelectionMode = DataGridViewSelectionMode.CellSelect  '選択解除		
        DGV入力波.Columns("No").SortMode = DataGridViewColumnSortMode.Automatic '列ヘッダをクリックした際に処理を無視する解除
        DGV入力波.Columns("加速度").SortMode = DataGridViewColumnSortMode.Automatic '列ヘッダをクリックした際に処理を無視する解除
        MessageBox.Show("クリップボードに値をコピーしました。", "コピー", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    Private Sub TSM_Item_コピー_Click(sender As Object, e As EventArgs) Handles TSM_Item_コピー.Click
        クリップボードコピー()
    End Sub

    Private Sub TSM_Item_貼り付け_Click(sender As Object, e As EventArgs) Handles TSM_Item_貼り付け.Click
        DGV入力波_貼り付け()
        Call 諸値_貼り付けインポート()
        グラフ描画()
        入力波情報更新()
    End Sub

    ''' <summary>
    ''' Builds tab-separated text from the selected cells in row-major order. The text spans the
    ''' selection's bounding rectangle; an unselected cell in it is left empty.
    ''' </summary>
    Private Sub クリップボードコピー()
        Dim dt As DataTable = New DataTable
        If DGV入力波.SelectedCells.Count > 0 Then
            Dim selectedCells = DGV入力波.SelectedCells
            dt.Columns.Add("col", GetType(Integer))
            dt.Columns.Add("row", GetType(Integer))
            dt.Columns.Add("val", GetType(Object))
            For r As Integer = 0 To selectedCells.Count - 1
                Dim dr As DataRow = dt.NewRow
                dr("col") = selectedCells(r).ColumnIndex
                dr("row") = selectedCells(r).RowIndex
                dr("val") = If(selectedCells(r).Value, "")
                dt.Rows.Add(dr)
            Next

            '行優先でソート
            Dim rows() As DataRow = dt.Select(Nothing, "row ASC , col ASC")
            Dim sb = New System.Text.StringBuilder
            ' rows is sorted by row then column, so its first and last entries bound the row
            ' range. e.g. columns 0..1 give colRange 2.
            Dim rowMin As Integer = rows(0)("row")
            Dim rowMax As Integer = rows(selectedCells.Count - 1)("row")
            Dim colMin As Integer = dt.Compute("MIN(col)", "")
            Dim colRange As Integer = dt.Compute("MAX(col)", "") - colMin + 1

            Dim idx As Integer = 0
            For r As Integer = rowMin To rowMax
                For c As Integer = 1 To colRange
                    ' idx walks the sorted list in step with the rectangle, so each selected cell
                    ' is emitted exactly once at its position.
                    If idx <= rows.Length - 1 AndAlso rows(idx)("row") = r AndAlso rows(idx)("col") = colMin + c - 1 Then
                        sb.Append(If(rows(idx)("val")?.ToString(), ""))
                        idx += 1
                    End If
                    If c < colRange Then sb.Append(ChrW(Keys.Tab)) '指定列ないなら、セルを区切る(Tab)
                Next
                If r < rowMax Then sb.Append(ChrW(Keys.Enter)) '行を区切る(改行)
            Next

            Clipboard.Clear()
            If sb.Length > 0 Then
                System.Threading.Thread.Sleep(100)
                Clipboard.SetText(sb.ToString())
            End If
        End If
        dt.Dispose()
    End Sub 'クリップボードに転写

    ''' <summary>
    ''' Clicking a cell in column 0 selects its whole row. Other columns keep plain cell selection.
    ''' The flag stops the selection changes made here from re-entering.
    ''' </summary>
    Private Sub DGV入力波_SelectionChanged(sender As Object, e As EventArgs) Handles DGV入力波.SelectionChanged
        If Not isRising AndAlso Not isDGV入力波Selecting Then
            Try
                isDGV入力波Selecting = True

                ' 0列目の選択状態を取得し、同行の他セルを手動で選択状態にする(0列目以外を選択してもセル単位で選択になるよう)
                Dim selectedRows = DGV入力波.SelectedCells.Cast(Of DataGridViewCell)() _
                        .Where(Function(c) c.ColumnIndex = 0) _
                        .Select(Function(c) c.RowIndex) _
                        .Distinct()

                For Each rowIndex In selectedRows
                    If rowIndex >= 0 AndAlso rowIndex <= DGV入力波.Rows.Count - 1 Then
                        For Each cell As DataGridViewCell In DGV入力波.Rows(rowIndex).Cells
                            cell.Selected = True
                        Next
                    End If
                Next

            Finally '最後
                isDGV入力波Selecting = False
            End Try
        End If
    End Sub

    Private Sub DGV入力波_KeyDown(sender As Object, e As KeyEventArgs) Handles DGV入力波.KeyDown
        Dim isTrue As Boolean = True
        Select Case isTrue
            ' Ctrl+V pastes and Delete blanks cells. Each value set in a bound cell raises
            ' CellValueChanged, which recomputes the metadata and the chart.
            Case e.Control AndAlso e.KeyCode = Keys.V
                DGV入力波_貼り付け()
                e.Handled = True
            Case e.KeyCode = Keys.Delete
                DGV入力波_削除()
                e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Typed text in an editable column that is not a number is stored as DBNull and the editor
    ''' text is cleared. Empty text is left to the grid's default parsing.
    ''' </summary>
    Private Sub DGV入力波_CellParsing(sender As Object, e As DataGridViewCellParsingEventArgs) Handles DGV入力波.CellParsing
        If Not isRising Then
            If e.ColumnIndex <> 0 AndAlso Not DGV入力波.Columns(e.ColumnIndex).ReadOnly Then  '編集可能な列に対して処理を行う
                If e.Value IsNot Nothing AndAlso TypeOf e.Value Is String Then  '入力が文字列の場合(aを入力してもbackspaceとかできる) Is DBNullなのか
                    Dim inputValue As String = CStr(e.Value).Trim()
                    Dim parsedValue As Double
                    If Not String.IsNullOrEmpty(inputValue) AndAlso Not Double.TryParse(inputValue, parsedValue) Then
                        If e.RowIndex >= 0 AndAlso e.RowIndex <= DGV入力波.Rows.Count - 1 Then
                            DGV入力波.Item(e.ColumnIndex, e.RowIndex).Value = DBNull.Value
                            If DGV入力波.EditingControl IsNot Nothing Then DGV入力波.EditingControl.Text = String.Empty
                            e.ParsingApplied = True
                        End If
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Any committed edit outside the row-number column recomputes the count, peak, range, chart
    ''' and labels.
    ''' </summary>
    Private Sub DGV入力波_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DGV入力波.CellValueChanged
        If Not isRising Then
            If 0 <= e.RowIndex AndAlso 0 < e.ColumnIndex Then   '起動後に処理 '0 = No
                Call 諸値_貼り付けインポート()
                グラフ描画()
                入力波情報更新()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Deletes every row that has a selected cell, after confirmation, but refuses when that would
    ''' remove all rows. Remaining rows are then renumbered.
    ''' </summary>
    Private Sub 行の削除ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 行の削除ToolStripMenuItem.Click
        If DT入力波 Is Nothing OrElse DT入力波.Rows.Count = 0 Then
            Exit Sub
        End If

        ' 削除対象の行インデックスをリストで取得 (重複を除去し、降順ソート)
        Dim toDelete = DGV入力波.SelectedCells.Cast(Of DataGridViewCell)() _
        .Select(Function(c) c.RowIndex).Distinct() _
        .OrderByDescending(Function(r) r)
        Dim selectedRowIndexes As List(Of Integer) = toDelete.ToList()

        If selectedRowIndexes.Count = 0 Then '選択なし
            Exit Sub
        End If

        ' 全行削除を防ぐチェック
        If DT入力波.Rows.Count <= selectedRowIndexes.Count Then
            MessageBox.Show("すべての行を削除することはできません。最低1行は残してください。",
                            "削除不可", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If MessageBox.Show($"{selectedRowIndexes.Count} 行のデータを削除します。よろしいですか？",
                       "削除の確認", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        ' 描画を一時停止し、シフト操作とイベント発火を抑制
        DGV入力波.SuspendLayout()
        isDGV入力波Selecting = True  '選択操作無効 行削除

        For Each rowIndex In selectedRowIndexes
            If rowIndex >= DT入力波.Rows.Count Then
                '見えちゃダメなところが選択されているだけ? 通常起きない
                Continue For
            End If
            DT入力波.Rows.RemoveAt(rowIndex)
        Next

        行番号リナンバーと更新()

        isDGV入力波Selecting = False  '選択操作有効 行削除
        DGV入力波.ResumeLayout()
    End Sub

    ''' <summary>
    ''' After Shown, a click drops selections on rows scrolled out of view. A right click on column
    ''' 0 also offers row insert and delete, and any right click opens the grid's menu at the
    ''' cursor.
    ''' </summary>
    Private Sub DGV入力波_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DGV入力波.CellMouseDown
        If Not isRising Then  'Shown後実行
            If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then
                Call 画面外のゴースト選択を解除する()

                If e.Button = MouseButtons.Right Then
                    If e.ColumnIndex = 0 Then '行の挿入削除は右クリックは0列目のみ
                        '選択していない行の場合は、既存選択を解除して、その行を選択する
                        If Not DGV入力波.Item(e.ColumnIndex, e.RowIndex).Selected Then DGV入力波.Item(e.ColumnIndex, e.RowIndex).Selected = True '選択が外れる？
                        行の挿入ToolStripMenuItem.Visible = True
                        行の削除ToolStripMenuItem.Visible = True
                    End If
                    ContextMenuStrip1.Visible = True
                    ContextMenuStrip1.Show(Cursor.Position)
                End If
            End If
        End If
    End Sub 'セルマウス動作

    Private Sub 画面外のゴースト選択を解除する()
        ' Only a plain click clears them, so Ctrl or Shift clicks can still extend a selection
        ' beyond the visible rows.
        If Control.ModifierKeys = Keys.None Then
            Dim selectedCells As List(Of DataGridViewCell) = DGV入力波.SelectedCells.Cast(Of DataGridViewCell)().
                    Where(Function(c) Not c.OwningRow.Displayed).ToList()
            For Each cell As DataGridViewCell In selectedCells
                cell.Selected = False
            Next
        End If
    End Sub 'セル選択状態解除

    ''' <summary>
    ''' Inserts one blank row before each selected row. Runs of consecutive rows get consecutive
    ''' inserts, and later runs are shifted by the rows already added. e.g. selecting rows 2, 3 and
    ''' 7 inserts at 2, 3 and 9.
    ''' </summary>
    Private Sub 行の挿入ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 行の挿入ToolStripMenuItem.Click
        If DT入力波 Is Nothing Then
            Exit Sub
        End If

        ' 選択された行インデックスをリストで取得 (重複を除去)
        Dim selectedRowIndexes As List(Of Integer) = DGV入力波.SelectedCells.Cast(Of DataGridViewCell)() _
        .Select(Function(c) c.RowIndex).Distinct() _
        .OrderBy(Function(r) r).ToList()

        If selectedRowIndexes.Count = 0 Then  '選択なし
            Exit Sub
        End If

        ' 描画を一時停止し、シフト操作とイベント発火を抑制
        DGV入力波.SuspendLayout()
        isDGV入力波Selecting = True  '選択操作無効 行挿入

        'insertIndex : 挿入位置を調整して行を挿入
        Dim lastRowIndex As Integer = -1
        Dim insertIndex As Integer = 0
        Dim lastAddCount As Integer = 0
        For Each rowIndex In selectedRowIndexes
            If lastRowIndex = -1 OrElse rowIndex > lastRowIndex + 1 Then
                'initialization ||||| 連続した行でない場合は初期化
                insertIndex = rowIndex + lastAddCount
            Else
                ' 連続している場合は、前の挿入行数だけ加算
            End If
            Dim targetIndex As Integer = insertIndex
            lastRowIndex = rowIndex

            Dim lastRowIndex0 As Integer = DT入力波.Rows.Count - 1
            ' Before each insert, a blank last row is dropped so repeated inserts do not keep
            ' growing the table with trailing blanks.
            If 0 <= lastRowIndex0 AndAlso IsDBNull(DT入力波.Rows(lastRowIndex0).Item(1)) Then
                '見た目区別のために表示順一つ前が空欄と空行の場合手前の空欄を削除
                DT入力波.Rows.RemoveAt(lastRowIndex0)
            End If

            If targetIndex > DT入力波.Rows.Count Then targetIndex = DT入力波.Rows.Count '行数以上はにはできない
            Dim newRow As DataRow = DT入力波.NewRow()
            newRow(1) = DBNull.Value '空欄にする
            DT入力波.Rows.InsertAt(newRow, targetIndex) '指定位置に行を挿入
            lastAddCount += 1
            insertIndex += 1
        Next

        行番号リナンバーと更新()

        isDGV入力波Selecting = False  '選択操作有効 行挿入
        DGV入力波.ResumeLayout()
    End Sub

    ''' <summary>
    ''' Rewrites column 0 as 1..n after rows move, commits any open edit, then recomputes the
    ''' metadata, chart and labels.
    ''' </summary>
    Private Sub 行番号リナンバーと更新()
        If Not DT入力波 Is Nothing Then
            For i = 0 To DT入力波.Rows.Count - 1
                DT入力波.Rows(i)(0) = i + 1
            Next

            DGV入力波.EndEdit()

            DGV入力波.Refresh()

            Call 諸値_貼り付けインポート()
            グラフ描画()
            入力波情報更新()
        End If
    End Sub
    ''' <summary>
    ''' Bad input is not thrown or cancelled; the editor text is simply cleared.
    ''' </summary>
    Private Sub DGV入力波_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles DGV入力波.DataError
        e.ThrowException = False  ' 例外をスローしない
        e.Cancel = False  ' キャンセル動作を無効にする
        If DGV入力波.EditingControl IsNot Nothing Then DGV入力波.EditingControl.Text = String.Empty   ' DataErrorイベント内でセルの値をクリア
    End Sub

    ''' <summary>
    ''' Pastes clipboard text starting at the current cell, split into lines on CRLF, LF or CR and
    ''' into cells on Tab. e.g. "1.5&lt;Tab&gt;2", then a line break and "3", pasted at row 0,
    ''' column 1 sets 1.5 and 3. The 2 falls past the last column and is dropped.
    ''' </summary>
    Private Sub DGV入力波_貼り付け()
        If DGV入力波.CurrentCell Is Nothing Then
            Exit Sub
        End If
        If Not System.Windows.Forms.Clipboard.ContainsText() Then
            Exit Sub  ' クリップボードにテキストが含まれていない場合
        End If

        ' CRLF is listed first so it is consumed as one separator rather than leaving an empty
        ' line.
        Dim clipBoard() As String = System.Windows.Forms.Clipboard.GetText().Split({vbCrLf, vbLf, vbCr}, StringSplitOptions.None)
        Dim startRowIdx As Integer = DGV入力波.CurrentCell.RowIndex
        Dim startColIdx As Integer = DGV入力波.CurrentCell.ColumnIndex

        ' DataTableの取得
        Dim dt As DataTable = DT入力波
        If dt Is Nothing Then
            If TypeOf DGV入力波.DataSource Is DataTable Then
                dt = CType(DGV入力波.DataSource, DataTable)

            ElseIf TypeOf DGV入力波.DataSource Is BindingSource Then
                Dim bindingSource As BindingSource = CType(DGV入力波.DataSource, BindingSource)
                If TypeOf bindingSource.DataSource Is DataTable Then
                    dt = CType(bindingSource.DataSource, DataTable)
                ElseIf TypeOf bindingSource.DataSource Is DataView Then
                    dt = CType(bindingSource.DataSource, DataView).Table
                End If

            ElseIf TypeOf DGV入力波.DataSource Is DataView Then
                dt = CType(DGV入力波.DataSource, DataView).Table
            End If
        End If

        If dt IsNot Nothing Then  '思うに起きない
            For rowIndex As Integer = 0 To clipBoard.Length - 1
                ' A trailing empty line, as spreadsheets usually add, is skipped; empty lines in
                ' the middle blank their cells.
                If String.IsNullOrEmpty(clipBoard(rowIndex)) AndAlso rowIndex = clipBoard.Length - 1 Then
                    Continue For '末尾の空行は無視する
                End If

                Dim targetRowIdx As Integer = startRowIdx + rowIndex
                ' Lines past the end append numbered rows, which appear in the grid because it is
                ' bound to the same table.
                If targetRowIdx >= DGV入力波.RowCount Then
                    ' データ行数を拡張(Excelの挙動はデータのないところに貼り付けようとると以降の行を削除してしまうようだ)
                    Dim newRow As DataRow = dt.NewRow()
                    newRow(0) = targetRowIdx + 1  'No列
                    dt.Rows.Add(newRow)
                End If

                Dim values() As String = clipBoard(rowIndex).Split(ChrW(Keys.Tab))
                For colIndex As Integer = 0 To values.Length - 1
                    Dim targetColIndex As Integer = startColIdx + colIndex
                    If targetColIndex >= DGV入力波.ColumnCount Then
                        Exit For
                    End If
                    Dim value = values(colIndex)
                    Dim cell As DataGridViewCell = DGV入力波(targetColIndex, targetRowIdx)
                    ' The read-only number column is skipped. Blank or non-numeric text becomes
                    ' DBNull.
                    If Not cell.ReadOnly Then
                        If String.IsNullOrWhiteSpace(value) Then
                            cell.Value = DBNull.Value
                        Else
                            Dim number As Double
                            If Double.TryParse(value, number) Then
                                cell.Value = number
                            Else
                                cell.Value = DBNull.Value
                            End If
                        End If
                    End If
                Next
            Next
            DGV入力波.EndEdit()
            DGV入力波.Refresh()
        End If
    End Sub
    ''' <summary>
    ''' Blanks every editable selected cell; the row-number column stays as it is.
    ''' </summary>
    Private Sub DGV入力波_削除()
        If DGV入力波.SelectedCells.Count > 0 Then
            For Each cell As DataGridViewCell In DGV入力波.SelectedCells
                If cell.ReadOnly = False Then cell.Value = DBNull.Value
            Next
            DGV入力波.EndEdit()
            DGV入力波.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Refreshes only the count and peak in the metadata row, resets the range to the whole wave
    ''' and checks "use all data". The peak defaults to 10 when the table has no rows.
    ''' </summary>
    Private Sub 諸値_貼り付けインポート()
        If DT入力波 Is Nothing OrElse DT登録入力波一覧Now Is Nothing OrElse DT登録入力波一覧Now.Rows.Count = 0 Then
            Exit Sub
        End If

        '最大加速度の計算
        Dim maxAcceleration As Double = 10 '初期値
        If DT入力波.Rows.Count > 0 Then
            Dim _max As Object = DT入力波.Compute("MAX(加速度)", Nothing)
            Dim _min As Object = DT入力波.Compute("MIN(加速度)", Nothing)
            Dim maxValue As Double = If(IsDBNull(_max), 0, Convert.ToDouble(_max))
            Dim minValue As Double = If(IsDBNull(_min), 0, Convert.ToDouble(_min))
            maxAcceleration = Math.Max(Math.Abs(maxValue), Math.Abs(minValue))  'ただの数値
            NUD使用データ範囲Start.Minimum = 1
            NUD使用データ範囲Start.Maximum = DT入力波.Rows.Count
            NUD使用データ範囲Start.Value = 1
            NUD使用データ範囲End.Minimum = 1
            NUD使用データ範囲End.Maximum = DT入力波.Rows.Count
            NUD使用データ範囲End.Value = DT入力波.Rows.Count

        Else 'Noneの場合リセット 
            NUD使用データ範囲Start.Minimum = 1
            NUD使用データ範囲Start.Maximum = 1000
            NUD使用データ範囲Start.Value = 1
            NUD使用データ範囲End.Minimum = 1
            NUD使用データ範囲End.Maximum = 1000
            NUD使用データ範囲End.Value = 1
        End If

        DT登録入力波一覧Now(0)("データ数") = DT入力波.Rows.Count
        DT登録入力波一覧Now(0)("最大加速度") = maxAcceleration

        ' 使用データ範囲のチェックボックス設定
        CB使用データ範囲.Checked = True
    End Sub

End Class
