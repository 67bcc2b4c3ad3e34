Imports System.Xml.Linq

' The report definition that ReportBuild writes for 報告書.
Public Class ReportBuildTests

    Friend Shared Sub AddRow(t As DataTable, ParamArray values() As Object)
        Dim r = t.NewRow()
        For i = 0 To values.Length - 1 Step 2
            r(CStr(values(i))) = values(i + 1)
        Next
        t.Rows.Add(r)
    End Sub

    ' Two elastic layers, as the report's ground section reads them.
    Friend Shared Function TwoLayerGround() As DS1
        Dim ds As New DS1()
        AddRow(ds.DTVarious, "層数", 2)
        ' RB_Vs 2 (今井式) needs no 土質, so that column of the ground table is hidden.
        AddRow(ds.DTGrand設定, "RB_Gmax", 1, "RB_Vs", 2)
        AddRow(ds.DTGrand, "層No", 1, "モデル", "弾性", "材料ID", 1, "深度", 4.0, "層厚", 4.0)
        AddRow(ds.DTGrand, "層No", 2, "モデル", "弾性", "材料ID", 1, "深度", 10.0, "層厚", 6.0)
        AddRow(ds.DTMat弾性, "h", 2.0)
        Return ds
    End Function

    ' 報告書設定's output table: row 0 the chosen sections, row 1 every section enabled.
    Friend Shared Function Sections(ParamArray chosen() As String) As DataTable
        Dim items As New DataTable
        For Each name In {"入力波", "地盤条件", "解析方法", "一次元地盤応答解析", "応答スペクトル", "時刻歴", "フーリエスペクトル", "増幅比"}
            items.Columns.Add(name, GetType(Boolean))
        Next
        items.Rows.Add(items.Columns.Cast(Of DataColumn).Select(Function(c) CObj(chosen.Contains(c.ColumnName))).ToArray())
        items.Rows.Add(items.Columns.Cast(Of DataColumn).Select(Function(c) CObj(True)).ToArray())
        Return items
    End Function

    <Fact>
    Public Sub GroundSectionGivesWellFormedRdlNamingTheBoundDataSets()
        Dim top = Global.EVRATIX.My.MyProject.Forms.TOP画面
        Dim saved = top.DS1
        top.DS1 = TwoLayerGround()
        Dim items = Sections("地盤条件")

        Dim doc As XDocument
        Try
            doc = XDocument.Parse(ReportBuild.Reportファイル作成("", items, New DS_Report()))
        Finally
            top.DS1 = saved
        End Try

        Dim dataSets = doc.Descendants.Where(Function(e) e.Name.LocalName = "DataSet").Select(Function(e) CStr(e.Attribute("Name"))).ToList()
        For Each bound In {"DTGrand", "DT材料表1", "DT材料表2", "DT使用入力波", "DT解析結果_ピーク値_avd", "DT増幅比_結果", "DTダミー"}
            Assert.Contains(bound, dataSets)
        Next
        Dim tablix = doc.Descendants.Single(Function(e) e.Name.LocalName = "Tablix")
        Assert.Equal("DTGrand", tablix.Elements.Single(Function(e) e.Name.LocalName = "DataSetName").Value)
        Assert.Equal(1, tablix.Descendants.Count(Function(e) e.Name.LocalName = "Hidden"))
        Assert.True(CBool(items(1)("地盤条件")))
    End Sub

    ' The YAS stiffness the analysis uses is G(√(1 - 4h²) + 2ih): positive damping, like the other models.
    <Fact>
    Public Sub FourierFormulaPrintsYasStiffnessWithPositiveDamping()
        Dim text = CStr(GetType(ReportBuild).GetMethod("フーリエスペクトル_計算式", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).Invoke(Nothing, New Object() {"入射波（E）", "複素剛性", "YAS", "0.65", False, True, True}))
        Assert.Contains(") + 2∙i∙h", text)
    End Sub

End Class
