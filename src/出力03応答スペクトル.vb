' Sets up and runs a response-spectrum output form. It styles the result charts and maximum-value
' grids, lets the user tick layers and type comma-separated damping values in DataGridView1, and
' turns those ticks into analysis cases. It then runs the spectrum calculation and reduces each
' result table to per-case minima, maxima and the period of the larger one. 解析実行 calls ケース作成 to
' fill 層ケース and 減衰ケース before calculating. 最大値抽出 reads DTs together with the X-axis ranges
' currently set on CHARTs, which 初期設定_CHART sets. The click, key, clipboard and context-menu
' handlers all edit the same grid and share the "○"-or-empty convention that ケース作成 reads back.
Imports System.Windows.Forms.DataVisualization.Charting	' チャートコントロール用の名前空間を追加
Imports System.ComponentModel

Partial Public Class 出力03応答スペクトル
	Inherits Form

	''' <summary>チャート（CHARTs配列）の共通設定を適用します</summary>
	Private Sub 初期設定_CHART()
		' フォント設定用変数
		Dim fontSmall As New Drawing.Font("MS UI Gothic", 9)
		' Both fonts are created once per call, and the same instances are given to every chart:
		' fontSmall for axis titles and fontSmaller for point labels.
		Dim fontSmaller As New Drawing.Font("MS UI Gothic", 8)

		' Charts and DTChartSetting rows pair by index, and charts past the last settings row
		' reuse that row; e.g. 3 charts with 2 settings rows make chart 2 read row 1.
		For i As Integer = 0 To UBound(CHARTs)
			' 詳細設定データから対応する行インデックスを取得 (Max行数を超えないように)
			Dim rowIndex As Integer = Math.Min(i, DTChartSetting.Rows.Count - 1)

			' When DTChartSetting has no rows, rowIndex is -1 and no chart is configured.
			If rowIndex >= 0 Then
				With CHARTs(i)
					' --- チャートエリア (ChartArea) の設定 ---
					If .ChartAreas.Count > 0 Then
						With .ChartAreas(0)
							.BorderDashStyle = DataVisualization.Charting.ChartDashStyle.NotSet
							.BorderColor = Color.White
							' The previous title fonts are disposed before the shared fontSmall
							' replaces them.
							If .AxisY.TitleFont IsNot Nothing Then .AxisY.TitleFont.Dispose() ' メモリリーク対策
							If .AxisX.TitleFont IsNot Nothing Then .AxisX.TitleFont.Dispose() ' メモリリーク対策
							.AxisY.TitleFont = fontSmall
							.AxisX.TitleFont = fontSmall

							' Minor grid lines are drawn every 1 axis unit on both axes, in light
							' gray.
							.AxisY.MinorGrid.Enabled = True
							.AxisX.MinorGrid.Enabled = True
							.AxisY.MinorGrid.Interval = 1
							.AxisX.MinorGrid.Interval = 1
							.AxisY.MinorGrid.LineColor = Color.LightGray
							.AxisX.MinorGrid.LineColor = Color.LightGray

							' --- 軸の範囲を適用 ---
							Dim yMinKey As String = If(Y軸対数表示, "Ymin対数軸用", "Ymin線形軸用")
							' Each axis reads its limits from a column chosen by its log flag, so
							' linear and logarithmic display keep separate stored ranges.
							Dim yMaxKey As String = If(Y軸対数表示, "Ymax対数軸用", "Ymax線形軸用")
							Dim xMinKey As String = If(X軸対数表示, "Xmin対数軸用", "Xmin線形軸用")
							Dim xMaxKey As String = If(X軸対数表示, "Xmax対数軸用", "Xmax線形軸用")

							' The last argument is the fallback. The log-scale minima fall back to
							' small positive numbers (0.001 for Y, 0.01 for X) rather than 0, the
							' linear minima fall back to 0, and both maxima fall back to 10.
							.AxisY.Minimum = GetSafeDTtoDouble(DTChartSetting, yMinKey, rowIndex, If(Y軸対数表示, 0.001, 0))
							.AxisY.Maximum = GetSafeDTtoDouble(DTChartSetting, yMaxKey, rowIndex, 10)
							.AxisX.Minimum = GetSafeDTtoDouble(DTChartSetting, xMinKey, rowIndex, If(X軸対数表示, 0.01, 0)) ' 0.01 を最小値とする
							.AxisX.Maximum = GetSafeDTtoDouble(DTChartSetting, xMaxKey, rowIndex, 10)

							.AxisY.IsLogarithmic = False
							.AxisX.IsLogarithmic = False

							' --- X軸タイトル設定 ---
							If X軸TorF表示 = "T" Then
								' "T" in X軸TorF表示 shows period in seconds; any other value shows
								' frequency in Hz.
								.AxisX.Title = "周期T（s）"
							Else
								.AxisX.Title = "周波数f（Hz）"
							End If
						End With
					End If

					' --- シリーズ (Series) の設定 ---
					.Series.Clear()

					' 線グラフ用シリーズ (0, 1, 2)
					For j As Integer = 0 To 2
						' Series are rebuilt from scratch on each call. Series "0" to "2" are
						' FastLine curves whose X values bind to the "T" or "f" column, matching
						' the axis title chosen above.
						Dim s_line As DataVisualization.Charting.Series = .Series.Add(j.ToString())
						s_line.ChartType = DataVisualization.Charting.SeriesChartType.FastLine
						s_line.IsVisibleInLegend = True
						s_line.BorderWidth = 1
						' A single-space legend text keeps a legend entry for each line series
						' without visible wording.
						s_line.LegendText = " "
						' X軸データをバインド
						If X軸TorF表示 = "T" Then
							s_line.XValueMember = "T"
						Else
							s_line.XValueMember = "f"
						End If
					Next

					' 点グラフ用シリーズ (3, 4, 5)
					For j As Integer = 3 To 5
						' Series "3" to "5" are circle-marker point series, hidden from the legend
						' and labelled with their X and Y values to two decimals. Point series j+3
						' takes the color of line series j below.
						Dim s_point As DataVisualization.Charting.Series = .Series.Add(j.ToString())
						s_point.ChartType = DataVisualization.Charting.SeriesChartType.Point
						s_point.MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle
						s_point.MarkerSize = 8
						s_point.MarkerBorderColor = Color.Empty ' ボーダーなし
						s_point.MarkerBorderWidth = 1
						s_point.IsVisibleInLegend = False
						s_point.Font = fontSmaller ' ラベルフォント
						s_point.IsValueShownAsLabel = True
						s_point.Label = "(#VALX{N2}, #VALY{N2})" ' ラベル形式
					Next

					' --- 色透過率と各系列の色をチャート設定から適用 ---
					' 透過率は共通なので最初に一度だけ取得 (rowIndex を使用)
					Dim colorRate As Byte = CType(GetSafeDTtoInt(DTChartSetting, "カラー透過率", rowIndex, 255), Byte)

					' The transparency setting is the alpha byte, defaulting to 255 (opaque), and
					' CType to Byte throws for values outside 0–255. Colors come from columns カラー1
					' to カラー3 as Win32 color integers. Line j and point series j+3 share that
					' color at this alpha, while point labels always use alpha 255 so the text
					' stays opaque.
					For j As Integer = 0 To 2 ' 3系列分
						' 各系列の色を取得 (rowIndex を使用)
						Dim targetColor As Color = ColorTranslator.FromWin32(GetSafeDTtoInt(DTChartSetting, "カラー" & (j + 1).ToString(), rowIndex, 0))
						' 線シリーズ
						.Series(j).Color = Color.FromArgb(colorRate, targetColor)
						' 点シリーズ
						.Series(j + 3).MarkerColor = Color.FromArgb(colorRate, targetColor)
						' ラベル文字色 (不透明)
						.Series(j + 3).LabelForeColor = Color.FromArgb(255, targetColor)
					Next

					' --- その他のプロパティ ---
					.ContextMenuStrip = ContextMenuStrip2 '.CHARTのコンテキストメニューを設定
				End With
			End If
		Next

		' --- 応答スペクトル図（加速度、速度、変位）のY軸タイトル ---
		If Chart応答スペクトルUa.ChartAreas.Count > 0 Then
			' Y-axis titles are fixed per chart (absolute acceleration, relative velocity,
			' relative displacement), each split over three lines; only the first chart area is
			' titled.
			Chart応答スペクトルUa.ChartAreas(0).AxisY.Title = "絶対加速度" & Environment.NewLine & "応答スペクトル" & Environment.NewLine & "（m/s2）"
		End If
		If Chart応答スペクトルUv.ChartAreas.Count > 0 Then
			Chart応答スペクトルUv.ChartAreas(0).AxisY.Title = "相対速度" & Environment.NewLine & "応答スペクトル" & Environment.NewLine & "（m/s）"
		End If
		If Chart応答スペクトルUd.ChartAreas.Count > 0 Then
			Chart応答スペクトルUd.ChartAreas(0).AxisY.Title = "相対変位" & Environment.NewLine & "応答スペクトル" & Environment.NewLine & "（m）"
		End If
	End Sub

	'''<summary>DGV最大表を構成します。</summary>
	Private Sub 初期設定_DGV最大表()

		' One 8-point font is shared by every grid. units(i) supplies the Max header unit for grid
		' i: index 0 gets m/s2, 1 gets m/s and 2 gets m, so grids past index 2 keep their old Max
		' header.
		Dim fontSmall = New Font("MS UI Gothic", 8F)
		Dim units As String() = {"(m/s2)", "(m/s)", "(m)"}

		' X軸表示方法の決定
		Dim 最大値系統 As String = If(X軸TorF表示 = "T", "T" & Environment.NewLine & "(s)", "f" & Environment.NewLine & "(Hz)")

		' A Nothing DGVs array skips all setup, and Nothing or disposed grids inside it are
		' skipped one by one.
		If DGVs IsNot Nothing Then
			' 各種基本設定
			For i As Integer = 0 To DGVs.Length - 1
				Dim dgv As DataGridView = DGVs(i)
				If dgv IsNot Nothing AndAlso Not dgv.IsDisposed Then
					With dgv
						' DataSource is detached before the rows are cleared, because Rows.Clear
						' and Rows.Add are not allowed on a bound grid. Exactly three blank rows
						' are then added.
						.DataSource = Nothing
						.Rows.Clear()
						.Rows.Add(3)
						.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
						.RowHeadersVisible = False
						.EnableHeadersVisualStyles = False
						.AllowUserToAddRows = False
						.AllowUserToResizeColumns = True
						.AllowUserToResizeRows = False
						.CurrentCell = Nothing
						.Font = fontSmall
						.ContextMenuStrip = ContextMenuStrip3 '.DGVのコンテキストメニューを設定

						'設定が行われているカラム
						For c As Integer = 0 To Math.Min(3, .ColumnCount - 1)
							' Math.Min caps this at column 3, so a grid with fewer than four
							' columns locks only the columns it has, and a grid with none skips
							' the loop.
							.Columns(c).SortMode = DataGridViewColumnSortMode.NotSortable
							.Columns(c).ReadOnly = True
						Next

						' カラム属性調整前にColumnCountカラムあることが前提の処理を書く
						If .ColumnCount >= 4 Then
							' From here on, columns 0–3 are assumed. Columns 0 and 1 are gray
							' label columns, column 1 shows damping h in percent to one decimal,
							' and columns 2 and 3 show the maximum and its T or f to three
							' decimals.
							.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
							.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
							.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
							.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
							.Columns(0).DefaultCellStyle.BackColor = System.Drawing.SystemColors.Control
							.Columns(1).DefaultCellStyle.BackColor = System.Drawing.SystemColors.Control
							.Columns(1).DefaultCellStyle.Format = "0.0"
							.Columns(2).DefaultCellStyle.Format = "0.000"
							.Columns(3).DefaultCellStyle.Format = "0.000"

							.Columns(1).HeaderText = "h" & Environment.NewLine & "(%)"
							' units 配列を使用
							If i < units.Length Then
								.Columns(2).HeaderText = "Max" & Environment.NewLine & units(i)
							End If
							.Columns(3).HeaderText = 最大値系統
						End If
					End With
				End If
			Next
		End If
	End Sub

	''' <summary>
	''' その他初期設定：各種CB初期値
	''' </summary>
	Private Sub 初期設定_OTHER()
		'各種CB初期値
		Y軸対数目盛ToolStripMenuItem.Checked = Y軸対数表示
		X軸対数目盛ToolStripMenuItem.Checked = X軸対数表示
		周波数f表示ToolStripMenuItem.Checked = X軸TorF表示 <> "T"
		周期T表示ToolStripMenuItem.Checked = X軸TorF表示 = "T"
		' DropDownList stops free typing in the three layer combo boxes, so only listed items can
		' be picked.
		CB_Uavd_表示層1.DropDownStyle = ComboBoxStyle.DropDownList
		CB_Uavd_表示層2.DropDownStyle = ComboBoxStyle.DropDownList
		CB_Uavd_表示層3.DropDownStyle = ComboBoxStyle.DropDownList

		' The combo item table gets its six columns only on first use; later calls keep the schema
		' and drop just the rows.
		If DT_CB表示層アイテム_Uavd.Columns.Count = 0 Then
			With DT_CB表示層アイテム_Uavd.Columns
				.Add("ケースNo", GetType(Integer))
				.Add("層No", GetType(Integer))
				.Add("項目", GetType(String))
				.Add("減衰No", GetType(Integer))
				.Add("減衰率", GetType(Double))
				.Add("リスト名", GetType(String))
			End With
		Else
			DT_CB表示層アイテム_Uavd.Clear()
		End If

		'起動時ステータス欄
		ToolStripStatusLabel1.Text = "出力する項目を選択してください。 選択された項目は○と表示されます。"
	End Sub

	''' <summary>
	''' The column is checked by name, so the comma-number key filter applies only to the two
	''' damping columns.
	''' </summary>
	Private Sub DataGridView1_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DataGridView1.EditingControlShowing
		Dim columnName As String = DataGridView1.Columns(DataGridView1.CurrentCell.ColumnIndex).Name
		If columnName = "減衰EF" OrElse columnName = "減衰EE" Then
			editingTextBox = TryCast(e.Control, TextBox)
			If editingTextBox IsNot Nothing Then
				' DataGridView reuses its editing TextBox between edits, so removing the handler
				' first keeps one KeyPress subscription however often editing starts.
				RemoveHandler editingTextBox.KeyPress, AddressOf EditingTextBox_KeyPress ' 重複登録を防ぐ
				AddHandler editingTextBox.KeyPress, AddressOf EditingTextBox_KeyPress
			End If
		End If
	End Sub

	''' <summary>
	''' HandleKeyPress_CommaSeparated receives the same sender and event arguments, so it alone
	''' decides which keys reach the damping cell.
	''' </summary>
	Private Sub EditingTextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
		' ツール制御モジュールの共通処理
		HandleKeyPress_CommaSeparated(sender, e)
	End Sub


	''' <summary>
	''' Clicking an UavdEF or UavdEE cell toggles it between "○" and Nothing. An empty string counts
	''' as unchecked, like Nothing. Header clicks (index -1) and rows at or beyond 層数 are ignored.
	''' </summary>
	Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick

		' クリックされた列とセルを取得
		Dim clickedColumnIndex As Integer = e.ColumnIndex
		Dim clickedRowIndex As Integer = e.RowIndex

		' クリックされたセルが範囲外ならば終了
		If clickedRowIndex < 0 OrElse clickedRowIndex >= 層数 OrElse
			clickedColumnIndex < 0 Then Return

		' クリックされた列の名前を取得
		Dim clickedColumnName As String = DataGridView1.Columns(clickedColumnIndex).Name

		' 列名が一致しない場合は終了
		If clickedColumnName <> "UavdEF" AndAlso clickedColumnName <> "UavdEE" Then Return

		' 現在のセルの値を取得
		Dim currentValue = DataGridView1(clickedColumnIndex, clickedRowIndex).Value

		' もしセルが空ならチェック（○）を付ける
		If currentValue Is Nothing OrElse String.IsNullOrEmpty(currentValue.ToString()) Then
			DataGridView1(clickedColumnIndex, clickedRowIndex).Value = "○"

			' 既にチェックが付いている場合はチェックを外す
		Else
			DataGridView1(clickedColumnIndex, clickedRowIndex).Value = Nothing

		End If

	End Sub

	''' <summary>
	''' A right-click changes the selection so that the menu commands working on SelectedCells have
	''' a target.
	''' </summary>
	Private Sub DataGridView1_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDown
		If e.Button = System.Windows.Forms.MouseButtons.Right Then
			Dim RC = DataGridView1.RowCount
			Dim CC = DataGridView1.ColumnCount
			' RowIndex -1 is the column-header row and is allowed. ColumnIndex -1 (the row header)
			' and indexes past the last row or column return at once.
			If e.RowIndex < -1 OrElse RC - 1 < e.RowIndex OrElse
				e.ColumnIndex < 0 OrElse CC - 1 < e.ColumnIndex Then Return

			'列見出し
			Select Case e.RowIndex = -1 AndAlso e.ColumnIndex >= 1
				' Right-clicking the header of column 1 or later selects that whole column. Column
				' 0's header matches none of the three cases, since the first needs ColumnIndex >=
				' 1 and the others need RowIndex >= 0.
				Case True
					DataGridView1.ClearSelection() '選択中をクリアする
					For i = 0 To RC - 1
						DataGridView1(e.ColumnIndex, i).Selected = True
					Next
					Return
			End Select
			'先頭列（行見出し）
			Select Case e.ColumnIndex = 0 AndAlso e.RowIndex >= 0
				' Column 0 acts as a row heading: right-clicking it selects every cell in that
				' row.
				Case True
					DataGridView1.ClearSelection() '選択中をクリアする
					For i = 0 To CC - 1
						DataGridView1(i, e.RowIndex).Selected = True
					Next
					Return
			End Select
			'データセル
			Select Case e.ColumnIndex >= 1 AndAlso e.RowIndex >= 0
				Case True
					'選択中でない時のみ
					If DataGridView1(e.ColumnIndex, e.RowIndex).Selected = True Then Return
					DataGridView1.ClearSelection() '選択中をクリアする
					DataGridView1(e.ColumnIndex, e.RowIndex).Selected = True '選択する
					Return
			End Select

		End If
	End Sub

	''' <summary>
	''' DataGridView セル入力検証イベント
	''' </summary>
	Private Sub DataGridView1_CellValidating(ByVal sender As Object,
											 ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles DataGridView1.CellValidating

		' Only the damping columns are validated. The text is split on commas, blank parts are
		' ignored, and every other part must parse as a number from 0 to 100. E.g. "2, 5,,10"
		' passes, while "2,120" is rejected with a message naming 120. Setting Cancel keeps the
		' cell in edit mode until the value is corrected.
		Dim targetColumnIndex As Integer = e.ColumnIndex
		Dim rowIndex As Integer = e.RowIndex

		' 対象列が範囲内かチェック
		If rowIndex >= 0 AndAlso targetColumnIndex >= 0 Then
			Dim columnName As String = DataGridView1.Columns(targetColumnIndex).Name

			' 減衰EF, 減衰EEの場合のみチェック
			If columnName = "減衰EF" OrElse columnName = "減衰EE" Then

				' An empty or all-space entry is accepted without further checks.
				Dim newValueString As String = e.FormattedValue.ToString().Trim()

				' 空欄は許可
				If String.IsNullOrEmpty(newValueString) Then
					Return
				End If

				' カンマで分割して各要素をチェック
				Dim values As String() = newValueString.Split(","c)

				For Each part As String In values
					Dim trimmedPart As String = part.Trim()
					If String.IsNullOrEmpty(trimmedPart) Then
						Continue For
					End If

					Dim num As Double
					If Not Double.TryParse(trimmedPart, num) Then
						MessageBox.Show("正しい数値形式で入力してください。", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
						e.Cancel = True
						Return
					End If

					If num < 0 OrElse num > 100 Then
						MessageBox.Show($"減衰の値 ({num}) が範囲外です。" & Environment.NewLine & "0 ～ 100 の範囲で入力してください。", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
						e.Cancel = True
						Return
					End If
				Next

			End If
		End If
	End Sub

	''' <summary>
	''' 解析の実行を行う
	''' </summary>
	''' <remarks></remarks>
	Private Sub 解析実行(ByVal fProgress As ProgressForm, DS1 As DS1)
		データチェック()

		ケース作成()
		' 層ケース(1) holds the 1-based row of each case, so an empty array means nothing was ticked.
		' The three result tables are then emptied and no calculation runs.
		If 層ケース Is Nothing OrElse IsNothing(層ケース(1)) OrElse 層ケース(1).Length = 0 Then
			DT結果Ua.Rows.Clear()
			DT結果Uv.Rows.Clear()
			DT結果Ud.Rows.Clear()
			Return '【】ケースが存在しなければ戻る
		End If

		'詳細設定_解析出力設定から応答スペクトルの計算範囲を取得
		Dim Ts As Double = TryConvert(DS1.DT詳細設定_解析出力設定.Rows(0).Item("応答スペクトル計算開始周期").ToString(), 0.0) ' デフォルト0
		' The range settings come from the first row of DT詳細設定_解析出力設定, with the second TryConvert
		' argument as the default for start, end and step.
		Dim Te As Double = TryConvert(DS1.DT詳細設定_解析出力設定.Rows(0).Item("応答スペクトル計算終了周期").ToString(), 5.0) ' デフォルト5
		Dim 計算間隔 As Double = TryConvert(DS1.DT詳細設定_解析出力設定.Rows(0).Item("応答スペクトル計算周期間隔").ToString(), 0.1) ' デフォルト0.1

		' 条件分岐と例外スロー
		If Ts < 0.0 Then
			' The checks run in this order, and the first failure throws InputCheckException. E.g.
			' start 0, end 5, step 0.1 passes; start 5 with end 5 fails the ordering check; a step
			' of 1.5 fails the step check.
			Throw New InputCheckException("計算周期の開始周期は0s以上としてください")
		End If
		If Te > 100.0 Then
			Throw New InputCheckException("計算周期の終了周期は100s以下としてください（メイン画面-ツール-オプション-設置）")
		End If
		If Ts >= Te Then
			Throw New InputCheckException("計算周期は開始周期＜終了周期としてください（メイン画面-ツール-オプション-設置）")
		End If
		If 計算間隔 <= 0.0 OrElse 計算間隔 > 1.0 Then
			Throw New InputCheckException("計算間隔は0より大きく1以下としてください（メイン画面-ツール-オプション-設置）")
		End If


		' Results are cleared only after the inputs pass, so a rejected setting leaves the
		' previous results in place.
		DT結果Ua.Rows.Clear()
		DT結果Uv.Rows.Clear()
		DT結果Ud.Rows.Clear()

		Dim 解析方向数 = CInt(DS1.DT詳細設定_基本設定.Rows(0).Item("解析方向数"))
		' The calculation receives a copy of DTVarious, so changes it makes to that table do not
		' reach DS1.
		Dim DTVariousCopied As DataTable = DS1.DTVarious.Copy()

		' A cancel request on fProgress after the calculation ends the run with
		' OperationCanceledException, and no maxima are extracted.
		ResponseSpectrumCalculation(fProgress, DTVariousCopied, 解析方向数, TOP画面cE, TOP画面cF, TOP画面c入力波Ca_EF_基準層,
				  Ts, Te, 計算間隔)
		If fProgress.CancelRequested Then Throw New OperationCanceledException() ' キャンセル時

		最大値抽出()
	End Sub

	''' <summary>
	''' 最大値を抽出する
	''' </summary>
	Private Sub 最大値抽出()
		'NULLなら終了
		If DT結果Ua Is Nothing OrElse DT結果Uv Is Nothing OrElse DT結果Ud Is Nothing OrElse
		   Chart応答スペクトルUa Is Nothing OrElse Chart応答スペクトルUv Is Nothing OrElse Chart応答スペクトルUd Is Nothing OrElse
		   DT応答スペクトル_最大値 Is Nothing Then
			Return
		End If

		' The max table is emptied first, so any early return below leaves it with no rows.
		DT応答スペクトル_最大値.Rows.Clear()

		' DTs の初期チェック (解析ケースなしの場合)
		If DTs(0).Columns.Count <= 2 Then Return

		' The first two columns of DTs(0) are not result columns, so one max-table row is made per
		' remaining column. With 5 columns, Rc is 2, giving rows 0 to 2 that read DTs columns 2 to
		' 4.
		Dim Rc As Integer = DTs(0).Columns.Count - 1 - 2
		' 行追加
		For i = 0 To Rc
			DT応答スペクトル_最大値.Rows.Add()
		Next

		' 最大値抽出処理 (高速版)
		For i_Row = 0 To Rc
			' i_Row に対応する DTs の本来の列インデックスを計算
			Dim col_DTs = i_Row + 2

			' DTs 内にその列が存在するかチェック
			If col_DTs >= DTs(0).Columns.Count Then
				Continue For
			End If
			' Every DTs table is read by this column name, so each one needs the columns of DTs(0)
			' and a "T" column.
			Dim columnName As String = DTs(0).Columns(col_DTs).ColumnName ' 列名を取得 (例: "UavdEF")

			' 1. 解析ケースごとに最大・最小値を別々に検索
			For j_Chart = 0 To UBound(DTs)

				Dim DT As DataTable = DTs(j_Chart)			' Chart DT (系列n)

				' Only the first row is tested. A table that is empty or has a non-numeric first
				' value is skipped, and its three cells in this max-table row are not written.
				If DT.Rows.Count = 0 OrElse Not IsNumeric(DT.Rows(0).Item(columnName)) Then
					Continue For
				End If '数値データでなければ中断

				' チャートのX軸範囲 (Min/Max) を取得
				Dim chartArea As DataVisualization.Charting.ChartArea = CHARTs(j_Chart).ChartAreas(0)
				' Only points whose shown X (T or f) lies inside the chart's current X-axis range are counted,
				' so the table follows the visible range. The period is what is stored.
				Dim minX As Double = chartArea.AxisX.Minimum
				Dim maxX As Double = chartArea.AxisX.Maximum

				' DataTable の列インデックスを取得
				Dim periodColIndex As Integer = DT.Columns("T").Ordinal
				' The three ordinals are resolved once per table, so the row loop below reads
				' cells by index.
				Dim xColIndex As Integer = DT.Columns(If(X軸TorF表示 = "T", "T", "f")).Ordinal
				Dim valueColIndex As Integer = DT.Columns(columnName).Ordinal

				' --- 有効なデータ点を探して最大/最小値を特定 ---
				Dim hasValidData As Boolean = False
				' Two sets of extremes are tracked, one over all valid points and one ignoring
				' exact zeros, each with the period where it occurred. Because the comparisons are
				' strict, ties keep the first point found.
				Dim overallMinVal As Double = Double.MaxValue		' 全体の最小値
				Dim overallMaxVal As Double = Double.MinValue		' 全体の最大値
				Dim nonZeroMinVal As Double = Double.MaxValue		' 0を除いた最小値
				Dim nonZeroMaxVal As Double = Double.MinValue		' 0を除いた最大値
				Dim overallMinT As Double = 0.0
				Dim overallMaxT As Double = 0.0
				Dim nonZeroMinT As Double = 0.0
				Dim nonZeroMaxT As Double = 0.0
				Dim hasNonZeroValue As Boolean = False	' 0以外のデータが存在したかフラグ

				For k As Integer = 0 To DT.Rows.Count - 1
					Dim row As DataRow = DT.Rows(k)
					Dim currentT As Double = If(row.IsNull(periodColIndex), Double.NaN, Convert.ToDouble(row(periodColIndex)))

					' NaN/Infinity や範囲外のX値をスキップ
					Dim currentX As Double = If(row.IsNull(xColIndex), Double.NaN, Convert.ToDouble(row(xColIndex)))
					' A point is skipped when its T is null, NaN or infinite, when its X is null
					' or NaN, or when X lies outside minX to maxX; both bounds are inclusive.
					If Double.IsNaN(currentT) OrElse Double.IsInfinity(currentT) OrElse Double.IsNaN(currentX) OrElse currentX < minX OrElse currentX > maxX Then Continue For

					Dim currentValue As Double = If(row.IsNull(valueColIndex), Double.NaN, Convert.ToDouble(row(valueColIndex)))

					' 値が NaN/Infinity ならスキップ
					If Double.IsNaN(currentValue) OrElse Double.IsInfinity(currentValue) Then Continue For
					hasValidData = True ' 有効な点が見つかった

					' 全体の最小/最大を更新
					If currentValue < overallMinVal Then overallMinVal = currentValue : overallMinT = currentT
					If currentValue > overallMaxVal Then overallMaxVal = currentValue : overallMaxT = currentT

					' 0を除いた最小/最大を更新 (0を除く)
					If currentValue <> 0 Then
						hasNonZeroValue = True ' 0以外のデータが存在した
						If currentValue < nonZeroMinVal Then nonZeroMinVal = currentValue : nonZeroMinT = currentT
						If currentValue > nonZeroMaxVal Then nonZeroMaxVal = currentValue : nonZeroMaxT = currentT
					End If
				Next

				' --- 絶対値が大きい方を最終結果とし、DT応答スペクトル_最大値 に書き込み(データが存在しない場合は0とします) ---
				Dim BaseColIndex As Integer = 3 * j_Chart		 ' 【】このケースで最大・最小のデータが書き込まれる対象列Index(ケース毎に3列)
				Select Case hasValidData
					' With no valid point in range, all three cells are written as 0.
					Case False		' 有効なデータが見つからなかった場合
						If BaseColIndex + 2 < DT応答スペクトル_最大値.Columns.Count Then
							DT応答スペクトル_最大値.Rows(i_Row)(BaseColIndex + 0) = 0.0
							DT応答スペクトル_最大値.Rows(i_Row)(BaseColIndex + 1) = 0.0
							DT応答スペクトル_最大値.Rows(i_Row)(BaseColIndex + 2) = 0.0
						End If
					Case Else		' 有効なデータが見つかった場合
						' --- 最終的な最大値/最小値を決定 ---
						Dim finalMinVal As Double					 '最終最小値
						Dim finalMaxVal As Double					 '最終最大値
						Dim finalMinT As Double						 '最終最小値のT
						Dim finalMaxT As Double						 '最終最大値のT
						Dim finalSelectedT As Double				 '最終絶対値最大のT

						' Non-zero extremes are used whenever any non-zero value exists, so a zero
						' never becomes the minimum of an all-positive series. E.g. 0, 2 at T=1.0
						' and -3 at T=0.5 give min -3, max 2 and period 0.5, since |-3| > |2|.
						' Equal magnitudes take the maximum's period, and all-zero data writes 0,
						' 0 and a period of 0.
						finalMinVal = If(hasNonZeroValue, nonZeroMinVal, overallMinVal)
						finalMaxVal = If(hasNonZeroValue, nonZeroMaxVal, overallMaxVal)
						finalMinT = If(hasNonZeroValue, nonZeroMinT, overallMinT)
						finalMaxT = If(hasNonZeroValue, nonZeroMaxT, overallMaxT)
						finalSelectedT = If(hasNonZeroValue,
											(If(Math.Abs(finalMinVal) > Math.Abs(finalMaxVal), finalMinT, finalMaxT)),
											0.0)
						' DT応答スペクトル_最大値 に値を書き込む
						If BaseColIndex + 2 < DT応答スペクトル_最大値.Columns.Count Then
							DT応答スペクトル_最大値.Rows(i_Row)(BaseColIndex + 0) = finalMinVal
							DT応答スペクトル_最大値.Rows(i_Row)(BaseColIndex + 1) = finalMaxVal
							DT応答スペクトル_最大値.Rows(i_Row)(BaseColIndex + 2) = finalSelectedT
						End If
				End Select

			Next j_Chart

		Next i_Row

	End Sub

	''' <summary>
	''' データチェック
	''' </summary>
	''' <remarks></remarks>
	Private Shared Sub データチェック()

		'【】チェックは応答スペクトルの計算の中で行う

	End Sub

	''' <summary>
	''' ケース作成
	''' </summary>
	''' <remarks></remarks>
	Private Sub ケース作成()

		' Three parallel lists get one entry per ticked row and system: the system number, the
		' 1-based row and the parsed damping values. E.g. row 0 with EF "○" and "2,5" plus row 2
		' with EE "○" and "3" give 層ケース(0) = {1,2}, 層ケース(1) = {1,3} and 減衰ケース = {{2,5},{3}}.
		Dim all層ケース = New List(Of Integer)
		Dim all層Case = New List(Of Integer)
		Dim all減衰ケース = New List(Of Double())

		' Both case tables are rebuilt with one row per grid row, so table row i matches grid row
		' i; unticked entries leave their cells unset.
		DT応答スペクトル_ケース.Rows.Clear()
		DT応答スペクトル_減衰ケース.Rows.Clear()

		For i = 0 To DataGridView1.RowCount - 1	 ' 各階（0始まりの行）
			DT応答スペクトル_ケース.Rows.Add()
			DT応答スペクトル_減衰ケース.Rows.Add()
			' 各層（0ベース index）:2列ごと (UavdEF, 減衰EF / UavdEE, 減衰EE)
			For j = 0 To 1	' 2つの加速度系統がある（EF, EE）
				' For system j, column 2j+1 holds the tick and column 2j+2 the damping, i.e.
				' columns 1 and 2 for EF and columns 3 and 4 for EE.
				Dim colCheck As Object = DataGridView1(2 * j + 1, i).Value	' UavdXXチェック
				If colCheck IsNot Nothing AndAlso colCheck.ToString() = "○" Then
					Dim dampingValue As Object = DataGridView1(2 * j + 2, i).Value	' 減衰EX
					If dampingValue IsNot Nothing Then
						Dim dampingStr As String = dampingValue.ToString()
						' Parts that fail to parse are dropped, e.g. "2,x,5" yields {2,5}. A tick
						' whose damping text has no parsable number creates no case.
						Dim dampingArray() As String = Split(dampingStr, ",")
						Dim dampingList As New List(Of Double)
						For Each item In dampingArray
							Dim val As Double
							If Double.TryParse(item.Trim(), val) Then
								dampingList.Add(val)
							End If
						Next
						If dampingList.Count > 0 Then
							' 「応答スペクトル_ケース」に行インデックス（0始まり）を記録
							DT応答スペクトル_ケース.Rows(i).Item(j) = i
							' 「応答スペクトル_減衰ケース」に元の減衰値を記録
							DT応答スペクトル_減衰ケース.Rows(i).Item(j) = dampingValue
							' all層ケース, all層Case に格納
							all層ケース.Add(j + 1)		' 加速度系統 (1:EF, 2:EE)
							all層Case.Add(i + 1)		' 行インデックス（1始まり）
							all減衰ケース.Add(dampingList.ToArray())
						End If
					End If
				End If
			Next
		Next

		' 格納変数設定
		ReDim 層ケース(1)
		層ケース(0) = all層ケース.ToArray()
		層ケース(1) = all層Case.ToArray()
		減衰ケース = all減衰ケース.ToArray()
	End Sub

	''' <summary>
	''' セル内削除
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub イベント_セル内削除(ByVal sender As Object, ByVal e As KeyEventArgs) Handles DataGridView1.KeyDown
		' KeyData includes modifier keys, so only a bare Delete or Backspace clears the selection;
		' Shift+Delete and similar combinations do not match.
		If e.KeyData = Keys.Delete OrElse e.KeyData = Keys.Back Then
			選択セル全("")
		End If
	End Sub

	''' <summary>
	''' 切り取り
	''' </summary>
	Private Sub TSM_Item_切り取り_Click(sender As Object, e As EventArgs) Handles TSM_Item_切り取り.Click
		クリップボードコピー()
		選択セル全("")
	End Sub

	''' <summary>
	''' コピー
	''' </summary>
	Private Sub TSM_Item_コピー_Click(sender As Object, e As EventArgs) Handles TSM_Item_コピー.Click
		クリップボードコピー()
	End Sub

	''' <summary>
	''' 貼り付け
	''' </summary>
	Private Sub TSM_Item_貼り付け_Click(sender As Object, e As EventArgs) Handles TSM_Item_貼り付け.Click
		クリップボード貼り付け()
	End Sub

	''' <summary>
	''' 削除
	''' </summary>
	Private Sub TSM_Item_削除_Click(sender As Object, e As EventArgs) Handles TSM_Item_削除.Click
		選択セル全("")
	End Sub

	''' <summary>
	''' 選択範囲○ON
	''' </summary>
	Private Sub TSM_Item_選択範囲全てをON_Click(sender As Object, e As EventArgs) Handles TSM_Item_選択範囲全てをON.Click
		選択セル全("○")
	End Sub

	''' <summary>
	''' 選択範囲カラにする
	''' </summary>
	Private Sub TSM_Item_選択範囲全てをOFF_Click(sender As Object, e As EventArgs) Handles TSM_Item_選択範囲全てをOFF.Click
		選択セル全("")
	End Sub

	''' <summary>
	''' 最大値表をコピーする
	''' </summary>
	Private Sub TSM_DGV最大値表_コピー_Click(sender As Object, e As EventArgs) Handles TSM_DGV最大値表_コピー.Click
		' The copy is passed to ExecuteDataGridViewCopy together with the clicked menu item and
		' this form.
		ExecuteDataGridViewCopy(sender, Me)
	End Sub

	'------------------------------------------------------------------------------------------------------------------
	'共通処理

	''' <summary>
	''' クリップボードコピー
	''' </summary>
	Private Sub クリップボードコピー()
		' The copy leaves out header text, so a copied block pastes back as plain cell rows. When
		' GetClipboardContent returns Nothing, the clipboard is left unchanged.
		DataGridView1.ClipboardCopyMode = DataGridViewClipboardCopyMode.EnableWithoutHeaderText
		If DataGridView1.SelectedCells.Count > 0 Then
			Dim RetVal As DataObject = DataGridView1.GetClipboardContent
			If RetVal IsNot Nothing Then System.Windows.Clipboard.SetDataObject(RetVal)
		End If

	End Sub

	''' <summary>
	''' クリップボード貼り付け
	''' </summary>
	Private Sub クリップボード貼り付け()
		' DataGridView オブジェクトが有効かチェック
		If DataGridView1 Is Nothing OrElse DataGridView1.SelectedCells.Count = 0 Then Return
		If Not System.Windows.Clipboard.ContainsText() Then Return ' テキストをクリップボードからコピーした場合に実行する

		Dim clipboardText As String = System.Windows.Clipboard.GetText()

		' 最後の改行を取り、貼り付ける行数を調節
		clipboardText = clipboardText.TrimEnd(ControlChars.Cr, ControlChars.Lf)
		' Trailing line breaks are removed first, so a block ending in a newline does not paste an
		' extra empty row, and text made only of newlines pastes nothing.
		If String.IsNullOrEmpty(clipboardText) Then Return

		' CRLF is listed before the single CR and LF, so a Windows line break counts as one row
		' break, while a lone CR or LF also separates rows.
		Dim rows As String() = clipboardText.Split(New String() {Environment.NewLine, vbCr, vbLf}, StringSplitOptions.None)
		If rows.Length = 0 Then Return

		' --- 貼り付け開始位置の決定 ---
		Dim startColIndex As Integer = DataGridView1.SelectedCells(0).ColumnIndex
		Dim startRowIndex As Integer = DataGridView1.SelectedCells(0).RowIndex
		' Row and column minima are taken separately, so the start is the top-left corner of the
		' selection's bounding box even when no selected cell sits there.
		For i As Integer = 1 To DataGridView1.SelectedCells.Count - 1			' 選択セルが複数の場合、左上のセルを起点とする
			startColIndex = Math.Min(startColIndex, DataGridView1.SelectedCells(i).ColumnIndex)
			startRowIndex = Math.Min(startRowIndex, DataGridView1.SelectedCells(i).RowIndex)
		Next

		' 表示されているカラムのインデックスのリスト
		Dim editableColumnIndices As New List(Of Integer)
		' Clipboard column j goes to the j-th visible column counted from the start column, so
		' hidden columns are stepped over rather than filled.
		For i As Integer = 0 To DataGridView1.ColumnCount - 1
			If DataGridView1.Columns(i).Visible Then
				editableColumnIndices.Add(i)
			End If
		Next

		' 起点列インデックス と　貼り付けたい開始列との配置換えが必要
		Dim RnumberStart As Integer = editableColumnIndices.IndexOf(startColIndex)

		' A start column that is not visible stops the paste.
		If RnumberStart = -1 Then Return ' 開始列が見つからない場合終了

		' --- 貼り付けループ ---
		For i As Integer = 0 To rows.Length - 1
			' Rows past the grid's end, or the new-row placeholder, end the paste; no rows are
			' ever added.
			Dim currentRowIndex As Integer = startRowIndex + i

			' 行が範囲外ならループを抜ける
			If currentRowIndex >= DataGridView1.RowCount OrElse DataGridView1.Rows(currentRowIndex).IsNewRow Then Exit For

			Dim cellValues As String() = rows(i).Split(New String() {vbTab}, StringSplitOptions.None)
			For j As Integer = 0 To cellValues.Length - 1

				' 取得した開始列から右へ列をルーピングしてデータを入れていく処理
				Dim targetListIndex As Integer = RnumberStart + j	' 列が範囲外なら以降のデータは割愛（貼り付けをスキップする）
				' Values beyond the last visible column are dropped for that row.
				If targetListIndex >= editableColumnIndices.Count Then Exit For
				Dim targetColIndex As Integer = editableColumnIndices(targetListIndex)

				' セルの状態とカラムの種類をチェック
				Dim targetCell As DataGridViewCell = DataGridView1(targetColIndex, currentRowIndex)
				' Read-only cells keep their value, but their clipboard values are still consumed,
				' so later values land in their own columns.
				If Not targetCell.ReadOnly AndAlso targetCell.Visible Then
					Dim value As String = cellValues(j).Trim() ' クリップボードから取得した値

					' バリデーションで抜けたものは誤ったデータとしてスキップする
					Select Case targetColIndex
						' Columns 1 and 3 accept only an exact "○", compared before trimming, and
						' anything else clears the tick. Columns 2 and 4 store the sanitized
						' damping text, or Nothing when it is rejected, and other columns are not
						' pasted. E.g. the row "○", "2,5", "", "3" from column 1 sets "○", "2,5",
						' clears column 3 and sets "3".
						Case 1, 3
							' 「UavdEF」「UavdEE」の列の場合のバリデーション
							If cellValues(j) = "○" Then
								targetCell.Value = "○"
							Else
								targetCell.Value = Nothing
							End If

						Case 2	' 減衰EF
							targetCell.Value = ValidateAndSanitizeCommaSeparated(value)

						Case 4	' 減衰EE
							targetCell.Value = ValidateAndSanitizeCommaSeparated(value)

						Case Else
							Continue For
					End Select
				End If
			Next
		Next
	End Sub
	''' <summary>
	''' カンマ区切りの数値文字列を検証・サニタイズする関数
	''' </summary>
	''' <param name="input">クリップボードから取得した値 (減衰EF/減衰EE用)</param>
	''' <returns>サニタイズ後の文字列（不正な入力の場合は Nothing）</returns>
	Public Shared Function ValidateAndSanitizeCommaSeparated(input As String) As String

		' -- 0. 引数の基本的なチェック
		' 入力が null、または空白のみの場合は有効な空の値とする
		If String.IsNullOrWhiteSpace(input) Then
			' Blank input and rejected input both return Nothing, so callers cannot tell them
			' apart.
			Return Nothing
		End If

		' -- 1. リスト数値以外（カンマと数字と小数点のみの許容）の入力があればバツ
		Dim normalizedInput As String = input.Trim() ' 前後のホワイトスペースを除去
		' After the outer whitespace is trimmed, only digits, '.' and ',' are allowed, so signs,
		' exponents and inner spaces such as in "2, 5" are rejected.
		For Each ch As Char In normalizedInput
			If Not Char.IsDigit(ch) AndAlso ch <> "."c AndAlso ch <> ","c Then
				Return Nothing
			End If
		Next
		' Leading and trailing commas are dropped, and a string of only commas ends up empty and
		' is rejected.
		normalizedInput = normalizedInput.Trim(","c)	' 前後のカンマトリム
		If String.IsNullOrEmpty(normalizedInput) Then Return Nothing


		' -- 2. ","で分割し, 任意の数値形式でない入力要素が含まれていたらバツ
		Dim splitParts As String() = normalizedInput.Split(","c)
		Dim validNumbers As New List(Of String)
		For Each part As String In splitParts
			' An empty part between two commas becomes "0", e.g. ",2,,5," turns into "2,0,5". A
			' part such as "1.2.3" fails to parse and rejects the whole input. Only num >= 0 is
			' required here, with no upper limit of 100.
			If part = "" Then
				validNumbers.Add("0")
			Else
				Dim num As Double
				If Double.TryParse(part, num) AndAlso num >= 0 Then
					validNumbers.Add(part)
				Else
					Return Nothing
				End If
			End If
		Next

		' すべての要素が有効であればカンマ区切りで結合した文字列を返す
		Return String.Join(",", validNumbers)
	End Function

	''' <summary>レンジ選択セルに寄る一括処理</summary>
	Private Sub 選択セル全(A As String)
		' Every selected cell that is not read-only gets the same text. "" clears a cell and "○"
		' ticks it, and ケース作成 treats "" the same as an empty cell.
		If DataGridView1.SelectedCells.Count > 0 Then
			For Each C As DataGridViewCell In DataGridView1.SelectedCells
				'ReadOnlyセルは書き替えない
				If C.ReadOnly Then Continue For
				C.Value = A
			Next
		End If
	End Sub

End Class
