Option Strict Off
Option Explicit On

Partial Public Class DS1
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("DTGrand")) Is Nothing) Then
                MyBase.Tables.Add(New DTGrandDataTable(ds.Tables("DTGrand")))
            End If
            If (Not (ds.Tables("DTGrand設定")) Is Nothing) Then
                MyBase.Tables.Add(New DTGrand設定DataTable(ds.Tables("DTGrand設定")))
            End If
            If (Not (ds.Tables("DTVarious")) Is Nothing) Then
                MyBase.Tables.Add(New DTVariousDataTable(ds.Tables("DTVarious")))
            End If
            If (Not (ds.Tables("DT入力波")) Is Nothing) Then
                MyBase.Tables.Add(New DT入力波DataTable(ds.Tables("DT入力波")))
            End If
            If (Not (ds.Tables("DT入力波設定")) Is Nothing) Then
                MyBase.Tables.Add(New DT入力波設定DataTable(ds.Tables("DT入力波設定")))
            End If
            If (Not (ds.Tables("DT使用入力波")) Is Nothing) Then
                MyBase.Tables.Add(New DT使用入力波DataTable(ds.Tables("DT使用入力波")))
            End If
            If (Not (ds.Tables("DTCnf")) Is Nothing) Then
                MyBase.Tables.Add(New DTCnfDataTable(ds.Tables("DTCnf")))
            End If
            If (Not (ds.Tables("DTSetting")) Is Nothing) Then
                MyBase.Tables.Add(New DTSettingDataTable(ds.Tables("DTSetting")))
            End If
            If (Not (ds.Tables("DTデータ済")) Is Nothing) Then
                MyBase.Tables.Add(New DTデータ済DataTable(ds.Tables("DTデータ済")))
            End If
            If (Not (ds.Tables("DTMat弾性")) Is Nothing) Then
                MyBase.Tables.Add(New DTMat弾性DataTable(ds.Tables("DTMat弾性")))
            End If
            If (Not (ds.Tables("DT表指定γ")) Is Nothing) Then
                MyBase.Tables.Add(New DT表指定γDataTable(ds.Tables("DT表指定γ")))
            End If
            If (Not (ds.Tables("DT表指定G_Gmax")) Is Nothing) Then
                MyBase.Tables.Add(New DT表指定G_GmaxDataTable(ds.Tables("DT表指定G_Gmax")))
            End If
            If (Not (ds.Tables("DT表指定h")) Is Nothing) Then
                MyBase.Tables.Add(New DT表指定hDataTable(ds.Tables("DT表指定h")))
            End If
            If (Not (ds.Tables("DTMat土研砂質土")) Is Nothing) Then
                MyBase.Tables.Add(New DTMat土研砂質土DataTable(ds.Tables("DTMat土研砂質土")))
            End If
            If (Not (ds.Tables("DT材料Parameter")) Is Nothing) Then
                MyBase.Tables.Add(New DT材料ParameterDataTable(ds.Tables("DT材料Parameter")))
            End If
            If (Not (ds.Tables("DT散乱減衰Parameter")) Is Nothing) Then
                MyBase.Tables.Add(New DT散乱減衰ParameterDataTable(ds.Tables("DT散乱減衰Parameter")))
            End If
            If (Not (ds.Tables("DTMat土研沖積粘土")) Is Nothing) Then
                MyBase.Tables.Add(New DTMat土研沖積粘土DataTable(ds.Tables("DTMat土研沖積粘土")))
            End If
            If (Not (ds.Tables("DTMat土研洪積粘土")) Is Nothing) Then
                MyBase.Tables.Add(New DTMat土研洪積粘土DataTable(ds.Tables("DTMat土研洪積粘土")))
            End If
            If (Not (ds.Tables("DTMatHDモデル")) Is Nothing) Then
                MyBase.Tables.Add(New DTMatHDモデルDataTable(ds.Tables("DTMatHDモデル")))
            End If
            If (Not (ds.Tables("DTMat双曲線モデル")) Is Nothing) Then
                MyBase.Tables.Add(New DTMat双曲線モデルDataTable(ds.Tables("DTMat双曲線モデル")))
            End If
            If (Not (ds.Tables("DTMatROモデル")) Is Nothing) Then
                MyBase.Tables.Add(New DTMatROモデルDataTable(ds.Tables("DTMatROモデル")))
            End If
            If (Not (ds.Tables("DTMat建築砂")) Is Nothing) Then
                MyBase.Tables.Add(New DTMat建築砂DataTable(ds.Tables("DTMat建築砂")))
            End If
            If (Not (ds.Tables("DTMat建築粘土")) Is Nothing) Then
                MyBase.Tables.Add(New DTMat建築粘土DataTable(ds.Tables("DTMat建築粘土")))
            End If
            If (Not (ds.Tables("DTカスタムカラー")) Is Nothing) Then
                MyBase.Tables.Add(New DTカスタムカラーDataTable(ds.Tables("DTカスタムカラー")))
            End If
            If (Not (ds.Tables("DT解析結果_ピーク値")) Is Nothing) Then
                MyBase.Tables.Add(New DT解析結果_ピーク値DataTable(ds.Tables("DT解析結果_ピーク値")))
            End If
            If (Not (ds.Tables("DTTOP画面_ChartSetting")) Is Nothing) Then
                MyBase.Tables.Add(New DTTOP画面_ChartSettingDataTable(ds.Tables("DTTOP画面_ChartSetting")))
            End If
            If (Not (ds.Tables("DT時刻歴_ケース")) Is Nothing) Then
                MyBase.Tables.Add(New DT時刻歴_ケースDataTable(ds.Tables("DT時刻歴_ケース")))
            End If
            If (Not (ds.Tables("DT時刻歴_結果Uv")) Is Nothing) Then
                MyBase.Tables.Add(New DT時刻歴_結果UvDataTable(ds.Tables("DT時刻歴_結果Uv")))
            End If
            If (Not (ds.Tables("DT時刻歴_結果Ud")) Is Nothing) Then
                MyBase.Tables.Add(New DT時刻歴_結果UdDataTable(ds.Tables("DT時刻歴_結果Ud")))
            End If
            If (Not (ds.Tables("DT時刻歴_結果γ")) Is Nothing) Then
                MyBase.Tables.Add(New DT時刻歴_結果γDataTable(ds.Tables("DT時刻歴_結果γ")))
            End If
            If (Not (ds.Tables("DT時刻歴_結果τ")) Is Nothing) Then
                MyBase.Tables.Add(New DT時刻歴_結果τDataTable(ds.Tables("DT時刻歴_結果τ")))
            End If
            If (Not (ds.Tables("DT時刻歴_結果Ua")) Is Nothing) Then
                MyBase.Tables.Add(New DT時刻歴_結果UaDataTable(ds.Tables("DT時刻歴_結果Ua")))
            End If
            If (Not (ds.Tables("DT時刻歴_ケース名Uavd")) Is Nothing) Then
                MyBase.Tables.Add(New DT時刻歴_ケース名UavdDataTable(ds.Tables("DT時刻歴_ケース名Uavd")))
            End If
            If (Not (ds.Tables("DT時刻歴_ケース名γτ")) Is Nothing) Then
                MyBase.Tables.Add(New DT時刻歴_ケース名γτDataTable(ds.Tables("DT時刻歴_ケース名γτ")))
            End If
            If (Not (ds.Tables("DT時刻歴_最大値Uavd")) Is Nothing) Then
                MyBase.Tables.Add(New DT時刻歴_最大値UavdDataTable(ds.Tables("DT時刻歴_最大値Uavd")))
            End If
            If (Not (ds.Tables("DT時刻歴_ChartSetting")) Is Nothing) Then
                MyBase.Tables.Add(New DT時刻歴_ChartSettingDataTable(ds.Tables("DT時刻歴_ChartSetting")))
            End If
            If (Not (ds.Tables("DTスペクトル_結果Ua")) Is Nothing) Then
                MyBase.Tables.Add(New DTスペクトル_結果UaDataTable(ds.Tables("DTスペクトル_結果Ua")))
            End If
            If (Not (ds.Tables("DTスペクトル_結果Uv")) Is Nothing) Then
                MyBase.Tables.Add(New DTスペクトル_結果UvDataTable(ds.Tables("DTスペクトル_結果Uv")))
            End If
            If (Not (ds.Tables("DTスペクトル_結果Ud")) Is Nothing) Then
                MyBase.Tables.Add(New DTスペクトル_結果UdDataTable(ds.Tables("DTスペクトル_結果Ud")))
            End If
            If (Not (ds.Tables("DTスペクトル_ケース")) Is Nothing) Then
                MyBase.Tables.Add(New DTスペクトル_ケースDataTable(ds.Tables("DTスペクトル_ケース")))
            End If
            If (Not (ds.Tables("DTスペクトル_結果γ")) Is Nothing) Then
                MyBase.Tables.Add(New DTスペクトル_結果γDataTable(ds.Tables("DTスペクトル_結果γ")))
            End If
            If (Not (ds.Tables("DTスペクトル_結果τ")) Is Nothing) Then
                MyBase.Tables.Add(New DTスペクトル_結果τDataTable(ds.Tables("DTスペクトル_結果τ")))
            End If
            If (Not (ds.Tables("DTスペクトル_ケース名Uavd")) Is Nothing) Then
                MyBase.Tables.Add(New DTスペクトル_ケース名UavdDataTable(ds.Tables("DTスペクトル_ケース名Uavd")))
            End If
            If (Not (ds.Tables("DTスペクトル_ケース名γτ")) Is Nothing) Then
                MyBase.Tables.Add(New DTスペクトル_ケース名γτDataTable(ds.Tables("DTスペクトル_ケース名γτ")))
            End If
            If (Not (ds.Tables("DTスペクトル_ChartSetting")) Is Nothing) Then
                MyBase.Tables.Add(New DTスペクトル_ChartSettingDataTable(ds.Tables("DTスペクトル_ChartSetting")))
            End If
            If (Not (ds.Tables("DTスペクトル_最大値Uavd")) Is Nothing) Then
                MyBase.Tables.Add(New DTスペクトル_最大値UavdDataTable(ds.Tables("DTスペクトル_最大値Uavd")))
            End If
            If (Not (ds.Tables("DT応答スペクトル_ケース")) Is Nothing) Then
                MyBase.Tables.Add(New DT応答スペクトル_ケースDataTable(ds.Tables("DT応答スペクトル_ケース")))
            End If
            If (Not (ds.Tables("DT応答スペクトル_結果Ua")) Is Nothing) Then
                MyBase.Tables.Add(New DT応答スペクトル_結果UaDataTable(ds.Tables("DT応答スペクトル_結果Ua")))
            End If
            If (Not (ds.Tables("DT応答スペクトル_結果Uv")) Is Nothing) Then
                MyBase.Tables.Add(New DT応答スペクトル_結果UvDataTable(ds.Tables("DT応答スペクトル_結果Uv")))
            End If
            If (Not (ds.Tables("DT応答スペクトル_結果Ud")) Is Nothing) Then
                MyBase.Tables.Add(New DT応答スペクトル_結果UdDataTable(ds.Tables("DT応答スペクトル_結果Ud")))
            End If
            If (Not (ds.Tables("DT応答スペクトル_最大値")) Is Nothing) Then
                MyBase.Tables.Add(New DT応答スペクトル_最大値DataTable(ds.Tables("DT応答スペクトル_最大値")))
            End If
            If (Not (ds.Tables("DT応答スペクトル_減衰ケース")) Is Nothing) Then
                MyBase.Tables.Add(New DT応答スペクトル_減衰ケースDataTable(ds.Tables("DT応答スペクトル_減衰ケース")))
            End If
            If (Not (ds.Tables("DT応答スペクトル_ケース名")) Is Nothing) Then
                MyBase.Tables.Add(New DT応答スペクトル_ケース名DataTable(ds.Tables("DT応答スペクトル_ケース名")))
            End If
            If (Not (ds.Tables("DT応答スペクトル_ChartSetting")) Is Nothing) Then
                MyBase.Tables.Add(New DT応答スペクトル_ChartSettingDataTable(ds.Tables("DT応答スペクトル_ChartSetting")))
            End If
            If (Not (ds.Tables("DT増幅比_ケース")) Is Nothing) Then
                MyBase.Tables.Add(New DT増幅比_ケースDataTable(ds.Tables("DT増幅比_ケース")))
            End If
            If (Not (ds.Tables("DT増幅比_結果")) Is Nothing) Then
                MyBase.Tables.Add(New DT増幅比_結果DataTable(ds.Tables("DT増幅比_結果")))
            End If
            If (Not (ds.Tables("DT増幅比_ピーク値")) Is Nothing) Then
                MyBase.Tables.Add(New DT増幅比_ピーク値DataTable(ds.Tables("DT増幅比_ピーク値")))
            End If
            If (Not (ds.Tables("DT増幅比_ケース名")) Is Nothing) Then
                MyBase.Tables.Add(New DT増幅比_ケース名DataTable(ds.Tables("DT増幅比_ケース名")))
            End If
            If (Not (ds.Tables("DT増幅比_ChartSetting")) Is Nothing) Then
                MyBase.Tables.Add(New DT増幅比_ChartSettingDataTable(ds.Tables("DT増幅比_ChartSetting")))
            End If
            If (Not (ds.Tables("DT報告書設定")) Is Nothing) Then
                MyBase.Tables.Add(New DT報告書設定DataTable(ds.Tables("DT報告書設定")))
            End If
            If (Not (ds.Tables("DT入射波E_RE")) Is Nothing) Then
                MyBase.Tables.Add(New DT入射波E_REDataTable(ds.Tables("DT入射波E_RE")))
            End If
            If (Not (ds.Tables("DT反射波F_RE")) Is Nothing) Then
                MyBase.Tables.Add(New DT反射波F_REDataTable(ds.Tables("DT反射波F_RE")))
            End If
            If (Not (ds.Tables("DT複素波数K_RE")) Is Nothing) Then
                MyBase.Tables.Add(New DT複素波数K_REDataTable(ds.Tables("DT複素波数K_RE")))
            End If
            If (Not (ds.Tables("DT複素剛性G_RE")) Is Nothing) Then
                MyBase.Tables.Add(New DT複素剛性G_REDataTable(ds.Tables("DT複素剛性G_RE")))
            End If
            If (Not (ds.Tables("DT入射波E_IM")) Is Nothing) Then
                MyBase.Tables.Add(New DT入射波E_IMDataTable(ds.Tables("DT入射波E_IM")))
            End If
            If (Not (ds.Tables("DT反射波F_IM")) Is Nothing) Then
                MyBase.Tables.Add(New DT反射波F_IMDataTable(ds.Tables("DT反射波F_IM")))
            End If
            If (Not (ds.Tables("DT複素波数K_IM")) Is Nothing) Then
                MyBase.Tables.Add(New DT複素波数K_IMDataTable(ds.Tables("DT複素波数K_IM")))
            End If
            If (Not (ds.Tables("DT複素剛性G_IM")) Is Nothing) Then
                MyBase.Tables.Add(New DT複素剛性G_IMDataTable(ds.Tables("DT複素剛性G_IM")))
            End If
            If (Not (ds.Tables("DTc入力波Ca_EF_基準層_RE")) Is Nothing) Then
                MyBase.Tables.Add(New DTc入力波Ca_EF_基準層_REDataTable(ds.Tables("DTc入力波Ca_EF_基準層_RE")))
            End If
            If (Not (ds.Tables("DTc入力波Ca_EF_基準層_IM")) Is Nothing) Then
                MyBase.Tables.Add(New DTc入力波Ca_EF_基準層_IMDataTable(ds.Tables("DTc入力波Ca_EF_基準層_IM")))
            End If
            If (Not (ds.Tables("DTc入力波Cd_EF_基準層_RE")) Is Nothing) Then
                MyBase.Tables.Add(New DTc入力波Cd_EF_基準層_REDataTable(ds.Tables("DTc入力波Cd_EF_基準層_RE")))
            End If
            If (Not (ds.Tables("DTc入力波Cd_EF_基準層_IM")) Is Nothing) Then
                MyBase.Tables.Add(New DTc入力波Cd_EF_基準層_IMDataTable(ds.Tables("DTc入力波Cd_EF_基準層_IM")))
            End If
            If (Not (ds.Tables("DTcfγ_RE")) Is Nothing) Then
                MyBase.Tables.Add(New DTcfγ_REDataTable(ds.Tables("DTcfγ_RE")))
            End If
            If (Not (ds.Tables("DTcfγ_IM")) Is Nothing) Then
                MyBase.Tables.Add(New DTcfγ_IMDataTable(ds.Tables("DTcfγ_IM")))
            End If
            If (Not (ds.Tables("DTω")) Is Nothing) Then
                MyBase.Tables.Add(New DTωDataTable(ds.Tables("DTω")))
            End If
            If (Not (ds.Tables("DT時刻歴_最大値γτ")) Is Nothing) Then
                MyBase.Tables.Add(New DT時刻歴_最大値γτDataTable(ds.Tables("DT時刻歴_最大値γτ")))
            End If
            If (Not (ds.Tables("DTスペクトル_最大値γτ")) Is Nothing) Then
                MyBase.Tables.Add(New DTスペクトル_最大値γτDataTable(ds.Tables("DTスペクトル_最大値γτ")))
            End If
            If (Not (ds.Tables("DT考慮範囲_ChartSetting")) Is Nothing) Then
                MyBase.Tables.Add(New DT考慮範囲_ChartSettingDataTable(ds.Tables("DT考慮範囲_ChartSetting")))
            End If
            If (Not (ds.Tables("DT詳細設定_基本設定")) Is Nothing) Then
                MyBase.Tables.Add(New DT詳細設定_基本設定DataTable(ds.Tables("DT詳細設定_基本設定")))
            End If
            If (Not (ds.Tables("DT詳細設定_有効ひずみ算定設定")) Is Nothing) Then
                MyBase.Tables.Add(New DT詳細設定_有効ひずみ算定設定DataTable(ds.Tables("DT詳細設定_有効ひずみ算定設定")))
            End If
            If (Not (ds.Tables("DT詳細設定_解析出力設定")) Is Nothing) Then
                MyBase.Tables.Add(New DT詳細設定_解析出力設定DataTable(ds.Tables("DT詳細設定_解析出力設定")))
            End If
            If (Not (ds.Tables("DT時刻歴_グラフマーカーUavd")) Is Nothing) Then
                MyBase.Tables.Add(New DT時刻歴_グラフマーカーUavdDataTable(ds.Tables("DT時刻歴_グラフマーカーUavd")))
            End If
            If (Not (ds.Tables("DT時刻歴_グラフマーカーγτ")) Is Nothing) Then
                MyBase.Tables.Add(New DT時刻歴_グラフマーカーγτDataTable(ds.Tables("DT時刻歴_グラフマーカーγτ")))
            End If
            If (Not (ds.Tables("DTスペクトル_グラフマーカーUavd")) Is Nothing) Then
                MyBase.Tables.Add(New DTスペクトル_グラフマーカーUavdDataTable(ds.Tables("DTスペクトル_グラフマーカーUavd")))
            End If
            If (Not (ds.Tables("DTスペクトル_グラフマーカーγτ")) Is Nothing) Then
                MyBase.Tables.Add(New DTスペクトル_グラフマーカーγτDataTable(ds.Tables("DTスペクトル_グラフマーカーγτ")))
            End If
            If (Not (ds.Tables("DT応答スペクトル_グラフマーカーUavd")) Is Nothing) Then
                MyBase.Tables.Add(New DT応答スペクトル_グラフマーカーUavdDataTable(ds.Tables("DT応答スペクトル_グラフマーカーUavd")))
            End If
            If (Not (ds.Tables("DT増幅比_グラフマーカー")) Is Nothing) Then
                MyBase.Tables.Add(New DT増幅比_グラフマーカーDataTable(ds.Tables("DT増幅比_グラフマーカー")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
End Class
