' Prepares a form that shows time-history results. The constructor groups grids, charts and combo
' boxes into arrays, and Load builds the matching data-table arrays in the same Ua, Uv, Ud and γ,
' τ order. Load first checks that TOP画面.DS1 holds setting rows and a positive layer count, and
' closes the form with a warning if either check fails. It then copies the result tables into this
' form and leaves the rest of the setup to the Shown handler. 初期設定_DGV1 builds one grid row per
' layer and puts ○ where DTケース holds a number.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports FastColoredTextBoxNS
Imports System.Windows.Forms.DataVisualization.Charting
Imports NPOI.SS.UserModel


Partial Public Class 出力01時刻歴
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run before the arrays are filled, or they would hold Nothing. Each
    ''' array's element order (Ua, Uv, Ud; γ, τ; layers 1 to 3) is the index shared with the data
    ''' arrays set in Load.
    ''' </summary>
    Public Sub New()

        InitializeComponent()
        DGV_Uavds = {DataGridView時刻歴Ua,
                     DataGridView時刻歴Uv,
                     DataGridView時刻歴Ud
                    }
        DGV_γτs = {DataGridView時刻歴γ,
                   DataGridView時刻歴τ
                  }

        CHART_Uavds = {Chart時刻歴Ua,
                       Chart時刻歴Uv,
                       Chart時刻歴Ud
                      }

        CHART_γτs = {Chart時刻歴γ,
                     Chart時刻歴τ
                    }
        CHART_γτ相関s = {Chart_τ_γ1,
                     Chart_τ_γ2,
                     Chart_τ_γ3
                    }

        CB_Uavds = {CB_Uavd_表示層1,
                    CB_Uavd_表示層2,
                    CB_Uavd_表示層3
                   }

        CB_γτs = {CB_γτ_表示層1,
                  CB_γτ_表示層2,
                  CB_γτ_表示層3
                 }
    End Sub

    Dim DT_CB表示層アイテム_Uavd As DataTable = New DataTable
    Dim DT_CB表示層アイテム_γτ As DataTable = New DataTable
    Dim 周期 As Double
    Dim DT周波数 As DataTable = New DataTable
    ''' <summary>
    ''' Starts True and is set True again at the start of Load.
    ''' </summary>
    Dim isResizing As Boolean = True
    Dim IsUpdatingSelectedIndex As Boolean = False

    Private Sub 出力01時刻歴_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form is hidden (Opacity 0) and layout is suspended while data is gathered; both are
        ' restored only at the end of the successful path.
        Me.SuspendLayout()
        Me.Opacity = 0
        isResizing = True
        ' 必須データチェック
        If TOP画面?.DS1?.DTVarious Is Nothing OrElse
           TOP画面.DS1.DTVarious.Rows.Count = 0 Then
            MessageBox.Show("条件が不足しています。条件の再設定を行ってください。",
                            "設定エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Close()
            Exit Sub
        End If
        ' 層数データの安全な設定
        層数 = GetSafeDTtoInt(TOP画面.DS1.DTVarious, "層数", 0, 0)
        If 層数 <= 0 Then
            MessageBox.Show("層数のデータが正しく設定されていないか、0以下です。",
                            "設定エラー", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Close()
            Exit Sub
        End If

        Dim DT入力波登録名 As String = GetSafeDTtoString(TOP画面.DS1.DTVarious, "入力波登録名", 0, "未設定")
        ' For example, title "X" and name "W" give "X    |    W".
        Me.Text = String.Format("{0}    |    {1}", Me.Text, DT入力波登録名)

        ' Copy gives this form its own tables, so changes here do not alter TOP画面's dataset. If a
        ' source table is missing, the ?. operators leave the field as Nothing instead of
        ' throwing.
        DTケース = TOP画面?.DS1?.DT時刻歴_ケース?.Copy()
        DT結果Ua = TOP画面?.DS1?.DT時刻歴_結果Ua?.Copy()
        DT結果Uv = TOP画面?.DS1?.DT時刻歴_結果Uv?.Copy()
        DT結果Ud = TOP画面?.DS1?.DT時刻歴_結果Ud?.Copy()
        DT結果γ = TOP画面?.DS1?.DT時刻歴_結果γ?.Copy()
        DT結果τ = TOP画面?.DS1?.DT時刻歴_結果τ?.Copy()
        DTケース名Uavd = TOP画面?.DS1?.DT時刻歴_ケース名Uavd?.Copy()
        DTケース名γτ = TOP画面?.DS1?.DT時刻歴_ケース名γτ?.Copy()
        DT時刻歴_最大値Uavd = TOP画面?.DS1?.DT時刻歴_最大値Uavd?.Copy()
        DT時刻歴_最大値γτ = TOP画面?.DS1?.DT時刻歴_最大値γτ?.Copy()
        DTChartSetting = TOP画面?.DS1?.DT時刻歴_ChartSetting?.Copy()
        DTグラフマーカーUavd = TOP画面?.DS1?.DT時刻歴_グラフマーカーUavd?.Copy()
        DTグラフマーカーγτ = TOP画面?.DS1?.DT時刻歴_グラフマーカーγτ?.Copy()

        ' The order must match DGV_Uavds and CHART_Uavds, because the same index selects a table
        ' and its controls.
        DT_Uavds = {DT結果Ua, DT結果Uv, DT結果Ud}
        DT_γτs = {DT結果γ, DT結果τ}

        _iω = TOP画面._iω
        _negω2 = TOP画面._negω2

        ' The Shown handler is attached only on the successful path, so a form that closed early
        ' never runs it.
        AddHandler Me.Shown, AddressOf 出力01時刻歴_ShownAsync
        Me.ResumeLayout(True)
        Opacity = 1
    End Sub

    Private Sub 初期設定_DGV1()
        With DataGridView1

            .RowHeadersVisible = False
            .EnableHeadersVisualStyles = False
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .AllowUserToAddRows = False
            .AllowUserToResizeColumns = False
            .AllowUserToResizeRows = False

            Dim iCol() As String = {"層番号",
                                    "UavdEF",
                                    "UavdEE",
                                   "γτ"
                                   }
            ' If any expected column is missing, the method returns before clearing or filling any
            ' rows.
            For Each Str As String In iCol
                If Not .Columns.Contains(Str) Then Exit Sub
            Next
            .Columns(iCol(0)).HeaderText = "層No"
            .Columns(iCol(1)).HeaderText = "加速度" & Environment.NewLine & "速度" & Environment.NewLine & "変位" & Environment.NewLine & "(複合波E+F)"
            .Columns(iCol(2)).HeaderText = "加速度" & Environment.NewLine & "速度" & Environment.NewLine & "変位" & Environment.NewLine & "(入射波E)"
            .Columns(iCol(3)).HeaderText = "せん断ひずみ" & Environment.NewLine & "せん断応力"

            For Each Str As String In iCol
                .Columns.Item(Str).SortMode = DataGridViewColumnSortMode.NotSortable
            Next
            .Columns(iCol(0)).ReadOnly = True
            .Columns(iCol(0)).DefaultCellStyle.BackColor = System.Drawing.SystemColors.Control
            .Columns(iCol(0)).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Dim i As Integer
            Dim RowNo As Integer
            .Rows.Clear()
            ' Adds one row per layer, numbered from 1; with 層数 = 3 the rows read 1, 2, 3.
            For i = 0 To 層数 - 1
                RowNo = .Rows.Add
                .Item(iCol(0), RowNo).Value = (i + 1).ToString
            Next i
            If 層数 > 0 Then
                ' The bottom layer shows "－" in the γτ column, though the ○ loop below can
                ' overwrite it.
                .Item(iCol(3), 層数 - 1).Value = "－"
            End If

            'データテーブルから表に転記するヘッダー名配列（Dataframe2テーブルのヘッダに合致している必要はある
            Dim 最右列名() As String = {iCol(1),
                                       iCol(2),
                                       iCol(3)
                                      }


            Dim GetCell As DataTable = DTケース
            Dim ColRtnNo As Integer
            If GetCell IsNot Nothing AndAlso GetCell.Rows.Count > 0 Then
                ' Columns of DTケース map by position onto 最右列名. A table with only two columns gives
                ' ColRtnNo = 1, so the γτ column is never marked.
                ColRtnNo = Math.Min(最右列名.Length - 1, GetCell.Columns.Count - 1)
                ' IntRtnNo と表の配列の配列数の小さいほう(0 と 始まり)までをセットする
                For i = 0 To ColRtnNo
                    ' Rows are capped by both tables: 5 case rows and 3 layers give j = 0 to 2.
                    For j As Integer = 0 To Math.Min(GetCell.Rows.Count - 1, .RowCount - 1)
                        Dim Dtemp As Object = GetCell.Rows(j)(i)
                        ' Only numeric, non-null cells get ○; any other cell keeps its earlier
                        ' value.
                        If Dtemp IsNot Nothing AndAlso
                       Not IsDBNull(Dtemp) AndAlso
                       IsNumeric(Dtemp) Then
                            .Item(最右列名(i), j).Value = "○" ' IntRtnNo から先は表の最右列名(i)の列だけ使用する
                        End If
                    Next j
                Next i
            End If
            .Visible = True
            .Focus()
            If .RowCount > 0 AndAlso .ColumnCount > 0 Then
                .CurrentCell = .Item(0, 0)
                ' Editing starts only when the first cell is editable; the read-only 層番号 column
                ' stays unedited.
                If Not .CurrentCell.ReadOnly Then
                    .BeginEdit(True)
                End If
            End If

            .ContextMenuStrip = ContextMenuStrip1

        End With
    End Sub


End Class
