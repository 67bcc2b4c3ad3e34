' Defines the designer-side half of the main form: its menu and toolbar controls, its disposal,
' and the state the rest of the form's class shares. That state includes datasets, license values,
' file paths and streams, and drawing buffers with drag coordinates. The constructor only calls
' InitializeComponent, which must run before any WithEvents control field is used, since those
' fields are Nothing until then. Instance field initializers run before the constructor body, so
' the datasets and drawing objects exist before InitializeComponent starts. Dispose releases the
' designer container first and then the base form.
Imports System.ComponentModel
Imports System.IO
Imports System.Numerics
Imports System.Windows.Forms.ToolStripDropDown
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Rebar
Imports FastColoredTextBoxNS
Imports EVRATIX.Form_Base_Common
Imports EVRATIX.Form_Base_Common.Method_Base_Common
Imports EVRATIX.Form_Base_Common.Method_Radix_2
Imports EVRATIX.Form_Base_Common.Method_Radix_4
Imports System.Data.OleDb
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Imports EVRATIX.General
Imports EVRATIX.Module_ControlExtensions


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class TOP画面
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base form's disposal run even if disposing the component container
        ' throws.
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone. The container is Nothing when the designer added no components to it.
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
    ''' WithEvents lets Handles clauses attach handlers to these controls. Assigning a new control
    ''' to a field moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents NewToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintPreviewToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents サンプルを開くOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintPreviewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 入力波登録ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 解析ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMI一次元地盤応答解析 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 報告書作成ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMI報告書作成 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMI基本設定 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSMI有効ひずみ算定設定 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents マニュアルToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents BT地盤データ As System.Windows.Forms.Button
    Friend WithEvents 解析結果変位グラフToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 解析結果せん断ひずみグラフToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 解析結果せん断応力グラフToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 数値データToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 入力波ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 解析結果ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ライセンス登録ToolStripMenuItem As ToolStripMenuItem

    Public ベータ版 As String = "(β版)"

    ''' <summary>
    ''' Both datasets are created per form instance as field initializers. They are therefore
    ''' available to designer code that binds to them during InitializeComponent.
    ''' </summary>
    Public DS1 As New DS1
    Public DS0 As New DS0

    ''' <summary>
    ''' The layer count is fixed at 30 for the life of the instance, while the linear count can be
    ''' changed after construction.
    ''' </summary>
    Public Readonly 層メモリ数 As Integer = 30
    Public リニアメモリ数 As Integer = 40

    Public SerialKey As String = "SERIAL_KEY_PLACEHOLDER"
    ''' <summary>
    ''' The title is read once, when the form is constructed.
    ''' </summary>
    Public SoftName As String = My.Application.Info.Title  'プロジェクトのプロパティの「アプリケーション」の「タイトル」から取得
    Public ライセンス状態 As Boolean = True
    Public ライセンス登録名 As String = ""

    ''' <summary>
    ''' OpenFilePath starts as an empty string, while WavePath, ConfPath and SmplPath start as
    ''' Nothing. Checks on them must handle both cases.
    ''' </summary>
    Private OpenFilePath As String = ""
    Public WavePath As String
    Public ConfPath As String
    Public SmplPath As String

    ''' <summary>
    ''' Dispose does not touch these public streams, so the code that opens them is responsible for
    ''' closing them.
    ''' </summary>
    Public FileStream1 As System.IO.FileStream
    Public FileWrite As System.IO.StreamWriter
    Public FileRead As System.IO.StreamReader

    '-【共有】--------------------------------------------------------------------------------
    Public SFDflag As Boolean = True '垂直アレイ地震観測により求められたS波速度構造を採用する S波速度構造はtype2(速度が内部で途切れる場合)に対応するため

    ''' <summary>
    ''' This starts True, so handlers fired while InitializeComponent sets control values can tell
    ''' they are running during setup.
    ''' </summary>
    Dim IsInitializing As Boolean = True  '初期化中

    Public isProcessing As Boolean = False  'NumericUpDownの変更処理中かどうかのフラグ

    '-【FFT】---------------------------------------------------------------------

    '-【コントロール描画】----------------------------------------------------------------------
    Public 親コントロール As Control = Nothing
    ''' <summary>
    ''' The ten interval values are fixed by the field initializer. ReadOnly fixes only the array
    ''' reference, so the elements can still be overwritten.
    ''' </summary>
    Private ReadOnly GridInterval() As Double = New Double() {1.0, 0.5, 1.0, 1.0, 2.0, 2.5, 2.0, 3.5, 4.0, 3.0}
    Dim oldX, oldY As Double    '前回の座標を記録して、相対移動させる
    Private ReadOnly Rate As Double = 0.01  'スケール変更に応じてコマ数も更新
    Dim isDragging As Boolean = False   'ドラッグ中かどうか

    ''' <summary>
    ''' The bitmap and its Graphics start as Nothing and must be created before any drawing. The
    ''' saved width and height start at 0.
    ''' </summary>
    Dim canvas As Bitmap
    Dim Graphic As Graphics
    Dim Xini As Single
    Dim Yend As Single
    Dim ShiftX, ShiftY As Single
    Dim RateXY As Single
    Dim oldWidth, oldHeight As Integer

    Dim Fnt As New Font("ＭＳ ゴシック", 8)
    ''' <summary>
    ''' Pens.DarkGray and Brushes.Black are shared system objects, so they must not be disposed
    ''' through these fields.
    ''' </summary>
    ReadOnly Pen As Pen = Pens.DarkGray
    ReadOnly Brsh As Brush = Brushes.Black
    Dim Align_RC As New StringFormat
    Dim Align_LC As New StringFormat
    Private oldCB入力層Text As String
    Public 対象波a() As Double

    ''' <summary>
    ''' These previous start and end times default to 0 until first assigned.
    ''' </summary>
    Private 開始Time_old As Double
    Private 終了Time_old As Double

    Dim 連動_解析考慮範囲NUDxRangeSlider As Boolean = False

    ''' <summary>
    ''' These are Shared, so every instance of the form sees the same cached path. The ReadOnly lock
    ''' object guarantees that SyncLock always locks on the same instance.
    ''' </summary>
    Private Shared _cachedPath As String = String.Empty
    Private Shared ReadOnly _directoryLock As New Object()

    ''' <summary>
    ''' The constructor only builds the designer controls; any other setup must happen after this
    ''' call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
