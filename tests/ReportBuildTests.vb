Imports System.Xml.Linq

' The report definition that ReportBuild writes for 報告書 (issue 5).
Public Class ReportBuildTests

    Private Shared Sub AddRow(t As DataTable, ParamArray values() As Object)
        Dim r = t.NewRow()
        For i = 0 To values.Length - 1 Step 2
            r(CStr(values(i))) = values(i + 1)
        Next
        t.Rows.Add(r)
    End Sub

    <Fact>
    Public Sub GroundSectionGivesWellFormedRdlNamingTheBoundDataSets()
        Dim top = Global.EVRATIX.My.MyProject.Forms.TOP画面
        top.DS1 = New DS1()
        With top.DS1
            AddRow(.DTVarious, "層数", 2)
            ' RB_Vs 2 (今井式) needs no 土質, so that column of the ground table is hidden.
            AddRow(.DTGrand設定, "RB_Gmax", 1, "RB_Vs", 2)
            AddRow(.DTGrand, "層No", 1, "モデル", "弾性", "材料ID", 1)
            AddRow(.DTGrand, "層No", 2, "モデル", "弾性", "材料ID", 1)
            AddRow(.DTMat弾性, "h", 2.0)
        End With
        Dim items As New DataTable
        For Each name In {"入力波", "地盤条件", "解析方法", "一次元地盤応答解析", "応答スペクトル", "時刻歴", "フーリエスペクトル", "増幅比"}
            items.Columns.Add(name, GetType(Boolean)).DefaultValue = (name = "地盤条件")
        Next
        items.Rows.Add(items.NewRow())
        items.Rows.Add(items.NewRow())

        Dim doc = XDocument.Parse(ReportBuild.Reportファイル作成("", items, New DS_Report()))

        Dim dataSets = doc.Descendants.Where(Function(e) e.Name.LocalName = "DataSet").Select(Function(e) CStr(e.Attribute("Name"))).ToList()
        For Each bound In {"DTGrand", "DT材料表1", "DT材料表2", "DT使用入力波", "DT解析結果_ピーク値_avd", "DT増幅比_結果", "DTダミー"}
            Assert.Contains(bound, dataSets)
        Next
        Dim tablix = doc.Descendants.Single(Function(e) e.Name.LocalName = "Tablix")
        Assert.Equal("DTGrand", tablix.Elements.Single(Function(e) e.Name.LocalName = "DataSetName").Value)
        Assert.Equal(1, tablix.Descendants.Count(Function(e) e.Name.LocalName = "Hidden"))
        Assert.True(CBool(items(1)("地盤条件")))
    End Sub

End Class
