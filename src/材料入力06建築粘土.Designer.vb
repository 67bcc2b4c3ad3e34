<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class 材料入力06建築粘土
    Inherits 材料入力05建築砂

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'コントロールはすべて 材料入力05建築砂 から継承します。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        '材料入力06建築粘土
        '
        Me.Name = "材料入力06建築粘土"
        Me.Text = "材料入力　建築基準法モデル（粘土）"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
