Option Strict Off
Option Explicit On

Partial Public Class DS1
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableDTGrand = CType(MyBase.Tables("DTGrand"),DTGrandDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTGrand) Is Nothing) Then
                Me.tableDTGrand.InitVars
            End If
        End If
        Me.tableDTGrand設定 = CType(MyBase.Tables("DTGrand設定"),DTGrand設定DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTGrand設定) Is Nothing) Then
                Me.tableDTGrand設定.InitVars
            End If
        End If
        Me.tableDTVarious = CType(MyBase.Tables("DTVarious"),DTVariousDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTVarious) Is Nothing) Then
                Me.tableDTVarious.InitVars
            End If
        End If
        Me.tableDT入力波 = CType(MyBase.Tables("DT入力波"),DT入力波DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT入力波) Is Nothing) Then
                Me.tableDT入力波.InitVars
            End If
        End If
        Me.tableDT入力波設定 = CType(MyBase.Tables("DT入力波設定"),DT入力波設定DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT入力波設定) Is Nothing) Then
                Me.tableDT入力波設定.InitVars
            End If
        End If
        Me.tableDT使用入力波 = CType(MyBase.Tables("DT使用入力波"),DT使用入力波DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT使用入力波) Is Nothing) Then
                Me.tableDT使用入力波.InitVars
            End If
        End If
        Me.tableDTCnf = CType(MyBase.Tables("DTCnf"),DTCnfDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTCnf) Is Nothing) Then
                Me.tableDTCnf.InitVars
            End If
        End If
        Me.tableDTSetting = CType(MyBase.Tables("DTSetting"),DTSettingDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTSetting) Is Nothing) Then
                Me.tableDTSetting.InitVars
            End If
        End If
        Me.tableDTデータ済 = CType(MyBase.Tables("DTデータ済"),DTデータ済DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTデータ済) Is Nothing) Then
                Me.tableDTデータ済.InitVars
            End If
        End If
        Me.tableDTMat弾性 = CType(MyBase.Tables("DTMat弾性"),DTMat弾性DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTMat弾性) Is Nothing) Then
                Me.tableDTMat弾性.InitVars
            End If
        End If
        Me.tableDT表指定γ = CType(MyBase.Tables("DT表指定γ"),DT表指定γDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT表指定γ) Is Nothing) Then
                Me.tableDT表指定γ.InitVars
            End If
        End If
        Me.tableDT表指定G_Gmax = CType(MyBase.Tables("DT表指定G_Gmax"),DT表指定G_GmaxDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT表指定G_Gmax) Is Nothing) Then
                Me.tableDT表指定G_Gmax.InitVars
            End If
        End If
        Me.tableDT表指定h = CType(MyBase.Tables("DT表指定h"),DT表指定hDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT表指定h) Is Nothing) Then
                Me.tableDT表指定h.InitVars
            End If
        End If
        Me.tableDTMat土研砂質土 = CType(MyBase.Tables("DTMat土研砂質土"),DTMat土研砂質土DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTMat土研砂質土) Is Nothing) Then
                Me.tableDTMat土研砂質土.InitVars
            End If
        End If
        Me.tableDT材料Parameter = CType(MyBase.Tables("DT材料Parameter"),DT材料ParameterDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT材料Parameter) Is Nothing) Then
                Me.tableDT材料Parameter.InitVars
            End If
        End If
        Me.tableDT散乱減衰Parameter = CType(MyBase.Tables("DT散乱減衰Parameter"),DT散乱減衰ParameterDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT散乱減衰Parameter) Is Nothing) Then
                Me.tableDT散乱減衰Parameter.InitVars
            End If
        End If
        Me.tableDTMat土研沖積粘土 = CType(MyBase.Tables("DTMat土研沖積粘土"),DTMat土研沖積粘土DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTMat土研沖積粘土) Is Nothing) Then
                Me.tableDTMat土研沖積粘土.InitVars
            End If
        End If
        Me.tableDTMat土研洪積粘土 = CType(MyBase.Tables("DTMat土研洪積粘土"),DTMat土研洪積粘土DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTMat土研洪積粘土) Is Nothing) Then
                Me.tableDTMat土研洪積粘土.InitVars
            End If
        End If
        Me.tableDTMatHDモデル = CType(MyBase.Tables("DTMatHDモデル"),DTMatHDモデルDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTMatHDモデル) Is Nothing) Then
                Me.tableDTMatHDモデル.InitVars
            End If
        End If
        Me.tableDTMat双曲線モデル = CType(MyBase.Tables("DTMat双曲線モデル"),DTMat双曲線モデルDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTMat双曲線モデル) Is Nothing) Then
                Me.tableDTMat双曲線モデル.InitVars
            End If
        End If
        Me.tableDTMatROモデル = CType(MyBase.Tables("DTMatROモデル"),DTMatROモデルDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTMatROモデル) Is Nothing) Then
                Me.tableDTMatROモデル.InitVars
            End If
        End If
        Me.tableDTMat建築砂 = CType(MyBase.Tables("DTMat建築砂"),DTMat建築砂DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTMat建築砂) Is Nothing) Then
                Me.tableDTMat建築砂.InitVars
            End If
        End If
        Me.tableDTMat建築粘土 = CType(MyBase.Tables("DTMat建築粘土"),DTMat建築粘土DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTMat建築粘土) Is Nothing) Then
                Me.tableDTMat建築粘土.InitVars
            End If
        End If
        Me.tableDTカスタムカラー = CType(MyBase.Tables("DTカスタムカラー"),DTカスタムカラーDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTカスタムカラー) Is Nothing) Then
                Me.tableDTカスタムカラー.InitVars
            End If
        End If
        Me.tableDT解析結果_ピーク値 = CType(MyBase.Tables("DT解析結果_ピーク値"),DT解析結果_ピーク値DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT解析結果_ピーク値) Is Nothing) Then
                Me.tableDT解析結果_ピーク値.InitVars
            End If
        End If
        Me.tableDTTOP画面_ChartSetting = CType(MyBase.Tables("DTTOP画面_ChartSetting"),DTTOP画面_ChartSettingDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTTOP画面_ChartSetting) Is Nothing) Then
                Me.tableDTTOP画面_ChartSetting.InitVars
            End If
        End If
        Me.tableDT時刻歴_ケース = CType(MyBase.Tables("DT時刻歴_ケース"),DT時刻歴_ケースDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT時刻歴_ケース) Is Nothing) Then
                Me.tableDT時刻歴_ケース.InitVars
            End If
        End If
        Me.tableDT時刻歴_結果Uv = CType(MyBase.Tables("DT時刻歴_結果Uv"),DT時刻歴_結果UvDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT時刻歴_結果Uv) Is Nothing) Then
                Me.tableDT時刻歴_結果Uv.InitVars
            End If
        End If
        Me.tableDT時刻歴_結果Ud = CType(MyBase.Tables("DT時刻歴_結果Ud"),DT時刻歴_結果UdDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT時刻歴_結果Ud) Is Nothing) Then
                Me.tableDT時刻歴_結果Ud.InitVars
            End If
        End If
        Me.tableDT時刻歴_結果γ = CType(MyBase.Tables("DT時刻歴_結果γ"),DT時刻歴_結果γDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT時刻歴_結果γ) Is Nothing) Then
                Me.tableDT時刻歴_結果γ.InitVars
            End If
        End If
        Me.tableDT時刻歴_結果τ = CType(MyBase.Tables("DT時刻歴_結果τ"),DT時刻歴_結果τDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT時刻歴_結果τ) Is Nothing) Then
                Me.tableDT時刻歴_結果τ.InitVars
            End If
        End If
        Me.tableDT時刻歴_結果Ua = CType(MyBase.Tables("DT時刻歴_結果Ua"),DT時刻歴_結果UaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT時刻歴_結果Ua) Is Nothing) Then
                Me.tableDT時刻歴_結果Ua.InitVars
            End If
        End If
        Me.tableDT時刻歴_ケース名Uavd = CType(MyBase.Tables("DT時刻歴_ケース名Uavd"),DT時刻歴_ケース名UavdDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT時刻歴_ケース名Uavd) Is Nothing) Then
                Me.tableDT時刻歴_ケース名Uavd.InitVars
            End If
        End If
        Me.tableDT時刻歴_ケース名γτ = CType(MyBase.Tables("DT時刻歴_ケース名γτ"),DT時刻歴_ケース名γτDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT時刻歴_ケース名γτ) Is Nothing) Then
                Me.tableDT時刻歴_ケース名γτ.InitVars
            End If
        End If
        Me.tableDT時刻歴_最大値Uavd = CType(MyBase.Tables("DT時刻歴_最大値Uavd"),DT時刻歴_最大値UavdDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT時刻歴_最大値Uavd) Is Nothing) Then
                Me.tableDT時刻歴_最大値Uavd.InitVars
            End If
        End If
        Me.tableDT時刻歴_ChartSetting = CType(MyBase.Tables("DT時刻歴_ChartSetting"),DT時刻歴_ChartSettingDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT時刻歴_ChartSetting) Is Nothing) Then
                Me.tableDT時刻歴_ChartSetting.InitVars
            End If
        End If
        Me.tableDTスペクトル_結果Ua = CType(MyBase.Tables("DTスペクトル_結果Ua"),DTスペクトル_結果UaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTスペクトル_結果Ua) Is Nothing) Then
                Me.tableDTスペクトル_結果Ua.InitVars
            End If
        End If
        Me.tableDTスペクトル_結果Uv = CType(MyBase.Tables("DTスペクトル_結果Uv"),DTスペクトル_結果UvDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTスペクトル_結果Uv) Is Nothing) Then
                Me.tableDTスペクトル_結果Uv.InitVars
            End If
        End If
        Me.tableDTスペクトル_結果Ud = CType(MyBase.Tables("DTスペクトル_結果Ud"),DTスペクトル_結果UdDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTスペクトル_結果Ud) Is Nothing) Then
                Me.tableDTスペクトル_結果Ud.InitVars
            End If
        End If
        Me.tableDTスペクトル_ケース = CType(MyBase.Tables("DTスペクトル_ケース"),DTスペクトル_ケースDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTスペクトル_ケース) Is Nothing) Then
                Me.tableDTスペクトル_ケース.InitVars
            End If
        End If
        Me.tableDTスペクトル_結果γ = CType(MyBase.Tables("DTスペクトル_結果γ"),DTスペクトル_結果γDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTスペクトル_結果γ) Is Nothing) Then
                Me.tableDTスペクトル_結果γ.InitVars
            End If
        End If
        Me.tableDTスペクトル_結果τ = CType(MyBase.Tables("DTスペクトル_結果τ"),DTスペクトル_結果τDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTスペクトル_結果τ) Is Nothing) Then
                Me.tableDTスペクトル_結果τ.InitVars
            End If
        End If
        Me.tableDTスペクトル_ケース名Uavd = CType(MyBase.Tables("DTスペクトル_ケース名Uavd"),DTスペクトル_ケース名UavdDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTスペクトル_ケース名Uavd) Is Nothing) Then
                Me.tableDTスペクトル_ケース名Uavd.InitVars
            End If
        End If
        Me.tableDTスペクトル_ケース名γτ = CType(MyBase.Tables("DTスペクトル_ケース名γτ"),DTスペクトル_ケース名γτDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTスペクトル_ケース名γτ) Is Nothing) Then
                Me.tableDTスペクトル_ケース名γτ.InitVars
            End If
        End If
        Me.tableDTスペクトル_ChartSetting = CType(MyBase.Tables("DTスペクトル_ChartSetting"),DTスペクトル_ChartSettingDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTスペクトル_ChartSetting) Is Nothing) Then
                Me.tableDTスペクトル_ChartSetting.InitVars
            End If
        End If
        Me.tableDTスペクトル_最大値Uavd = CType(MyBase.Tables("DTスペクトル_最大値Uavd"),DTスペクトル_最大値UavdDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTスペクトル_最大値Uavd) Is Nothing) Then
                Me.tableDTスペクトル_最大値Uavd.InitVars
            End If
        End If
        Me.tableDT応答スペクトル_ケース = CType(MyBase.Tables("DT応答スペクトル_ケース"),DT応答スペクトル_ケースDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT応答スペクトル_ケース) Is Nothing) Then
                Me.tableDT応答スペクトル_ケース.InitVars
            End If
        End If
        Me.tableDT応答スペクトル_結果Ua = CType(MyBase.Tables("DT応答スペクトル_結果Ua"),DT応答スペクトル_結果UaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT応答スペクトル_結果Ua) Is Nothing) Then
                Me.tableDT応答スペクトル_結果Ua.InitVars
            End If
        End If
        Me.tableDT応答スペクトル_結果Uv = CType(MyBase.Tables("DT応答スペクトル_結果Uv"),DT応答スペクトル_結果UvDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT応答スペクトル_結果Uv) Is Nothing) Then
                Me.tableDT応答スペクトル_結果Uv.InitVars
            End If
        End If
        Me.tableDT応答スペクトル_結果Ud = CType(MyBase.Tables("DT応答スペクトル_結果Ud"),DT応答スペクトル_結果UdDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT応答スペクトル_結果Ud) Is Nothing) Then
                Me.tableDT応答スペクトル_結果Ud.InitVars
            End If
        End If
        Me.tableDT応答スペクトル_最大値 = CType(MyBase.Tables("DT応答スペクトル_最大値"),DT応答スペクトル_最大値DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT応答スペクトル_最大値) Is Nothing) Then
                Me.tableDT応答スペクトル_最大値.InitVars
            End If
        End If
        Me.tableDT応答スペクトル_減衰ケース = CType(MyBase.Tables("DT応答スペクトル_減衰ケース"),DT応答スペクトル_減衰ケースDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT応答スペクトル_減衰ケース) Is Nothing) Then
                Me.tableDT応答スペクトル_減衰ケース.InitVars
            End If
        End If
        Me.tableDT応答スペクトル_ケース名 = CType(MyBase.Tables("DT応答スペクトル_ケース名"),DT応答スペクトル_ケース名DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT応答スペクトル_ケース名) Is Nothing) Then
                Me.tableDT応答スペクトル_ケース名.InitVars
            End If
        End If
        Me.tableDT応答スペクトル_ChartSetting = CType(MyBase.Tables("DT応答スペクトル_ChartSetting"),DT応答スペクトル_ChartSettingDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT応答スペクトル_ChartSetting) Is Nothing) Then
                Me.tableDT応答スペクトル_ChartSetting.InitVars
            End If
        End If
        Me.tableDT増幅比_ケース = CType(MyBase.Tables("DT増幅比_ケース"),DT増幅比_ケースDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT増幅比_ケース) Is Nothing) Then
                Me.tableDT増幅比_ケース.InitVars
            End If
        End If
        Me.tableDT増幅比_結果 = CType(MyBase.Tables("DT増幅比_結果"),DT増幅比_結果DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT増幅比_結果) Is Nothing) Then
                Me.tableDT増幅比_結果.InitVars
            End If
        End If
        Me.tableDT増幅比_ピーク値 = CType(MyBase.Tables("DT増幅比_ピーク値"),DT増幅比_ピーク値DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT増幅比_ピーク値) Is Nothing) Then
                Me.tableDT増幅比_ピーク値.InitVars
            End If
        End If
        Me.tableDT増幅比_ケース名 = CType(MyBase.Tables("DT増幅比_ケース名"),DT増幅比_ケース名DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT増幅比_ケース名) Is Nothing) Then
                Me.tableDT増幅比_ケース名.InitVars
            End If
        End If
        Me.tableDT増幅比_ChartSetting = CType(MyBase.Tables("DT増幅比_ChartSetting"),DT増幅比_ChartSettingDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT増幅比_ChartSetting) Is Nothing) Then
                Me.tableDT増幅比_ChartSetting.InitVars
            End If
        End If
        Me.tableDT報告書設定 = CType(MyBase.Tables("DT報告書設定"),DT報告書設定DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT報告書設定) Is Nothing) Then
                Me.tableDT報告書設定.InitVars
            End If
        End If
        Me.tableDT入射波E_RE = CType(MyBase.Tables("DT入射波E_RE"),DT入射波E_REDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT入射波E_RE) Is Nothing) Then
                Me.tableDT入射波E_RE.InitVars
            End If
        End If
        Me.tableDT反射波F_RE = CType(MyBase.Tables("DT反射波F_RE"),DT反射波F_REDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT反射波F_RE) Is Nothing) Then
                Me.tableDT反射波F_RE.InitVars
            End If
        End If
        Me.tableDT複素波数K_RE = CType(MyBase.Tables("DT複素波数K_RE"),DT複素波数K_REDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT複素波数K_RE) Is Nothing) Then
                Me.tableDT複素波数K_RE.InitVars
            End If
        End If
        Me.tableDT複素剛性G_RE = CType(MyBase.Tables("DT複素剛性G_RE"),DT複素剛性G_REDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT複素剛性G_RE) Is Nothing) Then
                Me.tableDT複素剛性G_RE.InitVars
            End If
        End If
        Me.tableDT入射波E_IM = CType(MyBase.Tables("DT入射波E_IM"),DT入射波E_IMDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT入射波E_IM) Is Nothing) Then
                Me.tableDT入射波E_IM.InitVars
            End If
        End If
        Me.tableDT反射波F_IM = CType(MyBase.Tables("DT反射波F_IM"),DT反射波F_IMDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT反射波F_IM) Is Nothing) Then
                Me.tableDT反射波F_IM.InitVars
            End If
        End If
        Me.tableDT複素波数K_IM = CType(MyBase.Tables("DT複素波数K_IM"),DT複素波数K_IMDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT複素波数K_IM) Is Nothing) Then
                Me.tableDT複素波数K_IM.InitVars
            End If
        End If
        Me.tableDT複素剛性G_IM = CType(MyBase.Tables("DT複素剛性G_IM"),DT複素剛性G_IMDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT複素剛性G_IM) Is Nothing) Then
                Me.tableDT複素剛性G_IM.InitVars
            End If
        End If
        Me.tableDTc入力波Ca_EF_基準層_RE = CType(MyBase.Tables("DTc入力波Ca_EF_基準層_RE"),DTc入力波Ca_EF_基準層_REDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTc入力波Ca_EF_基準層_RE) Is Nothing) Then
                Me.tableDTc入力波Ca_EF_基準層_RE.InitVars
            End If
        End If
        Me.tableDTc入力波Ca_EF_基準層_IM = CType(MyBase.Tables("DTc入力波Ca_EF_基準層_IM"),DTc入力波Ca_EF_基準層_IMDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTc入力波Ca_EF_基準層_IM) Is Nothing) Then
                Me.tableDTc入力波Ca_EF_基準層_IM.InitVars
            End If
        End If
        Me.tableDTc入力波Cd_EF_基準層_RE = CType(MyBase.Tables("DTc入力波Cd_EF_基準層_RE"),DTc入力波Cd_EF_基準層_REDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTc入力波Cd_EF_基準層_RE) Is Nothing) Then
                Me.tableDTc入力波Cd_EF_基準層_RE.InitVars
            End If
        End If
        Me.tableDTc入力波Cd_EF_基準層_IM = CType(MyBase.Tables("DTc入力波Cd_EF_基準層_IM"),DTc入力波Cd_EF_基準層_IMDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTc入力波Cd_EF_基準層_IM) Is Nothing) Then
                Me.tableDTc入力波Cd_EF_基準層_IM.InitVars
            End If
        End If
        Me.tableDTcfγ_RE = CType(MyBase.Tables("DTcfγ_RE"),DTcfγ_REDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTcfγ_RE) Is Nothing) Then
                Me.tableDTcfγ_RE.InitVars
            End If
        End If
        Me.tableDTcfγ_IM = CType(MyBase.Tables("DTcfγ_IM"),DTcfγ_IMDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTcfγ_IM) Is Nothing) Then
                Me.tableDTcfγ_IM.InitVars
            End If
        End If
        Me.tableDTω = CType(MyBase.Tables("DTω"),DTωDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTω) Is Nothing) Then
                Me.tableDTω.InitVars
            End If
        End If
        Me.tableDT時刻歴_最大値γτ = CType(MyBase.Tables("DT時刻歴_最大値γτ"),DT時刻歴_最大値γτDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT時刻歴_最大値γτ) Is Nothing) Then
                Me.tableDT時刻歴_最大値γτ.InitVars
            End If
        End If
        Me.tableDTスペクトル_最大値γτ = CType(MyBase.Tables("DTスペクトル_最大値γτ"),DTスペクトル_最大値γτDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTスペクトル_最大値γτ) Is Nothing) Then
                Me.tableDTスペクトル_最大値γτ.InitVars
            End If
        End If
        Me.tableDT考慮範囲_ChartSetting = CType(MyBase.Tables("DT考慮範囲_ChartSetting"),DT考慮範囲_ChartSettingDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT考慮範囲_ChartSetting) Is Nothing) Then
                Me.tableDT考慮範囲_ChartSetting.InitVars
            End If
        End If
        Me.tableDT詳細設定_基本設定 = CType(MyBase.Tables("DT詳細設定_基本設定"),DT詳細設定_基本設定DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT詳細設定_基本設定) Is Nothing) Then
                Me.tableDT詳細設定_基本設定.InitVars
            End If
        End If
        Me.tableDT詳細設定_有効ひずみ算定設定 = CType(MyBase.Tables("DT詳細設定_有効ひずみ算定設定"),DT詳細設定_有効ひずみ算定設定DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT詳細設定_有効ひずみ算定設定) Is Nothing) Then
                Me.tableDT詳細設定_有効ひずみ算定設定.InitVars
            End If
        End If
        Me.tableDT詳細設定_解析出力設定 = CType(MyBase.Tables("DT詳細設定_解析出力設定"),DT詳細設定_解析出力設定DataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT詳細設定_解析出力設定) Is Nothing) Then
                Me.tableDT詳細設定_解析出力設定.InitVars
            End If
        End If
        Me.tableDT時刻歴_グラフマーカーUavd = CType(MyBase.Tables("DT時刻歴_グラフマーカーUavd"),DT時刻歴_グラフマーカーUavdDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT時刻歴_グラフマーカーUavd) Is Nothing) Then
                Me.tableDT時刻歴_グラフマーカーUavd.InitVars
            End If
        End If
        Me.tableDT時刻歴_グラフマーカーγτ = CType(MyBase.Tables("DT時刻歴_グラフマーカーγτ"),DT時刻歴_グラフマーカーγτDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT時刻歴_グラフマーカーγτ) Is Nothing) Then
                Me.tableDT時刻歴_グラフマーカーγτ.InitVars
            End If
        End If
        Me.tableDTスペクトル_グラフマーカーUavd = CType(MyBase.Tables("DTスペクトル_グラフマーカーUavd"),DTスペクトル_グラフマーカーUavdDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTスペクトル_グラフマーカーUavd) Is Nothing) Then
                Me.tableDTスペクトル_グラフマーカーUavd.InitVars
            End If
        End If
        Me.tableDTスペクトル_グラフマーカーγτ = CType(MyBase.Tables("DTスペクトル_グラフマーカーγτ"),DTスペクトル_グラフマーカーγτDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDTスペクトル_グラフマーカーγτ) Is Nothing) Then
                Me.tableDTスペクトル_グラフマーカーγτ.InitVars
            End If
        End If
        Me.tableDT応答スペクトル_グラフマーカーUavd = CType(MyBase.Tables("DT応答スペクトル_グラフマーカーUavd"),DT応答スペクトル_グラフマーカーUavdDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT応答スペクトル_グラフマーカーUavd) Is Nothing) Then
                Me.tableDT応答スペクトル_グラフマーカーUavd.InitVars
            End If
        End If
        Me.tableDT増幅比_グラフマーカー = CType(MyBase.Tables("DT増幅比_グラフマーカー"),DT増幅比_グラフマーカーDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDT増幅比_グラフマーカー) Is Nothing) Then
                Me.tableDT増幅比_グラフマーカー.InitVars
            End If
        End If
    End Sub
    
End Class
