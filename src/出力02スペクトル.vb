' Form code that disposes its designer components and holds the spectrum output state: arrays of
' combo boxes, grids, charts and tables for the Uavd and γτ groups, plus per-column flags, period
' and frequency arrays, and the names of the maximum columns.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 出力02スペクトル
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base Dispose still runs if disposing the components throws.
        Try
            ' Components are disposed only when disposing is True, so managed objects are left
            ' alone on the finalizer path.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

#Region "フィールド"
    Private 層数 As Integer


    ''' <summary>
    ''' ReadOnly fixes only which array these fields refer to; the elements can still be replaced.
    ''' </summary>
    Private ReadOnly CB_Uavds As ComboBox()
    Private ReadOnly CB_γτs As ComboBox()
    Private ReadOnly DGV_Uavds As DataGridView()
    Private ReadOnly DGV_γτs As DataGridView()
    Private ReadOnly CHART_Uavds As DataVisualization.Charting.Chart()
    Private ReadOnly CHART_γτs As DataVisualization.Charting.Chart()

    Private DTケース, DT結果Ua, DT結果Uv, DT結果Ud, DT結果γ, DT結果τ As DataTable
    Private DTケース名Uavd, DTケース名γτ As DataTable
    Private DTスペクトル_最大値Uavd, DTスペクトル_最大値γτ As DataTable
    Private DTChartSetting As DataTable
    Private DTグラフマーカーUavd, DTグラフマーカーγτ As DataTable

    Private DT_Uavds As DataTable()
    Private DT_γτs As DataTable()


    Private _iω As Numerics.Complex()
    Private _negω2 As Double()



    Private ケース名 As String()


    Private 列考慮avd As Boolean()
    Private 列考慮γτ As Boolean()
    Private 列T As Double()
    Private 列f As Double()

    Private 平滑化周波数 As Double




    ''' <summary>
    ''' Fields_Uavd_Max and Fields_Uavd_Max_f line up by index, so entry 0 "Ua_Max" goes with
    ''' "Ua_Max_f".
    ''' </summary>
    Private Shared ReadOnly Fields_Uavd_Max() As String = {"Ua_Max", "Uv_Max", "Ud_Max"}
    Private Shared ReadOnly Fields_Uavd_Max_f() As String = {"Ua_Max_f", "Uv_Max_f", "Ud_Max_f"}

    ''' <summary>
    ''' These two arrays also line up by index, with two entries each.
    ''' </summary>
    Private Shared ReadOnly Fields_γτ_Max() As String = {"γ_Max", "τ_Max"}
    Private Shared ReadOnly Fields_γτ_Max_f() As String = {"γ_Max_f", "τ_Max_f"}

#End Region

End Class
