' Designer-managed half of the 地盤入力 form: it disposes the form's components and declares public
' DataTables plus per-instance values copied from the TOP画面 form when the form is created.
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 地盤入力
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes base disposal run even if disposing the components throws.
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

    ''' <summary>
    ''' These tables have no initial value, so each stays Nothing until assigned.
    ''' </summary>
    Public DTSetting As DataTable
    Public DT詳細設定_基本設定 As DataTable
    Public DT詳細設定_有効ひずみ算定設定 As DataTable
    Public DTGrand As DataTable
    Public DTGrand設定 As DataTable
    Public DTVarious As DataTable
    Public DTMat弾性 As DataTable
    Public DTMat土研砂質土 As DataTable
    Public DTMat土研沖積粘土 As DataTable
    Public DTMat土研洪積粘土 As DataTable
    Public DTMat建築砂 As DataTable
    Public DTMat建築粘土 As DataTable
    Public DTMat双曲線モデル As DataTable
    Public DTMatHDモデル As DataTable
    Public DTMatROモデル As DataTable

    Public DT表指定γ As DataTable
    Public DT表指定G_Gmax As DataTable
    Public DT表指定h As DataTable


    Public RowN As Integer = 0

    ''' <summary>
    ''' Field initializers run during construction, before InitializeComponent, so TOP画面 must
    ''' already hold these values.
    ''' </summary>
    Private ReadOnly 層メモリ数 As Integer = My.Forms.TOP画面.層メモリ数

    Private ReadOnly リニアメモリ数 As Integer = My.Forms.TOP画面.リニアメモリ数
    Private 水位層No As Integer
    Private 地震波入力層No As Integer
    ''' <summary>
    ''' Indexing (0) needs at least one settings row, and CDbl throws if 重力加速度 is DBNull or not
    ''' numeric.
    ''' </summary>
    Private ReadOnly g As Double = CDbl(My.Forms.TOP画面.DS1.DT詳細設定_基本設定(0)("重力加速度"))

    Private Vs説明 As String = ""
    Private isEventEnabled As Boolean = False
    Private WithEvents EditingTextBox As TextBox = Nothing 'DataGridView行選択に用いる
    ''' <summary>
    ''' CellOn and CellOff differ only in background color; both right-align and show one decimal,
    ''' so 12.34 displays as 12.3.
    ''' </summary>
    Private ReadOnly CellOn As DataGridViewCellStyle = New DataGridViewCellStyle With {
        .Alignment = DataGridViewContentAlignment.MiddleRight,
        .Format = "0.0",
        .BackColor = Color.Empty}
    Private ReadOnly CellOff As DataGridViewCellStyle = New DataGridViewCellStyle With {
        .Alignment = DataGridViewContentAlignment.MiddleRight,
        .Format = "0.0",
        .BackColor = SystemColors.Control}

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
