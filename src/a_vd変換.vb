' Converts a sampled acceleration record to velocity and displacement by integrating in the
' frequency domain, and also offers a peak-response routine and a piecewise design spectrum.
' Integral pads the record to a power-of-two length, runs the radix-2 transform, removes
' long-period content with a tapered high-pass, divides by iω twice through 周波数積分 and transforms
' back. Hokan linearly subdivides a record. Resp steps damped oscillators through a record to
' collect one peak value per frequency.
Imports System.Math
Imports FastColoredTextBoxNS
Imports System.Numerics

Module a_vd変換
    Public Sub Integral(ByRef ACC As Double(), ByRef VEL As Double(), ByRef DIS As Double(), ByRef fACC As Double(), ByRef fVEL As Double(), ByRef fDIS As Double(), ByVal dt As Double, ByVal flu As Double)
        Dim rawcnt As Integer = ACC.Length
        Dim N As Integer '2冪
        ' N is the power-of-two exponent derived from log2 of the sample count. M = 2^N is the
        ' length the radix-2 routine needs; for example M = 1024 gives half = 512 spectrum values.
        N = RoundUp(Log(rawcnt, 2), 0)
        Dim M As Integer = 1 << N
        Dim half As Integer = M / 2
        Dim complexdata(M - 1) As Complex
        ' Zero-pads the record up to M samples. Because ACC is ByRef, the caller's array is
        ' replaced here and again below.
        ReDim Preserve ACC(M - 1)
        Dim i As Integer
        For i = 0 To M - 1      'フーリエ変換用に複素数に代入
            complexdata(i) = New Complex(ACC(i), 0)
        Next
        Dim Caccf() As Complex = フーリエ変換(complexdata)    'フーリエ変換
        Caccf = 長周期成分カット(Caccf, dt, flu)
        Dim Cvelf = 周波数積分(Caccf, 0, dt)  '積分
        Dim Cvel() As Complex = フーリエ逆変換(Cvelf)   'フーリエ逆変換
        ' Cvel was already inverted from the uncut Cvelf, so this cut shapes only fVEL and the
        ' spectrum that is integrated into displacement.
        Cvelf = 長周期成分カット(Cvelf, dt, flu)
        Dim Cdisf = 周波数積分(Cvelf, 0, dt)  '積分
        Dim Cdis() As Complex = フーリエ逆変換(Cdisf)   'フーリエ逆変換
        ' Applied after the inverse transform, so it affects fDIS but not DIS.
        Cdisf = 長周期成分カット(Cdisf, dt, flu)
        '加速度、速度、変位代入
        ACC = 複素数実数部(complexdata, rawcnt)
        VEL = 複素数実数部(Cvel, rawcnt)
        DIS = 複素数実数部(Cdis, rawcnt)
        'フーリエスペクトル代入
        fACC = 複素数絶対値(Caccf, half)
        fVEL = 複素数絶対値(Cvelf, half)
        fDIS = 複素数絶対値(Cdisf, half)
    End Sub
    Public Function フーリエ変換(ByVal X() As System.Numerics.Complex) As System.Numerics.Complex()
        Return Fourier(X, -1)
    End Function
    Public Function フーリエ逆変換(ByVal X() As System.Numerics.Complex) As System.Numerics.Complex()
        Return Fourier(X, 1)
    End Function
    ''' <summary>
    ''' Iterative radix-2 transform over a copy of X, using 1-based loop indices. IND = -1 gives the
    ''' forward sign; IND = 1 gives the inverse, which is also divided by the length. The length
    ''' must be a power of two for the butterfly pairing to reach every element.
    ''' </summary>
    Private Function Fourier(ByVal X() As System.Numerics.Complex, ByVal IND As Integer) As System.Numerics.Complex()
        Dim DataN As Integer, LenX As Integer
        Dim J, L, LH, K, M As Integer
        Dim WT As Double
        Dim W0, W, D As System.Numerics.Complex

        LenX = X.Length
        Dim Y(LenX - 1) As System.Numerics.Complex
        Array.Copy(X, Y, LenX)

        '(ビット逆順に並べ替え)
        J = 1 : DataN = LenX
        For I = 1 To DataN
            If I < J Then
                W0 = Y(J - 1) : Y(J - 1) = Y(I - 1) : Y(I - 1) = W0
            End If

            ' Bit-reversal counter: J carries the reversed index of I, propagating the carry from
            ' the top bit downward.
            M = DataN / 2
            Do While J > M
                J = J - M : M = M / 2
                If M < 2 Then Exit Do
            Loop
            J = J + M
        Next I

        'メイン
        L = 1
        Do While L < DataN
            LH = L * 2
            For K = 1 To L
                ' Twiddle angle for position K within a block of size LH, with its sign following
                ' IND. For example, L = 2 and K = 2 give ±π/2.
                WT = PI * (IND * (K - 1)) / L
                W = New System.Numerics.Complex(0, WT)
                For I = K To DataN Step LH
                    J = I + L
                    D = Y(J - 1) * Complex.Exp(W)
                    Y(J - 1) = Y(I - 1) - D
                    Y(I - 1) = Y(I - 1) + D
                Next I
            Next K
            L = LH
        Loop

        'データ返還(またIND=1のときは規格化)
        If IND = 1 Then
            For I = 0 To DataN - 1
                Y(I) = Y(I) / DataN
            Next I
        End If
        Fourier = Y

    End Function
    ''' <summary>
    ''' Divides each positive-frequency bin by iω and adds a cotangent correction scaled by At,
    ''' which is half the DC value times dt. Each result is mirrored as a conjugate so the inverse
    ''' stays real. Xini enters only the DC term. Example: with lengX = 1024 and dt = 0.01, T =
    ''' 10.24 s, and bin 1 sits near 0.098 Hz with ω ≈ 0.61.
    ''' </summary>
    Public Function 周波数積分(ByVal X() As System.Numerics.Complex, ByVal Xini As Double, ByVal dt As Double) As System.Numerics.Complex()
        Dim C As System.Numerics.Complex = New Complex(0, 1)
        Dim lengX As Integer = X.Length
        Dim ret(lengX - 1) As Complex
        Dim T As Double = lengX * dt    '実時間データ全長
        Dim N1 As Integer = lengX / 2   'データ数の半分
        Dim dif As Double = PI / lengX  '周波数軸での積分定数
        Dim At As Double = X.First().Real * dt / 2
        Dim A As Double = (Xini / dt * lengX + (lengX - 1) / 2 * X.First().Real) * dt / 2   '初期積分定数
        Dim f As Double
        For i = 1 To N1 - 1
            f = i / T
            Dim Omega As Double = 2 * PI * f
            ' Each bin's imaginary part over ω is subtracted into the DC term A that ends up in
            ' ret(0).
            A -= X(i).Imaginary / Omega
            ret(i) = X(i) / (C * Omega) + New Complex(-1, 1 / Tan(i * dif)) * At
            ret(lengX - i) = Complex.Conjugate(ret(i))
        Next i
        ret(0) = 2 * A   'レアル部の半分が直流成分である
        ret(N1) = -At 'フーリエスペクトルにNを掛ける事を考慮すると、ナイキスト振動数成分は今までの倍である
        Return ret
    End Function
    ''' <summary>
    ''' od is the bin index of the cutoff frequency flu, rounded up to m. DC and bins below stage =
    ''' m - 20 (at least 2) are zeroed along with their mirror bins, and bins from stage to m-1 are
    ''' tapered. Example: 1024 samples, dt = 0.01 and flu = 5 give od = 51.2, m = 52 and stage = 32.
    ''' When m ≤ 2, only DC and bins 1 and lengX-1 are cleared and no taper runs.
    ''' </summary>
    Public Function 長周期成分カット(ByVal X() As System.Numerics.Complex, ByVal dt As Double, flu As Double) As System.Numerics.Complex()
        Dim lengX As Integer = X.Length     'データ数
        Dim Y(lengX - 1) As System.Numerics.Complex
        Array.Copy(X, Y, lengX)
        Dim hz As Double = 1 / (lengX * dt)    '入力スペクトルの精度（振動数[Hz]）
        Dim od As Double = lengX * dt * flu '入力スペクトルの№
        Dim m As Integer = Int(od)
        If od - m > 0 Then m = m + 1
        Dim stage As Integer = m - 20
        If stage < 2 Then stage = 2
        '直流成分と長周期成分カット
        Y(0) = New Complex(0, 0)
        For i = 1 To stage - 1
            Y(i) = New Complex(0, 0)
            Y(lengX - i) = New Complex(0, 0)
        Next
        Dim I1 As Double
        For i = stage To m - 1
            ' I1 rises from 0 at bin stage-1, zeroed above, to 1 at i = m-1; bins from m upward pass unchanged.
            I1 = 0.5 - 0.5 * Cos((i - stage + 1) * PI / (m - stage)) 'ハニング窓
            Y(i) = I1 * Y(i)
            Y(lengX - i) = Complex.Conjugate(Y(i))
        Next i
        Return Y
    End Function
    ''' <summary>
    ''' Each step from zin(i) to zin(i+1) is split into ndiv equal increments accumulated from z(0).
    ''' Both zin(0) and z(0) are first forced to zero, overwriting the caller's first input sample.
    ''' Example: zin = 0, 4 with ndiv = 2 gives z = 0, 2, 4. Writes past the end of z are skipped.
    ''' </summary>
    Public Sub Hokan(ByVal zin() As Double, ByVal z() As Double, ByVal nin As Integer, ByVal ndiv As Integer)
        Dim n As Integer = 0
        zin(0) = 0
        z(0) = 0
        For i = 0 To Math.Min(nin - 1, zin.Length - 2)
            Dim dz As Double = (zin(i + 1) - zin(i)) / ndiv
            For j = 1 To ndiv
                n = n + 1
                If n < z.Length Then z(n) = z(n - 1) + dz
            Next
        Next
    End Sub
    ''' <summary>
    ''' For each entry of freq, an oscillator with damping ratio h starts at rest and is stepped
    ''' through the first n samples of z. The largest |Y + z| seen is stored in res(i), so res must
    ''' be at least as long as freq and n no larger than z's length.
    ''' </summary>
    Public Sub Resp(ByVal freq() As Double, ByVal z() As Double, ByVal res() As Double, ByVal dt As Double, ByVal h As Double, ByVal n As Integer)
        Dim gamma As Double = 1.4  '1.4：線形加速度法、1/6,1/4:線形加速度法
        ' Each step is solved over the stretched interval gamma·dt and scaled back to dt when
        ' computing DDDY.
        Dim deltat As Double = dt * gamma
        For i = 0 To UBound(freq)
            Dim w As Double = 2 * PI * freq(i)
            Dim w2 As Double = w * w
            Dim wh2 As Double = 2 * h * w
            Dim a11 As Double = 1 + deltat * wh2 / 2 + w2 * deltat ^ 2 / 6
            Dim a12 As Double = wh2 + w2 * deltat
            Dim a13 As Double = deltat * wh2 / 2 + w2 / 3 * deltat ^ 2
            Dim Y As Double = 0
            Dim dy As Double = 0
            Dim ddy As Double = 0
            Dim rmax As Double = 0
            For j = 0 To n - 2
                Dim DP As Double = ((gamma - 1) * z(j) - gamma * z(j + 1) - w2 * ddy - a12 * dy - a13 * Y) / a11
                Dim DDDY As Double = ((gamma - 1) * Y + DP) / gamma
                ddy = ddy + dt * dy + Y * dt ^ 2 / 3 + DDDY * dt ^ 2 / 6
                dy = dy + (Y + DDDY) * dt / 2
                Y = DDDY
                Dim r As Double = System.Math.Abs(Y + z(j + 1))
                If r > rmax Then rmax = r
            Next
            res(i) = rmax
        Next
    End Sub
    ''' <summary>
    ''' Below the lower corner period the value rises as a power of T, above the upper corner it
    ''' decays, and between the corners it is flat. Types other than 1 or 2 return 0, and any soil
    ''' class other than 1 or 2 takes the third branch. Example: type 1, class 1, T = 0.6 is not
    ''' above 0.6, so it returns 1400, while T = 1.0 returns 840.
    ''' </summary>
    Public Function 道示設計スペクトル(ByVal T As Double, ByVal レベル2タイプ As Integer, ByVal 地盤種別 As Integer) As Double
        If レベル2タイプ = 1 Then
            If 地盤種別 = 1 Then
                Select Case T
                    Case < 0.16
                        Return 2579 * T ^ (1 / 3)
                    Case > 0.6
                        Return 840 / T
                    Case Else
                        Return 1400
                End Select
            ElseIf 地盤種別 = 2 Then
                Select Case T
                    Case < 0.22
                        Return 2153 * T ^ (1 / 3)
                    Case > 0.9
                        Return 1170 / T
                    Case Else
                        Return 1300
                End Select
            Else '3種地盤
                Select Case T
                    Case < 0.34
                        Return 1719 * T ^ (1 / 3)
                    Case > 1.4
                        Return 1680 / T
                    Case Else
                        Return 1200
                End Select
            End If
        ElseIf レベル2タイプ = 2 Then
            If 地盤種別 = 1 Then
                Select Case T
                    Case < 0.3
                        Return 4463 * T ^ (2 / 3)
                    Case > 0.7
                        Return 1104 / T ^ (5 / 3)
                    Case Else
                        Return 2000
                End Select
            ElseIf 地盤種別 = 2 Then
                Select Case T
                    Case < 0.4
                        Return 3224 * T ^ (2 / 3)
                    Case > 1.2
                        Return 2371 / T ^ (5 / 3)
                    Case Else
                        Return 1750
                End Select
            Else '3種地盤
                Select Case T
                    Case < 0.5
                        Return 2381 * T ^ (2 / 3)
                    Case > 1.5
                        Return 2948 / T ^ (5 / 3)
                    Case Else
                        Return 1500
                End Select
            End If
        Else
            Return 0
        End If
    End Function
End Module
