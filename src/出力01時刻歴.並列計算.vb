Imports System.Numerics

Partial Public Class 出力01時刻歴
    Inherits Form

    Partial Friend NotInheritable Class bv
        ' --- 進捗報告用 ---
        Public tx As ProgressForm ' 進捗報告フォーム
        Public ty As Integer      ' 全ケース数
        Public tz As Integer
        Public ua As Integer
        Public ub As Integer
        Public uc As Integer
        Public ud As Complex()()()
        Public ue As Complex()()()
        Public uf As Complex()()
        Public ug As Complex()()
        Public uh As Complex()()
        Public ui As Double
        Public uj As Double
        Public uk As Double
        Public ul As Double
        Public um As Double
        Public un As Integer
        Public uo As Integer
        Public up As Integer
        Public uq As Double()()
        Public ur As String
        Public us As Integer
        Public ut As Double()()
        Public uu As Double()()
        Public uv As Complex()()()
        Public uw As Complex()()
        Public ux As Double()
        Public uy As Double()()
        Public uz As String
        Public va As Double()
        Public vb As Complex()()()         ' 複素剛性
        Public vc As Double()()
        ' 多スレッド用・進捗報告用
        Public vd As Integer       ' 完了カウンター（スレッドセーフ用）
        Public ve As 出力01時刻歴  ' 親クラスへの参照（関数実行用）

        ''' <summary>
        ''' Runs one analysis case; the ParallelLoopState signature fits use as a parallel loop
        ''' body. Cancellation is checked before any work, and state.Stop() prevents further
        ''' iterations from starting.
        ''' </summary>
        Friend Sub vg(CASEi As Integer, state As ParallelLoopState)
            If tx IsNot Nothing AndAlso tx.CancelRequested Then
                state.Stop()
                Return
            End If

            ' 層ケース(1) holds a 1-based layer number, so it is shifted to a 0-based index.
            Dim layer As Integer = ve.層ケース(1)(CASEi) - 1

            For f As Integer = 1 To tz
                Select Case ve.層ケース(0)(CASEi)
                    Case 1, 2
                        ' Layers above ua - 1 are skipped, which leaves that case's output slots
                        ' unassigned.
                        If layer <= ua - 1 Then
                            Dim acc As Complex() = New Complex(ub) {}
                            Dim ratio As Complex() = New Complex(ub) {}

                            Select Case ve.層ケース(0)(CASEi)
                                Case 1
                                    For k As Integer = uc To ub
                                        ' Case 1 sums ud and ue before multiplying by uf, while
                                        ' case 2 uses ud alone.
                                        acc(k) = (ud(f)(layer)(k) + ue(f)(layer)(k)) * uf(f)(k)
                                    Next
                                    ratio = ug(f)
                                Case 2
                                    For k As Integer = uc To ub
                                        acc(k) = ud(f)(layer)(k) * uf(f)(k)
                                    Next
                                    ratio = uh(f)
                            End Select

                            Dim absAcc As Complex() = acc
                            ' The relative series is derived from the unfiltered acc, and both
                            ' series then get the same band-pass parameters.
                            Dim relAcc As Complex() = Mod_WaveConvert.相対値(acc, ratio, uc, ub)
                            absAcc = Mod_func.バンドパスフィルターComplex(absAcc, ui, uj, uk, ul, um, uc, un, uo, ub)
                            relAcc = Mod_func.バンドパスフィルターComplex(relAcc, ui, uj, uk, ul, um, uc, un, uo, ub)

                            Dim work As Complex() = Mod_WaveConvert.後半反転共益(absAcc, up, uc, ub)
                            ' Each case writes only its own CASEi slot, so concurrent cases need
                            ' no locking.
                            uq(CASEi) = Mod_WaveConvert.CtoX(work).Select(Function(c) c.Real).ToArray()

                            Select Case ur
                                Case "絶対"
                                    work = Mod_WaveConvert.積分_周波数領域iω_1階(absAcc, ve._iω, uc, ub)
                                Case "相対"
                                    work = Mod_WaveConvert.積分_周波数領域iω_1階(relAcc, ve._iω, uc, ub)
                            End Select
                            ' Grows work to us elements and copies element 0 into the last one
                            ' before the mirrored conjugate fill.
                            ReDim Preserve work(us - 1)
                            work(us - 1) = work(0)
                            work = Mod_WaveConvert.後半反転共益(work, up, uc, ub)
                            ut(CASEi) = Mod_WaveConvert.CtoX(work).Select(Function(c) c.Real).ToArray()

                            ' Displacement always comes from relAcc, whatever ur is.
                            work = Mod_WaveConvert.積分_周波数領域iω_2階(relAcc, ve._negω2, uc, ub)
                            ReDim Preserve work(us - 1)
                            work(us - 1) = work(0)
                            work = Mod_WaveConvert.後半反転共益(work, up, uc, ub)
                            uu(CASEi) = Mod_WaveConvert.CtoX(work).Select(Function(c) c.Real).ToArray()
                        End If

                    Case 3, 4
                        ' Cases 3 and 4 take one layer fewer than cases 1 and 2.
                        If layer <= ua - 2 Then
                            Dim strain As Complex() = Mod_02ReponseAnalysis.ひずみ算定_増幅比(ud(f)(layer), ue(f)(layer), uv(f)(layer), uw(f), ux(layer), uc, ub)
                            strain = Mod_func.バンドパスフィルターComplex(strain, ui, uj, uk, ul, um, uc, un, uo, ub)
                            strain = Mod_WaveConvert.後半反転共益(strain, up, uc, ub)
                            uy(CASEi) = Mod_WaveConvert.CtoX(strain).Select(Function(c) c.Real).ToArray()

                            ' Entries outside uc..ub stay zero, and if uz matches neither name the
                            ' whole stress series stays zero.
                            Dim stress As Complex() = New Complex(up - 1) {}
                            stress(0) = 0
                            Select Case uz
                                Case "せん断弾性係数"
                                    For k As Integer = uc To ub
                                        stress(k) = va(layer) * strain(k)
                                    Next
                                Case "複素剛性"
                                    For k As Integer = uc To ub
                                        stress(k) = vb(f)(layer)(k) * strain(k)
                                    Next
                            End Select
                            stress = Mod_WaveConvert.後半反転共益(stress, up, uc, ub)
                            vc(CASEi) = Mod_WaveConvert.CtoX(stress).Select(Function(c) c.Real).ToArray()
                        End If
                End Select
            Next

            ' Interlocked keeps the count exact across threads. Progress is reported on every 10th
            ' case and on the last one.
            Dim current As Integer = Threading.Interlocked.Increment(vd)
            If current Mod 10 = 0 OrElse current = ty Then
                If tx IsNot Nothing AndAlso Not tx.IsDisposed Then
                    ' BeginInvoke updates the form on the UI thread without blocking the worker.
                    ' The form may close before the delegate runs, so IsDisposed is checked again.
                    tx.BeginInvoke(Sub()
                                       If Not tx.IsDisposed Then
                                           tx.lblCount.Text = String.Format("解析ケース： {0} / {1}", current, ty)
                                           ' The / operator gives a Double, so for example 30 /
                                           ' 120 = 0.25 is shown as 25 percent.
                                           tx.lblError.Text = String.Format("計算中... ({0:P0})", current / ty)
                                       End If
                                   End Sub)
                End If
            End If
        End Sub
    End Class

    Friend NotInheritable Class bx
        Public vk As DS1
        Public vl As TOP画面
        Public vm As 出力01時刻歴

        Friend Sub vn(p As ProgressForm)
            vm.解析実行(p, vk, vl)
        End Sub
    End Class
End Class
