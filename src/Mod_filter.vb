''' <summary>
''' Spectral analysis and FIR filtering of a sampled wave. The wave is zero-padded to a power of two
''' and transformed with フーリエ変換complex. フーリエ振幅生成 returns the magnitudes of bins 0 through Nyquist
''' with their frequencies. 調整波生成 builds Hanning-windowed low-pass, high-pass or band-pass taps,
''' multiplies the two spectra, and transforms back to get the filtered wave. It also reports the
''' filtered spectrum's magnitudes.
''' </summary>
Module Mod_filter

    Public Sub フーリエ振幅生成(入力波() As Double, dt As Double, ByRef f入力波() As Double, ByRef f入力波_f() As Double)

        Dim 元データ数 As Integer = 入力波.Length
        ' The 1e-9 offset keeps a length that is already a power of two, such as 1024 with log2 =
        ' 10, from being pushed up to the next exponent by floating-point error.
        Dim log2 As Double = System.Math.Log(CDbl(元データ数)) / System.Math.Log(2.0#) - 0.000000001
        Dim データ数 As Integer = CInt(System.Math.Pow(2, RoundUp(log2, 0)))
        ' 半分 counts bins 0..Nyquist. For example, with 1024 points and dt = 0.01 there are 513
        ' bins spaced 1/(1024·0.01) ≈ 0.098 Hz apart, reaching 50 Hz.
        Dim 半分 As Integer = データ数 \ 2 + 1
        Dim cX(データ数 - 1) As Numerics.Complex
        For i As Integer = 0 To 元データ数 - 1
            cX(i) = New Numerics.Complex(入力波(i), 0.0)
        Next
        ' The forward transform is not scaled, so the magnitudes are raw sums rather than
        ' averages.
        Dim cC() As Numerics.Complex = フーリエ変換complex(cX, -1)

        ReDim f入力波_f(半分 - 1)
        ReDim f入力波(半分 - 1)
        Dim fds As Double = 1 / (データ数 * dt)
        For i As Integer = 0 To 半分 - 1
            f入力波_f(i) = i * fds
            f入力波(i) = cC(i).Magnitude
        Next
    End Sub

    Public Sub 調整波生成(入力波() As Double, dt As Double, 低域遮断f As Double, 高域遮断f As Double, 遷移帯域幅f As Double, ByRef 調整波() As Double, ByRef f調整波() As Double, ByRef f調整波_f() As Double)


        Dim 遷移帯域幅 As Double = 遷移帯域幅f * dt
        ' The filter length grows as the transition band narrows. With dt = 0.01 and a 1 Hz band,
        ' 3.1/0.01 gives 310, which the next step raises to 311.
        Dim N As Integer = CInt(3.1 / 遷移帯域幅)
        ' An odd length puts a tap at the centre, so the taps run symmetrically over −m..m.
        If (N Mod 2 = 0) Then
            N = N + 1
        End If

        ' Padding to at least length + N − 1 keeps the circular convolution done through the FFT
        ' from wrapping the filter tail onto the start of the wave.
        Dim log2 As Double = System.Math.Log(入力波.Length + N - 1) / System.Math.Log(2.0#) - 0.000000001
        Dim データ数 As Integer = CInt(System.Math.Pow(2, RoundUp(log2, 0)))
        Dim 半分 As Integer = データ数 \ 2 + 1

        Dim cX(データ数 - 1) As Numerics.Complex

        For i As Integer = 0 To 入力波.Length - 1
            cX(i) = New Numerics.Complex(入力波(i), 0.0)
        Next
        Dim cC() As Numerics.Complex = フーリエ変換complex(cX, -1)

        Dim w() As Double = ハニングウィンドウ(N)

        Dim fe1 As Double = 低域遮断f * dt
        Dim fe2 As Double = 高域遮断f * dt
        Dim X() As Numerics.Complex
        ' A negative cut-off marks that side as unused: a negative low cut gives a low-pass at
        ' 高域遮断f, and a negative high cut gives a high-pass at 低域遮断f.
        If (低域遮断f < 0.0) Then
            'ローパス（無条件）
            X = フィルター_ローパス(fe2, w)
        ElseIf (高域遮断f < 0.0) Then
            'ハイパス（無条件）
            X = フィルター_ハイパス(fe1, w)
        Else
            'バンドパス
            X = フィルター_バンドパス(fe1, fe2, w)
        End If
        ' The taps are zero-padded to the wave's transform length so the two spectra can be
        ' multiplied bin by bin.
        ReDim Preserve X(データ数 - 1)
        Dim cD() As Numerics.Complex = フーリエ変換complex(X, -1)

        Dim cE(データ数 - 1) As Numerics.Complex
        For i As Integer = 0 To データ数 - 1
            ' A product of spectra equals convolution of the wave with the taps. Because of the
            ' padding, this equals the linear convolution.
            cE(i) = cC(i) * cD(i)
        Next

        ReDim f調整波_f(半分 - 1)
        ReDim f調整波(半分 - 1)
        Dim fds As Double = 1 / (データ数 * dt)
        For i As Integer = 0 To 半分 - 1
            f調整波_f(i) = i * fds
            f調整波(i) = cE(i).Magnitude
        Next

        'フーリエ逆変換
        Dim cF() As Numerics.Complex = フーリエ変換complex(cE, 1)

        ' Only the original length is kept; the extra filter tail beyond it is dropped.
        ReDim 調整波(入力波.Length - 1)
        ' The read start skips the (N-1)/2-sample delay of the centred taps. st +
        ' length - 1 stays inside the padded array.
        Dim st As Integer = (N - 1) \ 2
        For i As Integer = 0 To 入力波.Length - 1
            調整波(i) = cF(st + i).Real
        Next
    End Sub

    ' ローパスフィルター
    Private Function フィルター_ローパス(ByVal fe2 As Double, ByVal w() As Double) As Numerics.Complex()
        Dim n As Integer = w.Length
        Dim ret() As Numerics.Complex
        ReDim ret(n - 1)
        Dim m As Integer = (n - 1) \ 2
        For i As Integer = -m To m
            Dim u As Integer = m + i
            Dim f As Double = 2 * fe2 * Sinc(2 * Math.PI * fe2 * i)
            ret(u) = New Numerics.Complex(f * w(u), 0)
        Next
        Return ret
    End Function

    ' ハイパスフィルター
    Private Function フィルター_ハイパス(ByVal fe1 As Double, ByVal w() As Double) As Numerics.Complex()
        Dim n As Integer = w.Length
        Dim ret() As Numerics.Complex
        ReDim ret(n - 1)
        Dim m As Integer = (n - 1) \ 2
        For i As Integer = -m To m
            Dim u As Integer = m + i
            Dim f As Double = Sinc(Math.PI * i) - 2 * fe1 * Sinc(2 * Math.PI * fe1 * i)
            ret(u) = New Numerics.Complex(f * w(u), 0)
        Next
        Return ret
    End Function

    ' バンドパスフィルター
    Private Function フィルター_バンドパス(ByVal fe1 As Double, ByVal fe2 As Double, ByVal w() As Double) As Numerics.Complex()
        Dim n As Integer = w.Length
        Dim ret() As Numerics.Complex
        ReDim ret(n - 1)
        Dim m As Integer = (n - 1) \ 2
        For i As Integer = -m To m
            Dim u As Integer = m + i
            Dim f As Double = 2 * fe2 * Sinc(2 * Math.PI * fe2 * i) - 2 * fe1 * Sinc(2 * Math.PI * fe1 * i)
            ret(u) = New Numerics.Complex(f * w(u), 0)
        Next
        Return ret
    End Function

    Private Function ハニングウィンドウ(ByVal n As Integer) As Double()
        Dim ret(n - 1) As Double
        ' A window length of 0 returns an empty array, and a length of 1 returns a single weight
        ' of 1.
        If n <= 1 Then
            ' n<=1 のとき 1 とする。
            If n = 1 Then ret(0) = 1
            Return ret
        End If
        For i As Integer = 0 To n - 1
            ' Both ends are 0 and the centre is 1. For n = 5 the weights are 0, 0.5, 1, 0.5, 0.
            ret(i) = 0.5 - 0.5 * Math.Cos((2 * Math.PI * i) / (n - 1)) ' ハニング窓の計算
        Next
        Return ret
    End Function

    Public Function フーリエ変換complex(ByVal INPUT() As Numerics.Complex, ByVal IND As Integer) As Numerics.Complex()

        Dim N As Integer = INPUT.Length
        Dim OUTPUT() As Numerics.Complex
        ReDim OUTPUT(N - 1)
        Array.Copy(INPUT, OUTPUT, N)

        ' The same bit-reversal reordering as FFTc, with j tracking the reversed index of i. N
        ' must be a power of two.
        Dim j As Integer = 0
        For i As Integer = 0 To N - 2
            Dim k As Integer
            If i < j Then
                Dim tmp As Numerics.Complex = OUTPUT(j)
                OUTPUT(j) = OUTPUT(i)
                OUTPUT(i) = tmp
            End If
            k = N \ 2
            Do While k > 0
                If j < k Then
                    Exit Do
                End If
                j = j - k
                k = k \ 2
            Loop
            j = j + k
        Next

        ' Butterfly passes double the block size w each time. The twiddle e^(i·IND·π·k/w) makes
        ' IND = −1 the forward transform and IND = 1 the inverse.
        Dim w As Integer = 1
        Do While w < N
            Dim ww As Integer = w * 2
            Dim x As Double = IND * System.Math.PI / w
            For k As Integer = 0 To w - 1
                Dim y As Double = x * k
                Dim W2 As New Numerics.Complex(System.Math.Cos(y), System.Math.Sin(y))
                For m As Integer = k To N - 1 Step ww
                    Dim w3 As Integer = m + w
                    Dim tmp As Numerics.Complex = OUTPUT(w3) * W2
                    OUTPUT(w3) = OUTPUT(m) - tmp
                    OUTPUT(m) = OUTPUT(m) + tmp
                Next
            Next
            w = ww
        Loop

        ' Only the inverse is divided by N, so a forward transform followed by an inverse returns
        ' the input.
        If IND = 1 Then
            For i As Integer = 0 To N - 1
                OUTPUT(i) /= N
            Next
        End If

        Return OUTPUT
    End Function
End Module
