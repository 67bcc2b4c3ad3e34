' Builds time histories for analysis cases, one case per call so the work can be spread across a
' parallel loop. Each case yields either a layer's acceleration, velocity and displacement or its
' strain and stress, taken from frequency-domain transfer data. The owning form fills the public
' fields before the loop starts. ケース計算 then reads that shared input and writes only the result
' slot indexed by its own case number. Completed cases are counted with an interlocked counter and
' reported to the progress form through BeginInvoke.
Imports System.Numerics

Partial Public Class 出力01時刻歴
    Inherits Form

    Partial Friend NotInheritable Class ケース並列計算
        ' --- 進捗報告用 ---
        Public fProgress As ProgressForm ' 進捗報告フォーム
        ''' <summary>
        ''' Denominator of the displayed percentage, and the count that forces a final progress
        ''' update.
        ''' </summary>
        Public ケース数 As Integer      ' 全ケース数
        Public DirectionSetting As Integer
        Public 層数 As Integer
        Public Fn5 As Integer
        Public Fn初期 As Integer
        ''' <summary>
        ''' cE, cF and cK are indexed by direction, layer index and frequency index, as ケース計算 reads
        ''' cE(f)(layer)(k).
        ''' </summary>
        Public cE As Complex()()()
        Public cF As Complex()()()
        ''' <summary>
        ''' Input wave arrays are indexed by direction, then frequency index.
        ''' </summary>
        Public c入力波Ca_EF_基準層 As Complex()()
        Public c入力波_基準層Ca As Complex()()
        Public c入力波_基準層Vb_WA As Complex()()
        Public Hz間隔 As Double
        Public f初期 As Double
        Public f1 As Double
        Public f4 As Double
        Public f5 As Double
        Public Fn1 As Integer
        Public Fn4 As Integer
        Public NN As Integer
        ''' <summary>
        ''' Each q結果 array holds one real series per case and is replaced whole by ケース計算.
        ''' </summary>
        Public q結果Uavdstep As Double()()
        Public 速度相対絶対SW As String
        ''' <summary>
        ''' Length that velocity and displacement spectra are resized to before the mirrored
        ''' conjugate fill.
        ''' </summary>
        Public NHalf As Integer
        Public q結果Uvstep As Double()()
        Public q結果Udstep As Double()()
        Public cK As Complex()()()
        Public c入力波Cd_EF_基準層 As Complex()()
        Public LAY_Hi As Double()
        Public q結果γstep As Double()()
        Public せん断応力の算出方法 As String
        Public LAY_G As Double()
        Public cG As Complex()()()         ' 複素剛性
        Public q結果τstep As Double()()
        ' 多スレッド用・進捗報告用
        Public 完了数 As Integer       ' 完了カウンター（スレッドセーフ用）
        Public 親フォーム As 出力01時刻歴  ' 親クラスへの参照（関数実行用）

        ''' <summary>
        ''' Runs one case for every direction from 1 to DirectionSetting. 層ケース(0) picks the case
        ''' type: 1 or 2 gives motion output and 3 or 4 gives strain and stress.
        ''' </summary>
        Friend Sub ケース計算(CASEi As Integer, state As ParallelLoopState)
            ' Checked once per case before any work. A cancelled case returns without counting
            ' itself as complete.
            If fProgress IsNot Nothing AndAlso fProgress.CancelRequested Then
                state.Stop()
                Return
            End If

            ' 層ケース(1) holds a 1-based layer number, so 3 becomes array index 2.
            Dim layer As Integer = 親フォーム.層ケース(1)(CASEi) - 1

            For f As Integer = 1 To DirectionSetting
                Select Case 親フォーム.層ケース(0)(CASEi)
                    Case 1, 2
                        ' Layers above 層数 - 1 are skipped, which leaves that case's output slots
                        ' unassigned.
                        If layer <= 層数 - 1 Then
                            ' New Complex(Fn5) has Fn5 + 1 entries (0..Fn5), and those below Fn初期
                            ' stay zero.
                            Dim acc As Complex() = New Complex(Fn5) {}
                            Dim ratio As Complex() = New Complex(Fn5) {}

                            Select Case 親フォーム.層ケース(0)(CASEi)
                                Case 1
                                    For k As Integer = Fn初期 To Fn5
                                        ' Case 1 sums cE and cF before multiplying by c入力波Ca_EF_基準層, while
                                        ' case 2 uses cE alone.
                                        acc(k) = (cE(f)(layer)(k) + cF(f)(layer)(k)) * c入力波Ca_EF_基準層(f)(k)
                                    Next
                                    ratio = c入力波_基準層Ca(f)
                                Case 2
                                    For k As Integer = Fn初期 To Fn5
                                        acc(k) = cE(f)(layer)(k) * c入力波Ca_EF_基準層(f)(k)
                                    Next
                                    ratio = c入力波_基準層Vb_WA(f)
                            End Select

                            Dim absAcc As Complex() = acc
                            ' The relative spectrum comes from the unfiltered acc, and both
                            ' spectra then get the same band edges.
                            Dim relAcc As Complex() = Mod_WaveConvert.相対値(acc, ratio, Fn初期, Fn5)
                            absAcc = Mod_func.バンドパスフィルターComplex(absAcc, Hz間隔, f初期, f1, f4, f5, Fn初期, Fn1, Fn4, Fn5)
                            relAcc = Mod_func.バンドパスフィルターComplex(relAcc, Hz間隔, f初期, f1, f4, f5, Fn初期, Fn1, Fn4, Fn5)

                            Dim work As Complex() = Mod_WaveConvert.後半反転共役(absAcc, NN, Fn初期, Fn5)
                            ' Holds the absolute acceleration series, built from the mirrored full
                            ' spectrum.
                            q結果Uavdstep(CASEi) = Mod_WaveConvert.CtoX(work).Select(Function(c) c.Real).ToArray()

                            Select Case 速度相対絶対SW
                                Case "絶対"
                                    work = Mod_WaveConvert.積分_周波数領域iω_1階(absAcc, 親フォーム._iω, Fn初期, Fn5)
                                Case "相対"
                                    work = Mod_WaveConvert.積分_周波数領域iω_1階(relAcc, 親フォーム._iω, Fn初期, Fn5)
                            End Select
                            ' Grows work to NHalf elements and copies element 0 into the last one
                            ' before the mirrored conjugate fill.
                            ReDim Preserve work(NHalf - 1)
                            work(NHalf - 1) = work(0)
                            work = Mod_WaveConvert.後半反転共役(work, NN, Fn初期, Fn5)
                            q結果Uvstep(CASEi) = Mod_WaveConvert.CtoX(work).Select(Function(c) c.Real).ToArray()

                            ' Displacement always comes from relAcc, whatever 速度相対絶対SW is.
                            work = Mod_WaveConvert.積分_周波数領域iω_2階(relAcc, 親フォーム._negω2, Fn初期, Fn5)
                            ReDim Preserve work(NHalf - 1)
                            work(NHalf - 1) = work(0)
                            work = Mod_WaveConvert.後半反転共役(work, NN, Fn初期, Fn5)
                            q結果Udstep(CASEi) = Mod_WaveConvert.CtoX(work).Select(Function(c) c.Real).ToArray()
                        End If

                    Case 3, 4
                        ' With 層数 = 5, indexes 0 to 3 get computed strain and index 4 takes the
                        ' Else branch.
                        If layer <= 層数 - 2 Then
                            ' Strain uses the layer's E, F and K terms, the base-layer
                            ' displacement input and the layer thickness LAY_Hi.
                            Dim strain As Complex() = Mod_02ReponseAnalysis.ひずみ算定_増幅比(cE(f)(layer), cF(f)(layer), cK(f)(layer), c入力波Cd_EF_基準層(f), LAY_Hi(layer), Fn初期, Fn5)
                            strain = Mod_func.バンドパスフィルターComplex(strain, Hz間隔, f初期, f1, f4, f5, Fn初期, Fn1, Fn4, Fn5)
                            strain = Mod_WaveConvert.後半反転共役(strain, NN, Fn初期, Fn5)
                            q結果γstep(CASEi) = Mod_WaveConvert.CtoX(strain).Select(Function(c) c.Real).ToArray()

                            ' Entries outside Fn初期..Fn5 stay zero, and if せん断応力の算出方法 matches neither name the
                            ' whole stress series stays zero.
                            Dim stress As Complex() = New Complex(NN - 1) {}
                            stress(0) = 0
                            Select Case せん断応力の算出方法
                                Case "せん断弾性係数"
                                    For k As Integer = Fn初期 To Fn5
                                        stress(k) = LAY_G(layer) * strain(k)
                                    Next
                                Case "複素剛性"
                                    For k As Integer = Fn初期 To Fn5
                                        stress(k) = cG(f)(layer)(k) * strain(k)
                                    Next
                            End Select
                            stress = Mod_WaveConvert.後半反転共役(stress, NN, Fn初期, Fn5)
                            q結果τstep(CASEi) = Mod_WaveConvert.CtoX(stress).Select(Function(c) c.Real).ToArray()
                        Else
                            ' The base layer has no strain: its case, ticked over the "－", gets zero series.
                            q結果γstep(CASEi) = New Double(NN - 1) {}
                            q結果τstep(CASEi) = New Double(NN - 1) {}
                        End If
                End Select
            Next

            ' The incremented value is kept in current so the posted update shows this case's
            ' count rather than a later one.
            Dim current As Integer = Threading.Interlocked.Increment(完了数)
            ' With ケース数 = 25, the labels update at 10, 20 and 25. At 10, 10 / 25 = 0.4 shows as
            ' 40%.
            If current Mod 10 = 0 OrElse current = ケース数 Then
                If fProgress IsNot Nothing AndAlso Not fProgress.IsDisposed Then
                    ' BeginInvoke posts to the UI thread without blocking the worker. IsDisposed
                    ' is checked again inside because the form can close before the delegate runs.
                    fProgress.BeginInvoke(Sub()
                                       If Not fProgress.IsDisposed Then
                                           fProgress.lblCount.Text = String.Format("解析ケース： {0} / {1}", current, ケース数)
                                           fProgress.lblError.Text = String.Format("計算中... ({0:P0})", current / ケース数)
                                       End If
                                   End Sub)
                End If
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Packs the data set and both forms so that 解析実行 can be started through a method that takes
    ''' only the progress form.
    ''' </summary>
    Friend NotInheritable Class 解析実行呼出
        Public データ As DS1
        Public 親TOP As TOP画面
        Public 出力フォーム As 出力01時刻歴

        Friend Sub 実行(p As ProgressForm)
            出力フォーム.解析実行(p, データ, 親TOP)
        End Sub
    End Class
End Class
