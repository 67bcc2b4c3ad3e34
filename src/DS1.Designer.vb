Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DS1"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DS1
    Inherits Global.System.Data.DataSet
    
    Private tableDTGrand As DTGrandDataTable
    
    Private tableDTGrand設定 As DTGrand設定DataTable
    
    Private tableDTVarious As DTVariousDataTable
    
    Private tableDT入力波 As DT入力波DataTable
    
    Private tableDT入力波設定 As DT入力波設定DataTable
    
    Private tableDT使用入力波 As DT使用入力波DataTable
    
    Private tableDTCnf As DTCnfDataTable
    
    Private tableDTSetting As DTSettingDataTable
    
    Private tableDTデータ済 As DTデータ済DataTable
    
    Private tableDTMat弾性 As DTMat弾性DataTable
    
    Private tableDT表指定γ As DT表指定γDataTable
    
    Private tableDT表指定G_Gmax As DT表指定G_GmaxDataTable
    
    Private tableDT表指定h As DT表指定hDataTable
    
    Private tableDTMat土研砂質土 As DTMat土研砂質土DataTable
    
    Private tableDT材料Parameter As DT材料ParameterDataTable
    
    Private tableDT散乱減衰Parameter As DT散乱減衰ParameterDataTable
    
    Private tableDTMat土研沖積粘土 As DTMat土研沖積粘土DataTable
    
    Private tableDTMat土研洪積粘土 As DTMat土研洪積粘土DataTable
    
    Private tableDTMatHDモデル As DTMatHDモデルDataTable
    
    Private tableDTMat双曲線モデル As DTMat双曲線モデルDataTable
    
    Private tableDTMatROモデル As DTMatROモデルDataTable
    
    Private tableDTMat建築砂 As DTMat建築砂DataTable
    
    Private tableDTMat建築粘土 As DTMat建築粘土DataTable
    
    Private tableDTカスタムカラー As DTカスタムカラーDataTable
    
    Private tableDT解析結果_ピーク値 As DT解析結果_ピーク値DataTable
    
    Private tableDTTOP画面_ChartSetting As DTTOP画面_ChartSettingDataTable
    
    Private tableDT時刻歴_ケース As DT時刻歴_ケースDataTable
    
    Private tableDT時刻歴_結果Uv As DT時刻歴_結果UvDataTable
    
    Private tableDT時刻歴_結果Ud As DT時刻歴_結果UdDataTable
    
    Private tableDT時刻歴_結果γ As DT時刻歴_結果γDataTable
    
    Private tableDT時刻歴_結果τ As DT時刻歴_結果τDataTable
    
    Private tableDT時刻歴_結果Ua As DT時刻歴_結果UaDataTable
    
    Private tableDT時刻歴_ケース名Uavd As DT時刻歴_ケース名UavdDataTable
    
    Private tableDT時刻歴_ケース名γτ As DT時刻歴_ケース名γτDataTable
    
    Private tableDT時刻歴_最大値Uavd As DT時刻歴_最大値UavdDataTable
    
    Private tableDT時刻歴_ChartSetting As DT時刻歴_ChartSettingDataTable
    
    Private tableDTスペクトル_結果Ua As DTスペクトル_結果UaDataTable
    
    Private tableDTスペクトル_結果Uv As DTスペクトル_結果UvDataTable
    
    Private tableDTスペクトル_結果Ud As DTスペクトル_結果UdDataTable
    
    Private tableDTスペクトル_ケース As DTスペクトル_ケースDataTable
    
    Private tableDTスペクトル_結果γ As DTスペクトル_結果γDataTable
    
    Private tableDTスペクトル_結果τ As DTスペクトル_結果τDataTable
    
    Private tableDTスペクトル_ケース名Uavd As DTスペクトル_ケース名UavdDataTable
    
    Private tableDTスペクトル_ケース名γτ As DTスペクトル_ケース名γτDataTable
    
    Private tableDTスペクトル_ChartSetting As DTスペクトル_ChartSettingDataTable
    
    Private tableDTスペクトル_最大値Uavd As DTスペクトル_最大値UavdDataTable
    
    Private tableDT応答スペクトル_ケース As DT応答スペクトル_ケースDataTable
    
    Private tableDT応答スペクトル_結果Ua As DT応答スペクトル_結果UaDataTable
    
    Private tableDT応答スペクトル_結果Uv As DT応答スペクトル_結果UvDataTable
    
    Private tableDT応答スペクトル_結果Ud As DT応答スペクトル_結果UdDataTable
    
    Private tableDT応答スペクトル_最大値 As DT応答スペクトル_最大値DataTable
    
    Private tableDT応答スペクトル_減衰ケース As DT応答スペクトル_減衰ケースDataTable
    
    Private tableDT応答スペクトル_ケース名 As DT応答スペクトル_ケース名DataTable
    
    Private tableDT応答スペクトル_ChartSetting As DT応答スペクトル_ChartSettingDataTable
    
    Private tableDT増幅比_ケース As DT増幅比_ケースDataTable
    
    Private tableDT増幅比_結果 As DT増幅比_結果DataTable
    
    Private tableDT増幅比_ピーク値 As DT増幅比_ピーク値DataTable
    
    Private tableDT増幅比_ケース名 As DT増幅比_ケース名DataTable
    
    Private tableDT増幅比_ChartSetting As DT増幅比_ChartSettingDataTable
    
    Private tableDT報告書設定 As DT報告書設定DataTable
    
    Private tableDT入射波E_RE As DT入射波E_REDataTable
    
    Private tableDT反射波F_RE As DT反射波F_REDataTable
    
    Private tableDT複素波数K_RE As DT複素波数K_REDataTable
    
    Private tableDT複素剛性G_RE As DT複素剛性G_REDataTable
    
    Private tableDT入射波E_IM As DT入射波E_IMDataTable
    
    Private tableDT反射波F_IM As DT反射波F_IMDataTable
    
    Private tableDT複素波数K_IM As DT複素波数K_IMDataTable
    
    Private tableDT複素剛性G_IM As DT複素剛性G_IMDataTable
    
    Private tableDTc入力波Ca_EF_基準層_RE As DTc入力波Ca_EF_基準層_REDataTable
    
    Private tableDTc入力波Ca_EF_基準層_IM As DTc入力波Ca_EF_基準層_IMDataTable
    
    Private tableDTc入力波Cd_EF_基準層_RE As DTc入力波Cd_EF_基準層_REDataTable
    
    Private tableDTc入力波Cd_EF_基準層_IM As DTc入力波Cd_EF_基準層_IMDataTable
    
    Private tableDTcfγ_RE As DTcfγ_REDataTable
    
    Private tableDTcfγ_IM As DTcfγ_IMDataTable
    
    Private tableDTω As DTωDataTable
    
    Private tableDT時刻歴_最大値γτ As DT時刻歴_最大値γτDataTable
    
    Private tableDTスペクトル_最大値γτ As DTスペクトル_最大値γτDataTable
    
    Private tableDT考慮範囲_ChartSetting As DT考慮範囲_ChartSettingDataTable
    
    Private tableDT詳細設定_基本設定 As DT詳細設定_基本設定DataTable
    
    Private tableDT詳細設定_有効ひずみ算定設定 As DT詳細設定_有効ひずみ算定設定DataTable
    
    Private tableDT詳細設定_解析出力設定 As DT詳細設定_解析出力設定DataTable
    
    Private tableDT時刻歴_グラフマーカーUavd As DT時刻歴_グラフマーカーUavdDataTable
    
    Private tableDT時刻歴_グラフマーカーγτ As DT時刻歴_グラフマーカーγτDataTable
    
    Private tableDTスペクトル_グラフマーカーUavd As DTスペクトル_グラフマーカーUavdDataTable
    
    Private tableDTスペクトル_グラフマーカーγτ As DTスペクトル_グラフマーカーγτDataTable
    
    Private tableDT応答スペクトル_グラフマーカーUavd As DT応答スペクトル_グラフマーカーUavdDataTable
    
    Private tableDT増幅比_グラフマーカー As DT増幅比_グラフマーカーDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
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
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DTGrand() As DTGrandDataTable
        Get
            Return Me.tableDTGrand
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DTGrand設定() As DTGrand設定DataTable
        Get
            Return Me.tableDTGrand設定
        End Get
    End Property
    
End Class
