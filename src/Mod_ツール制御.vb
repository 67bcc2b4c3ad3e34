' Shared helpers for a Windows Forms application: numeric input control for DataGridView cells
' configured per column name or per row, plus clipboard copy, paste and delete on grids. It also
' paints selected button and combo cells, draws charts from DataTables, shows foreground message
' boxes, suppresses redraw and runs work under a ProgressForm. Input control is a three-stage
' chain, and all three stages ask the same config callback. The EditingControlShowing helper hands
' back the editing TextBox, the KeyPress helper filters keystrokes in it, and the CellValidating
' helper clamps and reformats the committed text. Chart drawing first clears the chart through
' グラフクリア and then adds points series by series. The paste and right-click helpers work on the
' grid's current selection, and the menu toggle relies on item names matching the shared name
' list.
Imports System.Runtime.InteropServices
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Text

Module Mod_ツール制御

    ' ==============================================================================
    ' Win32 API の隠蔽
    ' ==============================================================================
    Private Const WM_SETREDRAW As Integer = &HB

    ''' <summary>
    ''' SendMessage is declared for WM_SETREDRAW only, which 描画停止 and 描画再開 send with a wParam of 0
    ''' or 1 and an lParam of 0.
    ''' </summary>
    <DllImport("user32.dll")>
    Private Function SendMessage(ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    End Function

    ' ==============================================================================
    ' 共通定義: 右クリックメニューのリスト
    ' ==============================================================================
    Private ReadOnly 右クリックメニュー名 As String() = {
        "TSM_Item_切り取り", "TSM_Item_コピー", "TSM_Item_貼り付け", "TSM_Item_削除"
    }

    ' ==============================================================================
    ' 入力制御 (Generic版)
    ' ==============================================================================

    Public Structure ColumnConfig
        ''' <summary>
        ''' MinValue and MaxValue form an inclusive clamp range and DecimalPlaces is the
        ''' fraction-digit count, used by the validate, paste and key-filter helpers; Unit only
        ''' appears in the input guide text. Example: MinValue 0, MaxValue 100, DecimalPlaces 2
        ''' turns a typed 123.456 into 100.00.
        ''' </summary>
        Public Property MinValue As Double
        Public Property MaxValue As Double
        Public Property DecimalPlaces As Integer
        Public Property Unit As String
    End Structure

    ''' <summary>
    ''' A Nothing result means the column is not numeric-controlled: the editor helper returns no
    ''' TextBox and the validator leaves the text alone, while HandleKeyPress still applies its
    ''' digit and single-point filter.
    ''' </summary>
    Public Delegate Function GetConfigDelegate(colName As String) As Nullable(Of ColumnConfig)

    ''' <summary>
    ''' Looks up the config by the current cell's column name and returns the editing control as a
    ''' TextBox only when a config exists. A missing config, or an editor that is not a TextBox,
    ''' yields Nothing. It reads CurrentCell, which is the cell whose editor is being shown.
    ''' </summary>
    Public Function HandleEditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs, getConfig As GetConfigDelegate) As TextBox
        Dim dgv = DirectCast(sender, DataGridView)
        Dim colName As String = dgv.Columns(dgv.CurrentCell.ColumnIndex).Name

        Dim conf = getConfig(colName)
        If conf IsNot Nothing Then
            Return TryCast(e.Control, TextBox)
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Filters a keystroke in the editing TextBox. Control characters such as Backspace always
    ''' pass. Only digits and one point get through. Digits after the point are refused once the
    ''' fraction is full, but only when the caret is right of the point and nothing is selected, so
    ''' replacing a selection or typing in the integer part stays possible. Example: DecimalPlaces
    ''' 2, text 3.14, caret at the end: the fraction 14 already has 2 digits, so a further 5 is
    ''' rejected.
    ''' </summary>
    Public Sub HandleKeyPress(sender As Object, e As KeyPressEventArgs, dgv As DataGridView, getConfig As GetConfigDelegate)
        Dim tb = TryCast(sender, TextBox)
        If tb Is Nothing OrElse Char.IsControl(e.KeyChar) Then Return

        Dim colName As String = dgv.Columns(dgv.CurrentCell.ColumnIndex).Name
        Dim conf = getConfig(colName)

        If conf IsNot Nothing Then
            ' For integer-only columns a point is refused outright, before the general digit check
            ' runs.
            If conf.Value.DecimalPlaces = 0 AndAlso e.KeyChar = "."c Then
                e.Handled = True : Return
            End If
        End If

        If Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> "."c Then
            e.Handled = True : Return
        End If

        If e.KeyChar = "."c AndAlso tb.Text.Contains(".") Then
            e.Handled = True : Return
        End If

        If conf IsNot Nothing Then
            Dim maxDigits As Integer = conf.Value.DecimalPlaces
            Dim pointIndex As Integer = tb.Text.IndexOf("."c)
            ' A SelectionStart greater than the point index means the caret is in the fraction
            ' part. With text 3.14 the point is at index 1, so caret positions 0 and 1 still
            ' accept digits before the point.
            If pointIndex <> -1 AndAlso tb.SelectionStart > pointIndex AndAlso tb.SelectionLength = 0 Then
                If tb.Text.Substring(pointIndex + 1).Length >= maxDigits Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs when a cell is about to be committed. Blank text is accepted untouched. Text that
    ''' parses as a Double in the current culture is clamped to the configured range and reformatted
    ''' with DecimalPlaces fraction digits. The formatted string is written both to the open editor
    ''' and to the cell, so the cell ends up holding a string. Unparseable text shows a warning and
    ''' cancels validation, which keeps the user in the cell. Example: range -10 to 10 with two
    ''' decimals turns -12.5 into -10.00.
    ''' </summary>
    Public Sub HandleCellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs, getConfig As GetConfigDelegate)
        Dim dgv = DirectCast(sender, DataGridView)
        Dim colName As String = dgv.Columns(e.ColumnIndex).Name

        Dim conf = getConfig(colName)
        If conf IsNot Nothing Then
            Dim strVal As String = e.FormattedValue.ToString()

            If String.IsNullOrWhiteSpace(strVal) Then
                Return
            End If

            Dim val As Double
            If Double.TryParse(strVal, val) Then
                ' Structureのプロパティ値を読み取る
                val = Math.Min(Math.Max(val, conf.Value.MinValue), conf.Value.MaxValue)

                ' The format is 0. followed by DecimalPlaces zeros, so 3 decimals give 0.000 and
                ' 2.5 becomes 2.500.
                Dim fmtStr As String = "0." & New String("0"c, conf.Value.DecimalPlaces)
                Dim result As String = val.ToString(fmtStr)

                ' The editor text is updated as well, so the open editor shows the same clamped,
                ' formatted value that is written to the cell.
                If dgv.EditingControl IsNot Nothing Then
                    dgv.EditingControl.Text = result
                End If
                dgv(e.ColumnIndex, e.RowIndex).Value = result
            Else
                MessageBox.Show("正しい数値形式で入力してください。", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                e.Cancel = True
            End If
        End If
    End Sub

    ' 2. 行単位設定用 (GetRowConfigDelegate) を受け取る版
    Public Delegate Function GetRowConfigDelegate(rowNo As Integer) As Nullable(Of ColumnConfig)
    ''' <summary>
    ''' Row-based counterpart of HandleEditingControlShowing: the config is chosen by the current
    ''' row index instead of the column name. Column 0, or a missing current cell, always returns
    ''' Nothing.
    ''' </summary>
    Public Function HandleEditingControlShowingByRow(sender As Object, e As DataGridViewEditingControlShowingEventArgs, getConfig As GetRowConfigDelegate) As TextBox
        Dim dgv = DirectCast(sender, DataGridView)

        ' 0列目なら何もしない（明細編集をブロック）
        If dgv.CurrentCell Is Nothing OrElse dgv.CurrentCell.ColumnIndex < 1 Then
            Return Nothing
        End If

        Dim rowNo As Integer = dgv.CurrentCell.RowIndex

        Dim conf = getConfig(rowNo)
        If conf IsNot Nothing Then
            Return TryCast(e.Control, TextBox)
        End If
        Return Nothing
    End Function


    ' 行設定を参照してキー入力を制御する版
    Public Sub HandleKeyPressByRow(sender As Object, e As KeyPressEventArgs, dgv As DataGridView, getConfig As GetRowConfigDelegate)
        ' Applies the same digit, single-point and fraction-length rules as HandleKeyPress, but
        ' looks the config up by the current row. The digit and point checks run before the
        ' lookup, so the callback is consulted only for keys that passed them.
        Dim tb = TryCast(sender, TextBox)
        If tb Is Nothing OrElse Char.IsControl(e.KeyChar) Then Return

        If Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> "."c Then
            e.Handled = True : Return
        End If

        If e.KeyChar = "."c AndAlso tb.Text.Contains(".") Then
            e.Handled = True : Return
        End If

        ' CurrentCellから直接行を取得
        Dim rowIdx As Integer = dgv.CurrentCell.RowIndex
        Dim conf = getConfig(rowIdx)

        If conf IsNot Nothing Then
            Dim maxDigits As Integer = conf.Value.DecimalPlaces
            Dim pointIndex As Integer = tb.Text.IndexOf("."c)
            If pointIndex <> -1 AndAlso tb.SelectionStart > pointIndex AndAlso tb.SelectionLength = 0 Then
                If tb.Text.Substring(pointIndex + 1).Length >= maxDigits Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    ' 行設定を参照して検証する版
    Public Sub HandleCellValidatingByRow(sender As Object, e As DataGridViewCellValidatingEventArgs, getConfig As GetRowConfigDelegate)
        ' 0列目なら検証スキップ
        If e.RowIndex < 0 OrElse e.ColumnIndex < 1 Then
            Return
        End If

        ' Row-based counterpart of HandleCellValidating: header rows and column 0 are skipped and
        ' the config is fetched by row index. Text that parses is clamped, reformatted to
        ' DecimalPlaces digits and written back; text that does not parse triggers a warning and
        ' cancels. Blank text is left as it is. Example: a row config of 1 to 5 with one decimal
        ' turns 0.3 into 1.0.
        Dim conf = getConfig(e.RowIndex)

        If conf IsNot Nothing Then

            Dim dgv = DirectCast(sender, DataGridView)

            ' FormattedValue (文字列) から直接処理
            Dim strVal As String = e.FormattedValue.ToString()

            If String.IsNullOrWhiteSpace(strVal) Then
                Return
            End If

            Dim val As Double
            If Double.TryParse(strVal, val) Then
                val = Math.Min(Math.Max(val, conf.Value.MinValue), conf.Value.MaxValue)
                Dim fmtStr As String = "0." & New String("0"c, conf.Value.DecimalPlaces)
                Dim result As String = val.ToString(fmtStr)

                If dgv.EditingControl IsNot Nothing Then
                    dgv.EditingControl.Text = result
                End If
                dgv(e.ColumnIndex, e.RowIndex).Value = result
            Else
                MessageBox.Show("正しい数値形式で入力してください。", "入力エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                e.Cancel = True
            End If
        End If
    End Sub

    ' フラグなし・入力制御なし版（0: カンマ・小数点区切り判定用）
    Public Sub HandleKeyPress_CommaSeparated(sender As Object, e As KeyPressEventArgs)
        ' Lets through digits, periods and commas only. A separator is refused when the character
        ' just left of the caret is already a period or comma, so two separators cannot be typed
        ' side by side; only the left neighbour is checked. At the start of the text the previous
        ' character is taken as a space, so a leading separator is allowed. Example: with text 1,
        ' and the caret at 2, typing a period is refused.
        Dim tb = TryCast(sender, TextBox)
        If tb Is Nothing OrElse Char.IsControl(e.KeyChar) Then Return
        If Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> "."c AndAlso e.KeyChar <> ","c Then
            e.Handled = True : Return
        End If
        Dim caretPos As Integer = tb.SelectionStart
        Dim currentText As String = tb.Text
        If e.KeyChar = "."c OrElse e.KeyChar = ","c Then
            Dim prevChar As Char = If(caretPos > 0, currentText(caretPos - 1), " "c)
            If prevChar = "."c OrElse prevChar = ","c Then
                e.Handled = True : Return
            End If
        End If
    End Sub


    ' ==============================================================================
    ' コピー処理
    ' ==============================================================================
    ''' <summary>
    ''' DataGridViewの右クリックメニューからコピーを実行する。
    ''' </summary>
    ''' <remarks>コピー処理に失敗した場合はメッセージを表示する。</remarks>
    Public Sub ExecuteDataGridViewCopy(sender As Object, currentForm As Form)

        ' First resolves the grid to copy from: the control that opened the context menu, or, when
        ' that is not a DataGridView, the most deeply focused control of currentForm. Nothing is
        ' copied when no grid is found or no cell is selected. GetClipboardContent follows the
        ' grid's own ClipboardCopyMode. A clipboard held by another process surfaces as
        ' ExternalException, which is shown as a message instead of being thrown.
        Dim clickedItem As ToolStripMenuItem = TryCast(sender, ToolStripMenuItem)
        If clickedItem Is Nothing Then Exit Sub
        Dim owner As ContextMenuStrip = TryCast(clickedItem.Owner, ContextMenuStrip)
        If owner Is Nothing Then Exit Sub
        Dim targetGrid As DataGridView = TryCast(owner.SourceControl, DataGridView)

        If targetGrid Is Nothing AndAlso currentForm IsNot Nothing Then
            targetGrid = TryCast(GetDeepestFocusedControl(currentForm), DataGridView)
        End If
        If targetGrid Is Nothing OrElse targetGrid.GetCellCount(DataGridViewElementStates.Selected) = 0 Then
            Exit Sub
        End If

        Try
            Clipboard.SetDataObject(targetGrid.GetClipboardContent())
        Catch ex As ExternalException
            MessageBox.Show("クリップボードへのコピーに失敗しました。少し待ってから再試行してください。")
        End Try

    End Sub

    ''' <summary>
    ''' 再帰的にアクティブコントロールを探し、最も深い階層にあるフォーカスを持っているコントロールを返します。
    ''' </summary>
    ''' <param name="parent">探索を開始する親コンテナ（通常はForm）</param>
    Private Function GetDeepestFocusedControl(parent As ContainerControl) As Control
        ' Follows ActiveControl down through nested ContainerControls such as user controls. It
        ' returns the active control of the deepest container, or Nothing when a level has no
        ' active control.
        If parent Is Nothing Then Return Nothing
        Dim active = parent.ActiveControl
        Dim childContainer = TryCast(active, ContainerControl)
        If childContainer IsNot Nothing Then
            Return GetDeepestFocusedControl(childContainer)
        End If
        Return active
    End Function
    ' ==============================================================================
    ' DataGridViewのボタン型/コンボボックス型セル選択表示を描画する共通関数
    ' ==============================================================================
    ''' <summary>
    ''' DataGridViewのセルがボタン型またはコンボボックス型の場合、選択状態を共通色で描画する。
    ''' </summary>
    Public Function TryDrawButtonSelection(dgv As DataGridView, e As DataGridViewCellPaintingEventArgs,
                                      Optional highlightColor As Color = Nothing,
                                      Optional borderColor As Color = Nothing) As Boolean

        ' ヘッダーなどは対象外
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return False

        ' Paints selected cells of button and combo-box columns itself and returns True after
        ' setting e.Handled, so the caller knows default painting is done. Unselected cells,
        ' headers and other column types return False without drawing anything. Omitted colors
        ' arrive as the default Color value and fall back to SystemColors.Highlight and
        ' ControlDark.
        Dim column = dgv.Columns(e.ColumnIndex)
        Dim isButtonColumn As Boolean = TypeOf column Is DataGridViewButtonColumn
        Dim isComboBoxColumn As Boolean = TypeOf column Is DataGridViewComboBoxColumn

        ' 対象外の列タイプなら処理終了
        If Not (isButtonColumn OrElse isComboBoxColumn) Then Return False

        ' 選択状態の判定
        If (e.State And DataGridViewElementStates.Selected) = DataGridViewElementStates.Selected Then
            Dim hColor As Color = If(highlightColor = Nothing, SystemColors.Highlight, highlightColor)
            Dim bColor As Color = If(borderColor = Nothing, SystemColors.ControlDark, borderColor)

            ' 1. セル背景描画
            e.PaintBackground(e.CellBounds, True)

            ' 2. 列タイプに応じた描画
            If isButtonColumn Then
                ' ボタン列の描画
                Dim rect As Rectangle = e.CellBounds
                ' The button face is drawn 2 pixels inside the cell on each side, so a
                ' 30-pixel-high cell gets a 26-pixel face. The caption is centered in that inner
                ' rectangle in the selection fore color.
                rect.Inflate(-2, -2)

                Using brush As New SolidBrush(hColor)
                    Using pen As New Pen(bColor)
                        e.Graphics.FillRectangle(brush, rect)
                        e.Graphics.DrawRectangle(pen, rect)
                    End Using
                End Using

                Dim buttonText As String = TryCast(e.FormattedValue, String)
                If Not String.IsNullOrEmpty(buttonText) Then
                    TextRenderer.DrawText(e.Graphics, buttonText, e.CellStyle.Font, rect, e.CellStyle.SelectionForeColor,
                                    TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
                End If

            ElseIf isComboBoxColumn Then
                ' コンボボックス列の描画
                Dim comboBoxButtonWidth As Integer = 17
                ' The text area stops short of the 17-pixel drop-down button. Example: a cell at
                ' Left 10 with Width 100 gives text starting at x 12 with width 79, and a button
                ' starting at x 92 with width 17, inset one pixel at top and bottom.
                Dim textRect As New Rectangle(e.CellBounds.Left + 2, e.CellBounds.Top, e.CellBounds.Width - comboBoxButtonWidth - 4, e.CellBounds.Height)
                Dim buttonRect As New Rectangle(e.CellBounds.Right - comboBoxButtonWidth - 1, e.CellBounds.Top + 1, comboBoxButtonWidth, e.CellBounds.Height - 2)

                Using brush As New SolidBrush(hColor)
                    e.Graphics.FillRectangle(brush, e.CellBounds)
                End Using

                Dim comboText As String = TryCast(e.FormattedValue, String)
                If Not String.IsNullOrEmpty(comboText) Then
                    TextRenderer.DrawText(e.Graphics, comboText, e.CellStyle.Font, textRect, e.CellStyle.SelectionForeColor,
                                    TextFormatFlags.VerticalCenter)
                End If

                ' The whole cell was filled with the highlight color, so the drop-down arrow is
                ' drawn on top in its normal state and then only the Border part is repainted by
                ' the grid.
                Call ComboBoxRenderer.DrawDropDownButton(e.Graphics, buttonRect, System.Windows.Forms.VisualStyles.ComboBoxState.Normal)
                e.Paint(e.CellBounds, DataGridViewPaintParts.Border)
            End If

            e.Handled = True
            Return True
        End If

        Return False
    End Function
    ' ==============================================================================
    ' グラフデータクリア サブルーチン
    ' ==============================================================================
    ''' <summary>
    ''' CHARTのグラフコントロールをクリアし、軸スケールのリセットとシリーズの初期化を行う。
    ''' </summary>
    ''' <param name="CHARTx">対象のグラフ</param>
    ''' <param name="logX">X軸を対数にするならTrue</param>
    ''' <param name="logY">Y軸を対数にするならTrue</param>
    Private Sub グラフクリア(CHARTx As Chart,
                                       Optional logX As Boolean = False,
                                       Optional logY As Boolean = False)
        ' Resets the first chart area and every series before a redraw. Log scaling is switched
        ' off before the axis minimums go back to NaN (automatic), and only then set to the
        ' requested flags, so the reset minimums are never applied while an axis is still
        ' logarithmic from the previous draw. Each series loses its points, its data-binding
        ' members and its legend text, and the area border is made white.
        If CHARTx Is Nothing OrElse CHARTx.ChartAreas.Count = 0 Then Return
        With CHARTx
            .ChartAreas(0).AxisY.IsLogarithmic = False
            .ChartAreas(0).AxisX.IsLogarithmic = False
            .ChartAreas(0).AxisY.Minimum = Double.NaN
            .ChartAreas(0).AxisX.Minimum = Double.NaN
            .ChartAreas(0).AxisY.IsLogarithmic = logY
            .ChartAreas(0).AxisX.IsLogarithmic = logX

            .ChartAreas(0).AxisX.Title = ""
            .ChartAreas(0).BorderColor = Color.White
            .DataSource = Nothing
            For Each srv In .Series
                srv.Points.Clear()
                srv.YValueMembers = ""
                srv.XValueMember = ""
                srv.LegendText = " "
            Next
        End With
    End Sub

    ''' <summary>
    ''' グラフの軸設定を安全な状態に強制補正する
    ''' </summary>
    ''' <param name="CHARTx">対象のグラフコントロール</param>
    Public Sub 対数軸安全化(CHARTx As Chart)
        ' Turns a logarithmic axis back to linear with automatic bounds when no series has points
        ' or the axis minimum is zero or negative. An automatic minimum is NaN, and NaN <= 0 is
        ' False, so a log axis with automatic minimum and data stays logarithmic. A fixed minimum
        ' of 0 is switched off.
        If CHARTx Is Nothing OrElse CHARTx.ChartAreas.Count = 0 Then Return
        Dim area = CHARTx.ChartAreas(0)
        Dim hasData As Boolean = CHARTx.Series.Any(Function(s) s.Points.Count > 0)
        For Each axis In {area.AxisX, area.AxisY}
            If axis.IsLogarithmic Then
                If Not hasData OrElse axis.Minimum <= 0 Then
                    axis.IsLogarithmic = False
                    axis.Minimum = Double.NaN
                    axis.Maximum = Double.NaN
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' グラフの描画補助機能。
    ''' 共通フラグ doZeroFilter は時系列/周波数波形/FFT/PSD すべてで適用可能。
    ''' ただし、中間グラフ用の時刻歴・絶対値などそのままの値を必要とする場合は False にすること。
    ''' </summary>
    Public Sub グラフ作図共通(
        CHARTx As Chart,
        DTx As DataTable,
        DTケース名 As DataTable,
        CBs As ComboBox(), '描画するデータ列のコンボボックス
        xColName As String, 'x軸として取り出すデータ列のの名称
        Optional logX As Boolean = False, 'x軸が対数軸ならtrue
        Optional logY As Boolean = False, 'y軸が対数軸ならtrue
        Optional doZeroFilter As Boolean = True, '0を除去するならtrue
        Optional doSort As Boolean = True 'x列でソートするならtrue
    )
        ' --- 共通 0件ガード ---
        If CHARTx Is Nothing OrElse CHARTx.ChartAreas.Count = 0 Then Return
        グラフクリア(CHARTx, logX, logY)
        ' The chart is cleared and its log flags set even when there is nothing to draw, so an
        ' empty table or missing combo array leaves a blank chart rather than old traces. Series
        ' and combo boxes are paired by index, so combo i feeds series i.
        If DTx Is Nothing OrElse DTx.Rows.Count = 0 OrElse CBs Is Nothing Then Return

        With CHARTx

            ' ============================================================
            ' 0) 描画前：切替時チラつき対策
            ' ============================================================
            .SuspendLayout()

            ' --- 必須列の存在確認 ---
            If Not DTx.Columns.Contains(xColName) Then
                ' Every early return after SuspendLayout resumes layout first, so the chart is
                ' never left suspended.
                .ResumeLayout()
                Return
            End If

            ' ============================================================
            ' 1) 必要に応じてX列でソート
            ' ============================================================
            Dim DT As DataTable = If(doSort, DTソート(DTx, xColName), DTx)

            ' ソート結果が空ならスキップ
            If DT Is Nothing OrElse DT.Rows.Count = 0 Then
                .ResumeLayout()
                Return
            End If

            ' The rows are taken from DTソート only when doSort is True; otherwise DTx is read in its
            ' stored order. Points are added in row order.
            .ChartAreas(0).AxisY.IsLogarithmic = logY
            .ChartAreas(0).AxisX.IsLogarithmic = logX
            Dim drawnAnyTrace As Boolean = False
            ' upLimit is the smaller of the last series index and the last combo index. Example: 3
            ' series and 5 combos give i from 0 to 2, so the extra combos are ignored. With no
            ' series or no combos the loop does not run.
            Dim upLimit As Integer = Math.Min(.Series.Count - 1, CBs.Length - 1)
            For i As Integer = 0 To upLimit
                ' SelectedIndex 0 and -1 draw nothing. A selection is resolved through 選択ケース名取得
                ' with the case-name table, and the trace is drawn only when the table has a
                ' column of that name. The legend shows the combo's text, not the resolved column
                ' name.
                If CBs(i) IsNot Nothing AndAlso CBs(i).SelectedIndex > 0 Then
                    Dim selText As String = 選択ケース名取得(CBs(i), DTケース名)

                    If Not String.IsNullOrEmpty(selText) AndAlso DT.Columns.Contains(selText) Then
                        .Series(i).Points.Clear()
                        .Series(i).LegendText = CBs(i).Text

                        ' 4) 描画ループ (共通フィルタ適用)
                        For Each dr As DataRow In DT.Rows

                            ' NaN is passed as the fallback value, and any row whose x or y comes
                            ' back NaN or infinite is skipped rather than plotted.
                            Dim xv As Double = GetSafeDRtoDouble(dr, xColName, Double.NaN)
                            Dim yv As Double = GetSafeDRtoDouble(dr, selText, Double.NaN)

                            ' 異常値・NaNガード (安全のため残置)
                            If Double.IsNaN(xv) OrElse Double.IsInfinity(xv) OrElse
                           Double.IsNaN(yv) OrElse Double.IsInfinity(yv) Then Continue For

                            ' ★ 共通フィルタ：対数軸でゼロを含む場合はスキップ ★
                            If doZeroFilter Then
                                ' With doZeroFilter, zero or negative values on a log axis are
                                ' dropped, since a log scale cannot place them. With doZeroFilter
                                ' False they are added unchanged and drawnAnyTrace still becomes
                                ' True.
                                If logX AndAlso xv <= 0 Then Continue For
                                If logY AndAlso yv <= 0 Then Continue For
                            End If

                            .Series(i).Points.AddXY(xv, yv)
                            drawnAnyTrace = True
                        Next
                    End If
                End If
            Next

            ' 軸タイトル設定
            Dim t As String
            ' Only the x column names T, f and Time get an axis title; any other name leaves the
            ' title empty.
            Select Case xColName
                Case "T" : t = "周期T（s）"
                Case "f" : t = "周波数f（Hz）"
                Case "Time" : t = "時間（s）"
                Case Else : t = ""
            End Select
            ' After the title, the area border is set: black when at least one point was added
            ' across all series, otherwise white, matching what グラフクリア set.
            .ChartAreas(0).AxisX.Title = t

            ' 枠線の一括設定
            .ChartAreas(0).BorderColor = If(drawnAnyTrace, Color.Black, Color.White)

            ' 最後にまとめて再描画
            .ResumeLayout()
        End With
    End Sub
    ' ==============================================================================
    ' 応力ひずみグラフ計算
    ' ==============================================================================
    ''' <summary>
    ''' 応力とひずみを用いたグラフを描画する
    ''' </summary>
    Public Sub グラフ作図相関共通(CHARTx As Chart,
                                    DTX As DataTable, DTY As DataTable,
                                    DTケース名 As DataTable, CBx As ComboBox)

        ' Draws one case as a correlation plot. The column named by the resolved case is read from
        ' DTX for x and from DTY for y, and rows are paired by index into series 0. An empty
        ' selection clears series 0 and resets the border dash. Log scaling is turned off on both
        ' axes first, and axis titles and a solid border are set only when at least one point was
        ' added.
        If CHARTx Is Nothing OrElse CHARTx.ChartAreas.Count = 0 Then Return
        If DTX Is Nothing OrElse DTY Is Nothing OrElse CBx Is Nothing OrElse DTケース名 Is Nothing OrElse CHARTx.Series.Count = 0 Then Return
        Dim selText As String = 選択ケース名取得(CBx, DTケース名)
        If String.IsNullOrEmpty(selText) Then
            CHARTx.Series(0).Points.Clear()
            CHARTx.ChartAreas(0).BorderDashStyle = DataVisualization.Charting.ChartDashStyle.NotSet
            Return
        End If
        If DTX.Columns.Contains(selText) AndAlso DTY.Columns.Contains(selText) Then

            With CHARTx
                .SuspendLayout()
                .Series(0).Points.Clear()
                .DataSource = Nothing
                ' 軸の解除

                .ChartAreas(0).AxisX.IsLogarithmic = False
                .ChartAreas(0).AxisY.IsLogarithmic = False
                .ChartAreas(0).BorderDashStyle = DataVisualization.Charting.ChartDashStyle.NotSet

                ' Rows beyond the shorter table are ignored. Example: DTX with 100 rows and DTY
                ' with 98 rows pair rows 0 to 97.
                Dim upLimit As Integer = Math.Min(DTX.Rows.Count, DTY.Rows.Count) - 1
                For n As Integer = 0 To upLimit

                    Dim X As Double = GetSafeDRtoDouble(DTX.Rows(n), selText, Double.NaN)
                    Dim Y As Double = GetSafeDRtoDouble(DTY.Rows(n), selText, Double.NaN)

                    ' どちらかが異常値なら追加しない
                    If Double.IsNaN(X) OrElse Double.IsNaN(Y) OrElse Double.IsInfinity(X) OrElse Double.IsInfinity(Y) Then
                        Continue For
                    End If

                    .Series(0).Points.AddXY(X, Y)
                Next
                ' With no valid pair, layout resumes and the area keeps the NotSet border set
                ' above and whatever axis titles it already had.
                If .Series(0).Points.Count = 0 Then
                    .ResumeLayout()
                    Return
                End If

                ' 軸の再作成
                .ChartAreas(0).AxisX.Title = "ひずみ（ ）"
                .ChartAreas(0).AxisY.Title = "応力（kN/m2）"
                .ChartAreas(0).BorderDashStyle = DataVisualization.Charting.ChartDashStyle.Solid
                .ResumeLayout()
            End With
        End If
    End Sub
    ' ==============================================================================
    ' グラフデータ取得 関数
    ' ==============================================================================
    ''' <summary>
    ''' グラフの現在の状態から DataTable を生成して返す。
    ''' </summary>
    ''' <param name="CHARTx">対象のグラフ</param>
    ''' <param name="xColName">X列名</param>
    ''' <param name="yColName">Y列名</param>
    Public Function グラフデータ取得(CHARTx As Chart, xColName As String, yColName As String) As DataTable

        ' The two Double columns are created before any check, so a missing chart or a chart
        ' without series still returns an empty table with the requested names. Only series 0 is
        ' read, and only the first Y value of each point. Passing the same name for both columns
        ' makes Columns.Add throw a DuplicateNameException.
        Dim resultDt As New DataTable
        resultDt.Columns.Add(xColName, GetType(Double))
        resultDt.Columns.Add(yColName, GetType(Double))

        If CHARTx Is Nothing Then Return resultDt
        If CHARTx.Series.Count = 0 Then Return resultDt

        Dim srs = CHARTx.Series(0)

        For Each dp As DataPoint In srs.Points
            Dim dr As DataRow = resultDt.NewRow()
            dr(xColName) = dp.XValue
            dr(yColName) = dp.YValues(0)
            resultDt.Rows.Add(dr)
        Next

        Return resultDt
    End Function
    ' ==============================================================================
    ' 共通エラー・メッセージ関数
    ' ==============================================================================

    ''' <summary>
    ''' エラーやメッセージを前面に表示する
    ''' </summary>
    Public Function ShowMessage(owner As Form, message As String,
                                Optional title As String = "エラー",
                                Optional buttons As MessageBoxButtons = MessageBoxButtons.OK,
                                Optional icon As MessageBoxIcon = MessageBoxIcon.Exclamation,
                                Optional defaultButton As MessageBoxDefaultButton = MessageBoxDefaultButton.Button1) As DialogResult

        ' Shows a message box owned by the form and brought to the front; with no usable owner it
        ' falls back to an ownerless box. A call from another thread is re-run on the form's UI
        ' thread through Invoke, which blocks until the user answers and passes the DialogResult
        ' back. A minimized owner is restored and activated before the dialog opens, and activated
        ' again afterwards unless it was disposed in the meantime.
        If owner Is Nothing OrElse owner.IsDisposed Then
            Return MessageBox.Show(message, title, buttons, icon, defaultButton)
        End If

        If owner.InvokeRequired Then
            Return CType(owner.Invoke(Function() ShowMessage(owner, message, title, buttons, icon, defaultButton)), DialogResult)
        End If

        If owner.WindowState = FormWindowState.Minimized Then
            owner.WindowState = FormWindowState.Normal
        End If
        owner.Activate()

        ' ダイアログを表示
        Dim result As DialogResult = MessageBox.Show(owner, message, title, buttons, icon, defaultButton)

        If Not owner.IsDisposed Then
            owner.Activate()
        End If

        Return result
    End Function

    ''' <summary> 警告表示 </summary>
    Public Sub ShowWarning(owner As Form, message As String, Optional title As String = "エラー")
        ' An OK-only shorthand for ShowMessage with a warning icon; the DialogResult is discarded.
        ShowMessage(owner, message, title, MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1)
    End Sub

    ''' <summary> エラー表示 </summary>
    Public Sub ShowError(owner As Form, message As String, Optional title As String = "エラー")
        ' An OK-only shorthand for ShowMessage with an error icon; the DialogResult is discarded.
        ShowMessage(owner, message, title, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
    End Sub


    ''' <summary>
    ''' 再描画を停止する（Win32 APIを使用）
    ''' </summary>
    ''' <param name="ctrl">対象のコントロール</param>
    Public Sub 描画停止(ctrl As Control)
        ' WM_SETREDRAW with 0 stops the control from repainting until 描画再開 is called, so the two
        ' calls must be paired or the control stays frozen. Reading Handle creates the window
        ' handle if it does not exist yet.
        SendMessage(ctrl.Handle, WM_SETREDRAW, 0, 0)
    End Sub

    ''' <summary>
    ''' 再描画を再開する（Win32 APIを使用）
    ''' </summary>
    ''' <param name="ctrl">対象のコントロール</param>
    Public Sub 描画再開(ctrl As Control)
        ' Re-enables repainting and invalidates the control together with its children, because
        ' changes made while redraw was off were not painted.
        SendMessage(ctrl.Handle, WM_SETREDRAW, 1, 0)
        ctrl.Invalidate(True)
    End Sub

    ''' <summary>
    ''' ダブルバッファリングを有効にする
    ''' </summary>
    ''' <param name="ctrl">対象のコントロール</param>
    Public Sub ダブルバッファ有効化(ctrl As Control)
        ' DoubleBuffered is protected on Control, so it is set through reflection with non-public
        ' instance binding. This works on any control type without subclassing.
        Dim type = GetType(Control)
        Dim prop = type.GetProperty("DoubleBuffered", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        prop.SetValue(ctrl, True, Nothing)
    End Sub
    ' ==============================================================================
    ' コピー処理（セル選択）
    ' ==============================================================================
    Public Function 選択セルをコピー(dgv As DataGridView, Optional 見出しを含める As Boolean = False, Optional 非表示列を除く As Boolean = True) As Boolean

        ' Builds tab-separated text from the selection in visual order: rows by index, then cells
        ' by column display position, so column reordering by the user is respected. Hidden
        ' columns are dropped by default. With headers on, the header line lists each distinct
        ' column present in the selection. Example: cells a and b selected in row 0 and c in row 1
        ' give a, tab, b, CRLF, c. Returns False when nothing is selected, every selected cell is
        ' hidden, or the clipboard cannot be set.
        If dgv Is Nothing OrElse dgv.SelectedCells.Count = 0 Then
            Return False
        End If

        ' ===== 選択セル取得・並び替え =====
        Dim cells = dgv.SelectedCells.
        Cast(Of DataGridViewCell).
        Where(Function(c) Not 非表示列を除く OrElse c.OwningColumn.Visible).   ' ★非表示列を除外
        OrderBy(Function(c) c.RowIndex).
        ThenBy(Function(c) c.OwningColumn.DisplayIndex).
        ToList()

        If cells.Count = 0 Then Return False

        Dim sb As New StringBuilder()

        ' ===== 見出しを含める場合 =====
        If 見出しを含める Then
            Dim headers As IEnumerable(Of String) =
            cells.
            Select(Function(c) c.OwningColumn).
            Distinct().
            OrderBy(Function(col) col.DisplayIndex).
            Select(Function(col) col.HeaderText)

            sb.Append(String.Join(vbTab, headers)).Append(vbCrLf)
        End If

        ' ===== 行判定用初期値 =====
        Dim lastRow As Integer = cells(0).RowIndex
        Dim firstInRow As Boolean = True

        ' A row break is written whenever the row index changes, so a non-rectangular selection
        ' gives lines of different lengths. Nothing and DBNull values become empty fields, so a
        ' blank cell still keeps its tab position.
        For Each cell In cells

            ' ===== 行区切り =====
            If cell.RowIndex <> lastRow Then
                sb.Append(vbCrLf)   ' ★CRLF固定
                lastRow = cell.RowIndex
                firstInRow = True
            End If

            ' ===== タブ =====
            If Not firstInRow Then
                sb.Append(vbTab)
            End If

            ' ===== セル値 =====
            sb.Append(
            If(cell.Value Is Nothing OrElse cell.Value Is DBNull.Value,
               "",
               cell.Value.ToString()))

            firstInRow = False
        Next

        ' ===== クリップボード設定（CRLF確定）=====
        Try
            ' The True argument keeps the text on the clipboard after the application exits. When
            ' the clipboard is busy the call retries up to 10 times with 100 ms between tries.
            Clipboard.SetDataObject(sb.ToString(), True, 10, 100)
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ' ==============================================================================
    ' 入力ガイド表示
    ' ==============================================================================
    ''' <summary>
    ''' セルクリック時の入力ガイド表示処理
    ''' </summary>
    ''' <param name="有効行数">ガイドを表示する行数（負数なら全行）</param>
    Friend Sub セルクリック_入力ガイド表示(
    dgv As DataGridView,
    e As DataGridViewCellEventArgs,
    statusLabel As ToolStripStatusLabel,
    選択モデル As String,
    getConfig As Func(Of String, Nullable(Of ColumnConfig)),
    Optional 有効行数 As Integer = -1)

        ' Writes a hint for the clicked cell into the status label. Clicks on headers, or on rows
        ' at or beyond the limit, return early and leave the previous text. The 層No column and
        ' read-only cells show the model message instead. Otherwise a configured column shows its
        ' range and unit, and an unconfigured one clears the label. Example: 有効行数 3 limits hints
        ' to rows 0 to 2, and a config of 0, 100, kN shows 0～100kNの数値を入力.
        Dim limitRowCount As Integer =
        If(有効行数 >= 0, 有効行数, dgv.RowCount)

        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse
       e.RowIndex >= limitRowCount Then
            Exit Sub
        End If

        Dim colName As String = dgv.Columns(e.ColumnIndex).Name
        Dim modelMsg As String = 選択モデル & "に設定した層のみ入力可"

        '層No列は終了
        If colName = "層No" OrElse dgv(e.ColumnIndex, e.RowIndex).ReadOnly Then
            statusLabel.Text = modelMsg
            Exit Sub
        End If

        Dim conf = getConfig(colName)
        If conf IsNot Nothing Then
            statusLabel.Text = String.Format("{0}～{1}{2}の数値を入力",
            conf.Value.MinValue, conf.Value.MaxValue, conf.Value.Unit)
        Else
            statusLabel.Text = ""
        End If

    End Sub

    ' ==============================================================================
    ' セル内削除
    ' ==============================================================================
    ''' <summary>
    ''' DataGridView の選択セルの値を削除する（共通処理）。
    ''' </summary>
    Public Sub セル内削除(grid As DataGridView, Optional 自動セル更新 As Action(Of Integer) = Nothing)

        ' Clears each editable, visible selected cell to DBNull. 自動セル更新 is called with the row
        ' index for every selected cell, including read-only or hidden ones, so a row with three
        ' selected cells gets three calls.
        If grid.SelectedCells.Count = 0 Then Return

        For Each cell As DataGridViewCell In grid.SelectedCells

            Dim rowIndex As Integer = cell.RowIndex

            If rowIndex >= 0 AndAlso rowIndex <= grid.RowCount - 1 Then
                If Not cell.ReadOnly AndAlso cell.Visible Then
                    cell.Value = DBNull.Value
                End If
            End If

            自動セル更新?.Invoke(rowIndex)

        Next

    End Sub

    ' ==============================================================================
    ' 右クリックメニュー表示制御
    ' ==============================================================================
    ''' <summary>
    ''' DataGridView 用の右クリック選択処理（画面共通）。
    ''' メニュー名は共通リスト(右クリックメニュー名)に従ってください。
    ''' </summary>
    Public Sub 右クリック選択(grid As DataGridView, e As DataGridViewCellMouseEventArgs, menu As ContextMenuStrip)

        ' Prepares the grid for a context menu on right click. A column-header click (row -1)
        ' hides the shared menu items. A click in column 0 selects every visible cell of that row.
        ' A click on an already selected cell keeps the current multi-cell selection, and a click
        ' on an unselected cell replaces the selection with that one cell. Clicks with another
        ' button or outside the grid's range change nothing.
        If Not (e.Button = MouseButtons.Right AndAlso
            e.RowIndex >= -1 AndAlso e.RowIndex <= grid.RowCount - 1 AndAlso
            e.ColumnIndex >= 0 AndAlso e.ColumnIndex <= grid.ColumnCount - 1) Then
            Exit Sub
        End If

        If e.RowIndex < 0 Then
            メニュー表示切替(menu, False)
            Exit Sub
        End If

        If e.ColumnIndex = 0 Then
            grid.ClearSelection()
            For col As Integer = 0 To grid.ColumnCount - 1
                If grid(col, e.RowIndex).Visible Then grid(col, e.RowIndex).Selected = True
            Next
        Else
            If Not grid(e.ColumnIndex, e.RowIndex).Selected Then
                grid.ClearSelection()
                grid(e.ColumnIndex, e.RowIndex).Selected = True
            End If
        End If

        メニュー表示切替(menu, True)

    End Sub

    ''' <summary>
    ''' 右クリック時のメニュー表示制御用関数。
    ''' 定数リスト「右クリックメニュー名」に従ってメニュー表示/非表示を切り替える。
    ''' </summary>
    Private Sub メニュー表示切替(menu As ContextMenuStrip, visible As Boolean)
        ' Items are looked up by name, so a name this menu lacks is skipped. Only items named in
        ' 右クリックメニュー名 are shown or hidden.
        For Each name In 右クリックメニュー名
            Dim itm = menu.Items(name)
            If itm IsNot Nothing Then itm.Visible = visible
        Next
    End Sub

    ' ==============================================================================
    ' クリップボード貼り付け（DataGridView 共通処理）
    ' ==============================================================================
    ''' <summary>
    ''' クリップボードの内容を DataGridView に貼り付ける（共通処理）。
    ''' </summary>
    Public Sub クリップボード貼り付け(grid As DataGridView, getConfig As Func(Of String, Nullable(Of ColumnConfig)))

        ' Pastes tab-separated clipboard text starting at the top-left of the selection: the
        ' smallest column index and smallest row index among selected cells, which may come from
        ' different cells. Columns are counted over visible columns only, so hidden columns are
        ' stepped over rather than filled. Rows past the end of the grid and items past the last
        ' visible column are dropped. Only editable, visible cells whose column has a config are
        ' written, and cells without a config keep their value.
        If Not Clipboard.ContainsText() OrElse grid.SelectedCells.Count = 0 Then Exit Sub

        Dim lines() As String = GetLine(Clipboard.GetText())
        Dim minColIndex As Integer = Integer.MaxValue
        Dim minRowIndex As Integer = Integer.MaxValue
        For Each cell As DataGridViewCell In grid.SelectedCells
            minColIndex = Math.Min(minColIndex, cell.ColumnIndex)
            minRowIndex = Math.Min(minRowIndex, cell.RowIndex)
        Next

        Dim visibleColumnIndexes As New List(Of Integer)
        For i As Integer = 0 To grid.ColumnCount - 1
            If grid.Columns(i).Visible Then visibleColumnIndexes.Add(i)
        Next

        ' Finds where the start column sits among the visible columns. Example: columns 0 to 4
        ' with column 2 hidden give the visible list 0, 1, 3, 4. A selection starting at column 1
        ' maps to position 1, so three pasted items land in columns 1, 3 and 4. If the start
        ' column is hidden, the next visible column to its right is used.
        Dim displayColIndex As Integer = visibleColumnIndexes.FindIndex(Function(x) x >= minColIndex)
        If displayColIndex < 0 Then Exit Sub

        For rowOffset As Integer = 0 To lines.Length - 1
            Dim targetRow As Integer = minRowIndex + rowOffset
            If targetRow > grid.RowCount - 1 Then Exit For

            Dim items() As String = lines(rowOffset).Split(vbTab)
            For itemOffset As Integer = 0 To items.Length - 1

                If displayColIndex + itemOffset > visibleColumnIndexes.Count - 1 Then Exit For

                Dim actualColIndex As Integer = visibleColumnIndexes(displayColIndex + itemOffset)
                Dim targetCell As DataGridViewCell = grid(actualColIndex, targetRow)

                If Not targetCell.ReadOnly AndAlso targetCell.Visible Then
                    Dim conf As Nullable(Of ColumnConfig) = If(getConfig Is Nothing, Nothing, getConfig(grid.Columns(actualColIndex).Name))
                    If conf IsNot Nothing Then
                        Dim pasteVal As Double
                        If Double.TryParse(items(itemOffset), pasteVal) Then
                            ' Numeric text is clamped to the range and stored as a Double, without
                            ' the DecimalPlaces reformatting the validators apply. Text that does
                            ' not parse clears the cell to DBNull.
                            targetCell.Value = Math.Min(Math.Max(pasteVal, conf.Value.MinValue), conf.Value.MaxValue)
                        Else
                            targetCell.Value = DBNull.Value
                        End If
                    End If
                End If
            Next
        Next

    End Sub

    ' ==============================================================================
    ' 非同期処理の共通化
    ' ==============================================================================

    Public Class InputCheckException
        Inherits Exception
        ''' <summary>
        ''' Thrown by work run under RunAsync to report an input problem. Its message is shown as it
        ''' is, and an empty message ends the run with False and no dialog.
        ''' </summary>
        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class
    ''' <summary>
    ''' 非同期処理を共通化する関数
    ''' </summary>
    ''' <param name="parentForm">親フォーム</param>
    ''' <param name="action">重い処理の本体（ProgressFormを受け取る）</param>
    ''' <param name="errorTitle">エラー時の表示タイトル</param>
    ''' <param name="errorText">一般的なエラー時の本文</param>
    ''' <returns>成功ならTrue</returns>
    Public Async Function RunAsync(parentForm As Form,
                                   action As Action(Of ProgressForm),
                                   Optional errorTitle As String = "エラー",
                                   Optional errorText As String = "解析中にエラーが発生しました") As Task(Of Boolean)

        ' Runs the action under ProgressForm.ExecuteWithProgressAsync and turns every exception
        ' into a message box and a False result. InputCheckException and
        ' OperationCanceledException are caught before the general Exception clause, which would
        ' otherwise take them. An AggregateException is flattened and treated as a cancellation
        ' when any inner exception is an OperationCanceledException. DEBUG builds show the raw
        ' exception message; release builds show errorText instead.
        Try
            ' 共通のProgressForm実行
            Await ProgressForm.ExecuteWithProgressAsync(parentForm, action)
            Return True

        Catch ex As InputCheckException
            If Not String.IsNullOrEmpty(ex.Message) Then
                MessageBox.Show(parentForm, ex.Message, errorTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As OperationCanceledException
            MessageBox.Show(parentForm, "計算を中断しました。", "中断", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As AggregateException
            Dim inner = ex.Flatten().InnerExceptions
            Dim cancelFlg = inner.Any(Function(x) TypeOf x Is OperationCanceledException)

            If cancelFlg Then
                MessageBox.Show(parentForm, "計算を中断しました。", "中断", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
#If DEBUG Then
                MessageBox.Show(parentForm, ex.Message, errorTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
#Else
                MessageBox.Show(parentForm, errorText, errorTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
#End If
            End If

        Catch ex As Exception
#If DEBUG Then
            MessageBox.Show(parentForm, ex.Message, errorTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
#Else
            MessageBox.Show(parentForm, errorText, errorTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
#End If
        End Try

        Return False
    End Function

    ''' <summary>
    ''' One progress step on the progress form: cases done out of all, as 出力01時刻歴 and 出力04増幅比
    ''' write it inline.
    ''' </summary>
    Public Sub SetProgressValue(fProgress As ProgressForm, 現在 As Integer, 全数 As Integer)
        ' Skips the update once the form is disposed. In VB, / between integers gives a Double, so
        ' 3 of 8 cases gives 0.375, which P0 shows as 38 percent.
        If fProgress.IsDisposed Then Return
        fProgress.lblCount.Text = $"解析ケース： {現在} / {全数}"
        fProgress.lblError.Text = $"計算中... ({現在 / 全数:P0})"
    End Sub

End Module
