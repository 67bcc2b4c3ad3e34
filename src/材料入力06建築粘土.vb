''' <summary>
''' 材料入力　建築基準法モデル（粘土）. The grid, chart and update of 材料入力05建築砂, with the clay
''' model's name, material table and curve.
''' </summary>
Public Class 材料入力06建築粘土

    Protected Overrides ReadOnly Property 選択モデル As String
        Get
            Return "非線形(建築基準法モデル,粘土)"
        End Get
    End Property

    Protected Overrides Function 親Mat表(親 As 地盤入力) As DataTable
        Return 親.DTMat建築粘土
    End Function

    Protected Overrides Sub 曲線作成(hmin As Double, ByRef リニア数 As Integer, DTグラフ As DataTable)
        Matモデル_旧建築基準粘土(hmin, リニア数, DTグラフ)
    End Sub

End Class
