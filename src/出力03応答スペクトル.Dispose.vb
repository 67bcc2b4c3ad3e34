' Holds the form's disposal logic, shared tables of field-name strings, and jagged Complex and
' Double arrays kept as per-form state.
Imports System.Numerics
Imports System.Windows.Forms.DataVisualization.Charting

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 出力03応答スペクトル
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally guarantees the base form is disposed even if disposing the designer components
        ' throws.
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
    ''' Index-aligned with Fields_Uavd_Max_T, so entry i in each array names the same quantity's
    ''' field and its "_T" counterpart.
    ''' </summary>
    Private Shared ReadOnly Fields_Uavd_Max() As String = {"Ua_Max", "Uv_Max", "Ud_Max"}
    Private Shared ReadOnly Fields_Uavd_Max_T() As String = {"Ua_Max_T", "Uv_Max_T", "Ud_Max_T"}
    Private Shared ReadOnly Fields_EF() As String = {"E+F", "E"}

    '応答スペクトル画面で使用する
    Private TOP画面cE()()() As Complex
    Private TOP画面cF()()() As Complex
    Private TOP画面c入力波Ca_EF_基準層()() As Complex

    Private 減衰ケース()() As Double

    ' Y軸対数表示、X軸対数表示のステータスを追跡するフィールド

    Private editingTextBox As TextBox
End Class
