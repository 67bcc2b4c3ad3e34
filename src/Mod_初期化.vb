''' <summary>
''' Resets the calculation results held in TOP画面.DS1 and TOP画面's working fields so that a new
''' calculation starts empty. 計算結果消去_一次結果 clears the frequency-domain tables, zeroes the complex
''' arrays in place, drops the ω fields and lowers five done flags, including the four that
''' 計算結果消去_二次結果 also lowers. 計算結果消去_二次結果 clears only the 応答スペクトル, 時刻歴, スペクトル and 増幅比 result and peak
''' tables. Both change flags only when DTデータ済 has a row.
''' </summary>
Module Mod_初期化

    ''' <summary>
    ''' テーブルの削除
    ''' </summary>
    Public Sub 計算結果消去_一次結果()
        With TOP画面.DS1
            ' 計算結果データテーブルの初期化
            .DT解析結果_ピーク値.Rows.Clear()  ' 解析結果テーブルはクリアするように変更
            .DT入射波E_RE.Rows.Clear()
            .DT入射波E_IM.Rows.Clear()
            .DT反射波F_RE.Rows.Clear()
            .DT反射波F_IM.Rows.Clear()
            .DT複素波数K_RE.Rows.Clear()
            .DT複素波数K_IM.Rows.Clear()
            .DT複素剛性G_RE.Rows.Clear()
            .DT複素剛性G_IM.Rows.Clear()
            .DTc入力波Ca_EF_基準層_RE.Rows.Clear()
            .DTc入力波Ca_EF_基準層_IM.Rows.Clear()
            .DTc入力波Cd_EF_基準層_RE.Rows.Clear()
            .DTc入力波Cd_EF_基準層_IM.Rows.Clear()
            .DTω.Rows.Clear()
            .DTcfγ_RE.Rows.Clear()
            .DTcfγ_IM.Rows.Clear()

            ' 変数チェック・クリア
            ClearArraySafely(TOP画面.cE)
            ClearArraySafely(TOP画面.cF)
            ClearArraySafely(TOP画面.cK)
            ClearArraySafely(TOP画面.cG)
            ClearArraySafely(TOP画面.c入力波Ca_EF_基準層)
            ClearArraySafely(TOP画面.cCγ)
            ' These ω fields are set to Nothing instead of being zeroed, so unlike the arrays
            ' above they lose their size as well as their values.
            TOP画面._iω = Nothing
            TOP画面._negω2 = Nothing
            TOP画面.ω = Nothing

            ' データ済フラグの初期化（一次解析は、解析・応答スペクトル・時刻歴はFALSE）
            If .DTデータ済.Rows.Count > 0 Then
                ' The done flags live only in row 0, and an empty table leaves every flag
                ' untouched without raising an error.
                Dim dr As DataRow = .DTデータ済.Rows(0)
                dr("一次元地盤応答解析") = False
                dr("応答スペクトル") = False
                dr("時刻歴") = False
                dr("フーリエスペクトル") = False
                dr("増幅比") = False
            End If
        End With
    End Sub

    ''' <summary>
    ''' テーブルの削除_二次計算（応答SP_スペクトル・時刻歴）
    ''' </summary>
    Public Sub 計算結果消去_二次結果()
        ' Leaves the 一次元地盤応答解析 flag and the first-stage tables intact and discards only the
        ' spectrum, time-history and amplification results.
        With TOP画面.DS1
            .DT応答スペクトル_結果Ua.Rows.Clear()
            .DT応答スペクトル_結果Uv.Rows.Clear()
            .DT応答スペクトル_結果Ud.Rows.Clear()
            .DT時刻歴_結果Ua.Rows.Clear()
            .DT時刻歴_結果Uv.Rows.Clear()
            .DT時刻歴_結果Ud.Rows.Clear()
            .DT時刻歴_結果γ.Rows.Clear()
            .DT時刻歴_結果τ.Rows.Clear()
            .DTスペクトル_結果Ua.Rows.Clear()
            .DTスペクトル_結果Uv.Rows.Clear()
            .DTスペクトル_結果Ud.Rows.Clear()
            .DTスペクトル_結果γ.Rows.Clear()
            .DTスペクトル_結果τ.Rows.Clear()
            .DT増幅比_結果.Rows.Clear()

            .DT時刻歴_最大値Uavd.Rows.Clear()
            .DT時刻歴_最大値γτ.Rows.Clear()
            .DTスペクトル_最大値Uavd.Rows.Clear()
            .DTスペクトル_最大値γτ.Rows.Clear()
            .DT応答スペクトル_最大値.Rows.Clear()
            .DT増幅比_ピーク値.Rows.Clear()

            ' データ済フラグの初期化（応答スペクトル、時刻歴、フーリエスペクトル、増幅比はFALSE）
            If .DTデータ済.Rows.Count > 0 Then
                Dim dr As DataRow = .DTデータ済.Rows(0)
                dr("応答スペクトル") = False
                dr("時刻歴") = False
                dr("フーリエスペクトル") = False
                dr("増幅比") = False
            End If
        End With
    End Sub

    ''' <summary>
    ''' 配列の変数の初期化
    ''' </summary>
    Private Sub ClearArraySafely(arr As Array)
        ' Array.Clear sets each element to its default (0 for numbers) and keeps the length;
        ' Nothing or empty arrays are skipped.
        If arr IsNot Nothing AndAlso arr.Length > 0 Then
            Array.Clear(arr, 0, arr.Length)
        End If
    End Sub

End Module
