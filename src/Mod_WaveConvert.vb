''' <summary>
''' Converts complex sample arrays between time series, Fourier coefficients and dt-scaled spectra,
''' and differentiates or integrates them in either domain. Transforms go through FFTc; XtoC divides
''' its result by the array length and CtoX does not. Frequency-domain routines fill only bins up to
''' NN/2 or a caller-given kStart..kEnd range, and leave the rest zero. 後半反転共役 mirrors that lower
''' half into the upper half before a record goes back through CtoX. The time-domain derivative and
''' integral routines start each output at zero.
''' </summary>
Module Mod_WaveConvert
    Public Function XtoC(ByVal cX() As System.Numerics.Complex) As System.Numerics.Complex()
        Dim NN As Integer = cX.Length
        XtoC = NN除算(FFTc(cX, -1), NN, 0, NN - 1)
    End Function
    '----------------------------------------------------------------------


    Public Function CtoX(ByVal cC() As System.Numerics.Complex) As System.Numerics.Complex()
        CtoX = FFTc(cC, 1)
    End Function

    ''' <summary>
    ''' The spectrum is FFTc's output times dt. XtoF(x) therefore equals CtoF(XtoC(x)), since
    ''' (FFT/NN)*NN*dt = FFT*dt.
    ''' </summary>
    Public Function XtoF(ByVal cX() As System.Numerics.Complex, ByVal dt As Double) As System.Numerics.Complex()
        Dim NN As Integer = cX.Length
        Dim itemp As Integer

        Dim result() As System.Numerics.Complex = FFTc(cX, -1)
        For itemp = 0 To NN - 1
            result(itemp) *= dt
        Next
        XtoF = result
    End Function

    ''' <summary>
    ''' Multiplying by NN*dt undoes XtoC's 1/NN and applies XtoF's dt, so both routes give the same
    ''' spectrum.
    ''' </summary>
    Public Function CtoF(ByVal cC() As System.Numerics.Complex, ByVal dt As Double) As System.Numerics.Complex()
        Dim NN As Integer = cC.Length
        Dim K As Double = NN * dt
        Dim itemp As Integer

        Dim result(NN - 1) As System.Numerics.Complex
        For itemp = 0 To NN - 1
            result(itemp) = cC(itemp) * K
        Next
        CtoF = result
    End Function

    ''' <summary>
    ''' Backward difference per sample, with real and imaginary parts taken separately. For example,
    ''' X = 0, 1, 4 with dt = 0.5 gives 0, 2, 6; the first output is zero because there is no
    ''' earlier sample.
    ''' </summary>
    Public Function 微分_時間領域_1階(ByVal X() As System.Numerics.Complex, ByVal dt As Double) As System.Numerics.Complex()
        Dim n As Integer = X.Length
        Dim dx() As System.Numerics.Complex
        Dim i As Integer, multi As Double
        ReDim dx(n - 1) : dx(0) = System.Numerics.Complex.Zero
        multi = 1 / dt ' 1/dt : 1/dt^2 を定数として保持
        For i = 1 To n - 1
            Dim ax = (X(i).Real - X(i - 1).Real) * multi
            Dim ay = (X(i).Imaginary - X(i - 1).Imaginary) * multi
            dx(i) = New System.Numerics.Complex(ax, ay)
        Next
        微分_時間領域_1階 = dx
    End Function

    ''' <summary>
    ''' Second backward difference (X(i) - 2X(i-1) + X(i-2))/dt², with the first two outputs zero.
    ''' For example, X = 0, 1, 4 with dt = 1 gives 2 at index 2.
    ''' </summary>
    Public Function 微分_時間領域_2階(ByVal X() As System.Numerics.Complex, ByVal dt As Double) As System.Numerics.Complex()
        Dim n As Integer = X.Length
        Dim ddx() As System.Numerics.Complex
        Dim i As Integer, multi As Double
        ReDim ddx(n - 1)
        multi = 1 / (dt * dt) ' 1/dt : 1/dt^2 を定数として保持
        For i = 0 To 1
            ddx(i) = System.Numerics.Complex.Zero
        Next
        For i = 2 To n - 1
            Dim ax = (X(i).Real - 2 * X(i - 1).Real + X(i - 2).Real) * multi
            Dim ay = (X(i).Imaginary - 2 * X(i - 1).Imaginary + X(i - 2).Imaginary) * multi
            ddx(i) = New System.Numerics.Complex(ax, ay)
        Next
        微分_時間領域_2階 = ddx
    End Function

    '積分 台形則三点

    Public Function 積分_時間領域_1階(ByVal dX() As System.Numerics.Complex, ByVal dt As Double) As System.Numerics.Complex()
        ' Cumulative trapezoid sum starting from zero at index 0. For example, dX = 1, 1, 1 with
        ' dt = 2 gives 0, 2, 4.
        Dim n As Integer = dX.Length
        Dim X() As System.Numerics.Complex
        Dim i As Integer, multi As Double
        ReDim X(n - 1) : X(0) = System.Numerics.Complex.Zero
        multi = dt * 0.5
        For i = 1 To n - 1
            Dim ax = (X(i - 1).Real) + (dX(i - 1).Real + dX(i).Real) * multi
            Dim ay = (X(i - 1).Imaginary) + (dX(i - 1).Imaginary + dX(i).Imaginary) * multi
            X(i) = New System.Numerics.Complex(ax, ay)
        Next
        積分_時間領域_1階 = X
    End Function
    ''' <summary>
    ''' Velocity comes from the trapezoid rule. Displacement assumes the acceleration varies
    ''' linearly over each step: x(i) = x(i-1) + v(i-1)dt + a(i-1)dt²/3 + a(i)dt²/6, which is exact
    ''' for piecewise-linear acceleration. Real and imaginary parts keep separate velocity arrays,
    ''' dX and ddX2.
    ''' </summary>
    Public Function 積分_時間領域_2階(ByVal ddX() As System.Numerics.Complex, ByVal dt As Double) As System.Numerics.Complex()

        Dim n As Integer = ddX.Length
        Dim dX() As Double, ddX2() As Double, X() As System.Numerics.Complex
        Dim i As Integer, multi As Double, multi2 As Double, multi3 As Double

        ReDim dX(n - 1) : dX(0) = 0
        ReDim ddX2(n - 1) : ddX2(0) = 0
        ReDim X(n - 1) : X(0) = System.Numerics.Complex.Zero

        multi = dt * 0.5 : multi2 = dt * dt / 3 : multi3 = dt * dt / 6

        For i = 1 To n - 1
            dX(i) = dX(i - 1) + (ddX(i - 1).Real + ddX(i).Real) * multi
            ddX2(i) = ddX2(i - 1) + (ddX(i - 1).Imaginary + ddX(i).Imaginary) * multi
            Dim aX = X(i - 1).Real + dX(i - 1) * dt + ddX(i - 1).Real * multi2 + ddX(i).Real * multi3
            Dim aY = X(i - 1).Imaginary + ddX2(i - 1) * dt + ddX(i - 1).Imaginary * multi2 + ddX(i).Imaginary * multi3
            X(i) = New System.Numerics.Complex(aX, aY)
        Next

        積分_時間領域_2階 = X
    End Function
    ''' <summary>
    ''' Real-valued form of the trapezoid integration.
    ''' </summary>
    Public Function 積分_時間領域_1階Dbl(ByVal dX() As Double, ByVal dt As Double) As Double()
        Dim n As Integer = dX.Length
        Dim X() As Double
        Dim i As Integer, multi As Double
        ReDim X(n - 1) : X(0) = 0
        multi = dt * 0.5
        For i = 1 To n - 1
            X(i) = X(i - 1) + (dX(i - 1) + dX(i)) * multi
        Next
        積分_時間領域_1階Dbl = X
    End Function
    ''' <summary>
    ''' Real-valued form of the linear-acceleration double integration. For example, a constant ddX
    ''' = 2 with dt = 1 gives X = 0, 1, 4, which matches t².
    ''' </summary>
    Public Function 積分_時間領域_2階Dbl(ByVal ddX() As Double, ByVal dt As Double) As Double()

        Dim n As Integer = ddX.Length
        Dim dX() As Double, X() As Double
        Dim i As Integer, multi As Double, multi2 As Double, multi3 As Double

        ReDim dX(n - 1) : dX(0) = 0
        ReDim X(n - 1) : X(0) = 0

        multi = dt * 0.5 : multi2 = dt * dt / 3 : multi3 = dt * dt / 6

        For i = 1 To n - 1
            dX(i) = dX(i - 1) + (ddX(i - 1) + ddX(i)) * multi
            X(i) = X(i - 1) + dX(i - 1) * dt + ddX(i - 1) * multi2 + ddX(i) * multi3
        Next

        積分_時間領域_2階Dbl = X
    End Function

    '----------------------------------------------------------------------
    Public Function 微分_周波数領域_1階(ByVal cC() As System.Numerics.Complex, ByVal dt As Double) As System.Numerics.Complex()
        ' Multiplies bin k by iω_k, with ω_k = 2πk/(NN*dt), so that i*ω*(a + ib) = -ωb + iωa. Only
        ' bins 1 to NN2-2 are written, which leaves bin 0, the NN/2 bin and the upper half zero.
        ' For example, NN = 8 and dt = 0.1 give bins 1 to 3, with ω rising by about 7.85 per bin.
        Dim NN As Integer = cC.Length
        Dim NN2 As Integer = NN / 2 + 1
        Dim Im_Unit As System.Numerics.Complex = New System.Numerics.Complex(0.0, 1.0)
        Dim i As Integer, dOmegaN As Double, omegaN As Double
        Dim dReal_Temp As Double, dImag_Temp As Double

        Dim result(NN - 1) As System.Numerics.Complex
        dOmegaN = 2.0# * System.Math.PI / (NN * dt) : omegaN = 0.0
        For i = 1 To NN2 - 2
            omegaN = omegaN + dOmegaN

            dReal_Temp = -omegaN * (cC(i)).Imaginary
            dImag_Temp = omegaN * (cC(i)).Real

            result(i) = New System.Numerics.Complex(dReal_Temp, dImag_Temp)

        Next
        微分_周波数領域_1階 = result
    End Function
    ''' <summary>
    ''' Covers the same bin range as the first derivative but multiplies by -ω_k².
    ''' </summary>
    Public Function 微分_周波数領域_2階(ByVal cC() As System.Numerics.Complex, ByVal dt As Double) As System.Numerics.Complex()
        Dim NN As Integer = cC.Length
        Dim NN2 As Integer = NN / 2 + 1
        Dim i As Integer, dOmegaN As Double, omegaN As Double, omegaN2 As Double

        Dim result(NN - 1) As System.Numerics.Complex
        dOmegaN = 2.0# * System.Math.PI / (NN * dt) : omegaN = 0.0
        For i = 1 To NN2 - 2
            omegaN = omegaN + dOmegaN : omegaN2 = omegaN * omegaN
            Dim aRe As Double = -omegaN2 * cC(i).Real
            Dim aIm As Double = -omegaN2 * cC(i).Imaginary
            result(i) = New System.Numerics.Complex(aRe, aIm)
        Next
        微分_周波数領域_2階 = result
    End Function

    ''' <summary>
    ''' Only the imaginary part of _iω(k) is used, so bin k becomes dcC(k) times i*Im(_iω(k)). Bins
    ''' outside max(1, kStart)..kEnd stay zero, so bin 0 is never filled.
    ''' </summary>
    Public Function 積分_周波数領域iω_1階(ByVal dcC() As System.Numerics.Complex, ByVal _iω() As System.Numerics.Complex, ByVal kStart As Integer, ByVal kEnd As Integer) As System.Numerics.Complex()
        Dim dblTemp1_Re, dblTemp1_Im, dblTemp2_Im As Double
        Dim result(dcC.Length - 1) As System.Numerics.Complex
        Dim k As Integer
        For k = System.Math.Max(1, kStart) To kEnd
            '要素数（真振動数）k のループ
            dblTemp1_Re = dcC(k).Real
            dblTemp1_Im = dcC(k).Imaginary
            dblTemp2_Im = _iω(k).Imaginary
            '複素数の積（s1 = dcC(k) * _iω_hat(k)）
            result(k) = dcC(k) * _iω(k)
            result(k) = New System.Numerics.Complex(-dblTemp1_Im * dblTemp2_Im, dblTemp1_Re * dblTemp2_Im)
        Next k
        積分_周波数領域iω_1階 = result
    End Function
    ''' <summary>
    ''' Multiplies both parts of bin k by the real factor _negω2(k) over max(1, kStart)..kEnd; all
    ''' other bins, bin 0 included, stay zero.
    ''' </summary>
    Public Function 積分_周波数領域iω_2階(ByVal ddcC() As System.Numerics.Complex, ByVal _negω2() As Double, ByVal kStart As Integer, ByVal kEnd As Integer) As System.Numerics.Complex()
        Dim dblTemp1_Re, dblTemp1_Im, dblTemp2_Overω2 As Double
        Dim result(ddcC.Length - 1) As System.Numerics.Complex
        Dim k As Integer
        For k = System.Math.Max(1, kStart) To kEnd
            '要素数（真振動数）k のループ
            dblTemp1_Re = ddcC(k).Real
            dblTemp1_Im = ddcC(k).Imaginary
            dblTemp2_Overω2 = _negω2(k)
            '複素数の積（s2 = ddcC(k) / (−(ω_hat(k) ^2))）
            result(k) = New System.Numerics.Complex(
                                  dblTemp1_Re * dblTemp2_Overω2, dblTemp1_Im * dblTemp2_Overω2)
        Next k
        積分_周波数領域iω_2階 = result
    End Function

    ''' <summary>
    ''' Builds bins 0 to NN/2 of the integrated spectrum in closed form. For bins 1 to NN/2-1, the
    ''' Im/k and -Re/k terms times KFactor = NN*dt/(2π) equal dcC(k)/(iω_k), because ω_k =
    ''' 2πk/(NN*dt). The real_temp terms, (π/NN)*dcC(0).Real with a cot(kπ/NN) weight on the
    ''' imaginary side, carry the zero-frequency part that division by ω cannot. Only the real part
    ''' of dcC(0) is read.
    ''' </summary>
    Public Function 積分_周波数領域_1階(ByVal dcC() As System.Numerics.Complex, ByVal dt As Double) As System.Numerics.Complex()
        Dim NN As Integer = dcC.Length
        Dim NN2 As Integer = NN / 2 + 1
        Dim dTheta As Double = System.Math.PI / NN
        Dim KFactor As Double = NN * dt / (2.0# * System.Math.PI)
        Dim 変形後 As System.Numerics.Complex()
        ReDim 変形後(NN \ 2)
        Dim ALL_SUM As Double = dcC(0).Real
        Dim real_temp As Double = dTheta * ALL_SUM
        Dim k As Integer
        Dim Sum_sin_Re_temp As Double
        Dim SUM_cos_Re_temp As Double
        Dim SUM_cos_Im_temp As Double

        Dim cC() As System.Numerics.Complex
        Dim i As Integer
        Dim S As Double
        ' S is π(NN-1)/(2NN) times dcC(0).Real, minus the sum of Im(dcC(k))/k; twice S becomes bin
        ' 0. For example, NN = 8 gives 7π/16, about 1.374, as the first factor.
        S = (System.Math.PI * (NN - 1) * ALL_SUM) / (NN * 2) '中心を通る軸から見た全領域面積
        For k = 1 To NN \ 2 - 1
            S = S - (dcC(k).Imaginary / k)
        Next

        変形後(0) = New System.Numerics.Complex(2.0# * S, 0.0)
        For k = 1 To NN \ 2 - 1
            Sum_sin_Re_temp = 1.0# / System.Math.Tan(k * dTheta)
            SUM_cos_Re_temp = (real_temp * Sum_sin_Re_temp) - (dcC(k).Real / k)
            SUM_cos_Im_temp = -real_temp + (dcC(k).Imaginary / k)
            変形後(k) = New System.Numerics.Complex(SUM_cos_Im_temp, SUM_cos_Re_temp)
        Next k
        変形後(NN \ 2) = New System.Numerics.Complex(-real_temp, 0)
        ' Only bins 0 to NN/2 are filled; the upper half needs 後半反転共役 before an inverse transform.
        ReDim cC(NN - 1)
        For i = 0 To NN2 - 1
            cC(i) = 変形後(i) * KFactor
        Next
        積分_周波数領域_1階 = cC
    End Function
    ''' <summary>
    ''' Applies the closed form of 積分_周波数領域_1階 twice, feeding the first pass's bins back in, and
    ''' then scales by KFactor². Only ddcC(0) to ddcC(NN/2) are read. The cotangent table depends
    ''' only on NN, so it is built once.
    ''' </summary>
    Public Function 積分_周波数領域_2階(ByVal ddcC() As System.Numerics.Complex, ByVal dt As Double) As System.Numerics.Complex()
        Dim NN As Integer = ddcC.Length
        Dim NN2 As Integer = NN \ 2 + 1
        Dim dTheta As Double = System.Math.PI / NN
        Dim KFactor As Double = NN * dt / (2.0# * System.Math.PI)
        Dim K2 As Double = KFactor * KFactor
        Dim k1 As Integer
        Dim k As Integer
        Dim v1_Y_N_hat_temp(NN \ 2) As System.Numerics.Complex
        Dim v2_Y_N_hat_temp(NN \ 2) As System.Numerics.Complex
        For k = 0 To NN \ 2
            v1_Y_N_hat_temp(k) = ddcC(k)
        Next

        Dim v1_Sin_Re_nan_temp(NN \ 2 - 1) As Double
        Dim Sum_sin_Re As Double
        For k = 1 To NN \ 2 - 1
            v1_Sin_Re_nan_temp(k) = 1.0# / System.Math.Tan(k * dTheta)
        Next

        ' Pass k1 = 0 writes to v2, which is then copied to v1; pass k1 = 1 reads v1 and leaves
        ' its result in v2.
        For k1 = 0 To 1
            Dim ALL_SUM As Double = v1_Y_N_hat_temp(0).Real
            Dim real_temp As Double = dTheta * ALL_SUM
            Dim S As Double = (System.Math.PI * (NN - 1) * ALL_SUM) / (NN * 2)
            For k = 1 To NN \ 2 - 1
                S = S - (v1_Y_N_hat_temp(k).Imaginary / k)
            Next
            v2_Y_N_hat_temp(0) = New System.Numerics.Complex(2.0# * S, 0.0)
            For k = 1 To NN \ 2 - 1
                Sum_sin_Re = v1_Sin_Re_nan_temp(k)
                Dim Sum_cos_Re As Double = (real_temp * -1.0# + (v1_Y_N_hat_temp(k).Imaginary / k))
                Dim Sum_cos_Im As Double = (real_temp * Sum_sin_Re - (v1_Y_N_hat_temp(k).Real / k))
                v2_Y_N_hat_temp(k) = New System.Numerics.Complex(Sum_cos_Re, Sum_cos_Im)
            Next k
            v2_Y_N_hat_temp(NN \ 2) = New System.Numerics.Complex(-real_temp, 0)
            If k1 = 0 Then
                Array.Copy(v2_Y_N_hat_temp, v1_Y_N_hat_temp, v2_Y_N_hat_temp.Length)
            End If
        Next k1
        Dim cC() As System.Numerics.Complex
        ReDim cC(NN - 1)
        For i = 0 To NN2 - 1
            cC(i) = v2_Y_N_hat_temp(i) * K2
        Next
        積分_周波数領域_2階 = cC
    End Function

    ''' <summary>
    ''' Multiplies each bin in max(1, kStart)..kEnd by -1/ω(k)². For example, ω = 2 and Ca = 4 + 8i
    ''' give -1 - 2i. Bin 0 is copied unchanged, and bins outside the range stay zero.
    ''' </summary>
    Public Function 入力波Cd算定(ByVal c入力波Ca() As System.Numerics.Complex, ByVal kStart As Integer, ByVal kEnd As Integer, ByVal ω() As Double) As System.Numerics.Complex()
        Dim TempReal, TempImag, ReOmegaN2, ImOmegaN12 As Double
        Dim k As Integer
        Dim 出力波Cd(c入力波Ca.Length - 1) As System.Numerics.Complex
        Dim omegaNTemp As Double

        '入力波の Fourier スペクトルに -1/ω^2 を掛けて Cd(k) を求める

        出力波Cd(0) = c入力波Ca(0)
        For k = System.Math.Max(1, kStart) To kEnd
            ReOmegaN2 = ω(k)
            omegaNTemp = ReOmegaN2 * ReOmegaN2
            ImOmegaN12 = 1.0# / omegaNTemp * (-1.0#)

            TempImag = c入力波Ca(k).Imaginary * ImOmegaN12
            TempReal = (c入力波Ca(k).Real * ImOmegaN12)

            出力波Cd(k) = New System.Numerics.Complex(TempReal, TempImag)
        Next k
        入力波Cd算定 = 出力波Cd
    End Function

    '----------------------------------------------------------------------
    Public Function NN除算(ByVal cX() As System.Numerics.Complex, ByVal NN As Integer, ByVal kStart As Integer, ByVal kEnd As Integer) As System.Numerics.Complex()
        ' Scales bins kStart..kEnd by 1/NN, where NN is the argument and not the array length;
        ' bins outside the range come back zero.
        Dim cCd(UBound(cX)) As System.Numerics.Complex
        Dim dOverNN As Double = 1.0# / NN
        Dim k As Integer
        For k = kStart To kEnd
            cCd(k) = cX(k) * dOverNN
        Next
        NN除算 = cCd
    End Function
    ''' <summary>
    ''' Copies the first min(length, kEnd+1) inputs into a length-NN array. It then writes
    ''' conj(入力(k)) into bin NN-k for k from max(1, kStart) to NN2-2, giving the conjugate symmetry
    ''' of a real time series. For example, NN = 8 mirrors bins 1 to 3 into bins 7 to 5 and leaves
    ''' bins 0 and 4 as copied.
    ''' </summary>
    Public Function 後半反転共役(ByVal 入力() As System.Numerics.Complex, ByVal NN As Integer, ByVal kStart As Integer, ByVal kEnd As Integer) As System.Numerics.Complex()
        Dim Temp(NN - 1) As System.Numerics.Complex
        Dim コピー数 As Integer
        コピー数 = System.Math.Min(入力.Length, kEnd + 1)
        Array.Copy(入力, Temp, コピー数)
        Dim NN2 As Integer = CInt(NN / 2) + 1
        For k = System.Math.Max(1, kStart) To System.Math.Min(NN2 - 1 - 1, kEnd)  '--------------2006.8.25
            Temp(NN - k) = System.Numerics.Complex.Conjugate(入力(k))
        Next
        Return Temp
    End Function
    ''' <summary>
    ''' Takes the difference over kStart..kEnd only; other bins are zero, and the result has the
    ''' length of 対象.
    ''' </summary>
    Public Function 相対値(ByVal 対象() As System.Numerics.Complex, ByVal 基準() As System.Numerics.Complex, ByVal kStart As Integer, ByVal kEnd As Integer) As System.Numerics.Complex()
        Dim Temp(対象.Length - 1) As System.Numerics.Complex
        For k = kStart To kEnd
            Temp(k) = 対象(k) - 基準(k)
        Next
        Return Temp
    End Function
    ''' <summary>
    ''' Takes the element-wise difference over the full length of 対象, so 基準 must be at least as
    ''' long.
    ''' </summary>
    Public Function 相対値Double(ByVal 対象() As Double, ByVal 基準() As Double) As Double()
        Dim NN As Integer = 対象.Length
        Dim Temp(NN - 1) As Double
        For k = 0 To NN - 1
            Temp(k) = 対象(k) - 基準(k)
        Next
        Return Temp
    End Function
    ''' <summary>
    ''' Where |tan X| is below 1e-15, Double.MaxValue stands in for the infinite cotangent, with a
    ''' positive sign whatever the sign of tan X.
    ''' </summary>
    Public Function Cot(ByVal X As Double) As Double
        '**** コタンジェント
        Dim tan_X As Double = System.Math.Tan(X)

        If System.Math.Abs(tan_X) < 1.0E-15 Then
            Cot = Double.MaxValue
        Else
            Cot = 1.0 / tan_X
        End If
    End Function

    ''' <summary>
    ''' Keeps only the first min(length, N) entries, as real parts here and as magnitudes in the
    ''' function below.
    ''' </summary>
    Public Function 複素数実数部(ByVal cX() As System.Numerics.Complex, ByVal N As Integer) As Double()
        Dim NN As Integer = System.Math.Min(cX.Length, N)
        Dim dX(NN - 1) As Double
        For i = 0 To NN - 1
            dX(i) = cX(i).Real
        Next
        Return dX
    End Function
    Public Function 複素数絶対値(ByVal cX() As System.Numerics.Complex, ByVal N As Integer) As Double()
        Dim NN As Integer = System.Math.Min(cX.Length, N)
        Dim dX(NN - 1) As Double
        For i = 0 To NN - 1
            dX(i) = cX(i).Magnitude
        Next
        Return dX
    End Function

End Module
