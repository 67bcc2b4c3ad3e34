' Declares the designer-side half of a Windows Forms window that presents time-history results,
' with grids for Ua, Uv, Ud, γ and τ, three τ–γ charts, a Ud chart, setting and marker buttons,
' and a context menu item for copying a maximum-value grid. Alongside the controls it holds state
' for code in another part of the same partial class: a layer count, field-name arrays that pair
' each maximum column with its time column, DataTables for cases, maximum results, chart settings
' and markers, arrays that group those tables and controls, and frequency vectors.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 出力01時刻歴
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only when disposing is True, which is the explicit Dispose path
        ' rather than finalization. The Finally block still calls the base Dispose if
        ' components.Dispose throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents DataGridView時刻歴Ua As DataGridView
    Friend WithEvents DataGridView時刻歴Uv As DataGridView
    Friend WithEvents DataGridView時刻歴Ud As DataGridView
    Friend WithEvents DataGridView時刻歴γ As DataGridView
    Friend WithEvents DataGridView時刻歴τ As DataGridView
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Chart_τ_γ1 As DataVisualization.Charting.Chart
    Friend WithEvents Chart_τ_γ2 As DataVisualization.Charting.Chart
    Friend WithEvents Chart_τ_γ3 As DataVisualization.Charting.Chart
    Friend WithEvents BS_DT時刻歴_結果Ua As BindingSource
    Friend WithEvents DS1 As DS1
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Label7 As Label
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Chart時刻歴Ud As DataVisualization.Charting.Chart
    Friend WithEvents 層番号 As DataGridViewTextBoxColumn
    Friend WithEvents UavdEF As DataGridViewButtonColumn
    Friend WithEvents UavdEE As DataGridViewButtonColumn
    Friend WithEvents γτ As DataGridViewButtonColumn
    Friend WithEvents PictureBox7 As PictureBox
    Friend WithEvents Label13 As Label
    Friend WithEvents ケース As DataGridViewTextBoxColumn
    Friend WithEvents 最大値 As DataGridViewTextBoxColumn
    Friend WithEvents 振動数 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents BT設定1 As Button
    Friend WithEvents BT設定2 As Button
    Friend WithEvents BTマーカー表示Uavd As Button
    Friend WithEvents BTマーカー表示γτ As Button
    Friend WithEvents ContextMenuStrip3 As ContextMenuStrip
    Friend WithEvents TSM_DGV最大値表_コピー As ToolStripMenuItem

    Private 層数 As Integer

    'アプリケーション定数
    Private Shared ReadOnly Fields_Uavd_Max() As String = {"Ua_Max", "Uv_Max", "Ud_Max"}
    ''' <summary>
    ''' This array lines up by index with Fields_Uavd_Max, so index 1 pairs "Uv_Max" with
    ''' "Uv_Max_Time". Both arrays must keep the same order and length.
    ''' </summary>
    Private Shared ReadOnly Fields_Uavd_Max_Time() As String = {"Ua_Max_Time", "Uv_Max_Time", "Ud_Max_Time"}
    Private Shared ReadOnly Fields_γτ_Max() As String = {"γ_Max", "τ_Max"}
    ''' <summary>
    ''' Pairs by index with Fields_γτ_Max in the same way, with two entries per array.
    ''' </summary>
    Private Shared ReadOnly Fields_γτ_Max_Time() As String = {"γ_Max_Time", "τ_Max_Time"}

    ' テーブル

    ' UI配列
    Private ReadOnly CB_Uavds() As ComboBox
    ''' <summary>
    ''' ReadOnly fixes only the array reference once the constructor finishes. Individual elements
    ''' can still be replaced, and no initializer is shown here.
    ''' </summary>
    Private ReadOnly CB_γτs() As ComboBox

    Private ReadOnly DGV_Uavds() As DataGridView
    Private ReadOnly DGV_γτs() As DataGridView
    Private ReadOnly CHART_Uavds() As DataVisualization.Charting.Chart
    Private ReadOnly CHART_γτs() As DataVisualization.Charting.Chart
    ''' <summary>
    ''' This array is kept apart from CHART_γτs, so code that walks one array does not reach the
    ''' charts held in the other.
    ''' </summary>
    Private ReadOnly CHART_γτ相関s() As DataVisualization.Charting.Chart

    '全てのケース名
    Private DTケース As DataTable
    '全ての最大結果
    Private DT結果Ua, DT結果Uv, DT結果Ud As DataTable
    Private DT結果γ, DT結果τ As DataTable

    Private DTケース名Uavd, DTケース名γτ As DataTable
    Private DT時刻歴_最大値Uavd, DT時刻歴_最大値γτ As DataTable

    'グラフの設定
    Private DTChartSetting As DataTable
    Private DTグラフマーカーUavd, DTグラフマーカーγτ As DataTable

    '配列化
    Private DT_Uavds() As DataTable
    ''' <summary>
    ''' DT_Uavds and DT_γτs hold references to DataTables rather than copies, so a change made
    ''' through an element shows up in the named table it points to.
    ''' </summary>
    Private DT_γτs() As DataTable

    '振動数ベクトル
    Private _iω() As Numerics.Complex
    Private _negω2() As Double
    ''' <summary>
    ''' 層ケース is a jagged array, so each inner Integer array can have its own length. Code that reads
    ''' it has to check each inner array separately and cannot assume one shared length.
    ''' </summary>
    Private 層ケース()() As Integer

End Class
