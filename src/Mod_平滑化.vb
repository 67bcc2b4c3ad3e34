' Smooths frequency spectra in several independent ways. 平滑化_ハニングウインドウ averages power with Hann
' weights and keeps each bin's phase. 平滑化_スペクトルウインドウ convolves the complex values with a sinc^4
' window in a padded buffer, then folds the overflow at both ends back in. The two lag-window
' functions pass the power through 自己共分散係数R (mirror and FFTc forward), taper the result with
' ラグウインドウW, transform it back, and take square roots; they differ only by a factor T. Smooth and
' Smooth_Double apply triangular moving averages that narrow toward the ends.
Imports System.Numerics

Module Mod_平滑化

    ''' <summary>
    ''' 複素数スペクトルを三角窓（ハニング）で平滑化する。
    ''' </summary>
    ''' <param name="inputSpectrum">平滑化する複素数スペクトル</param>
    ''' <param name="df">周波数間隔（Hz）</param>
    ''' <param name="平滑化周波数">バンド幅（Hz）</param>
    ''' <returns>平滑化後の複素数スペクトル</returns>
    Public Function 平滑化_ハニングウインドウ(
    inputSpectrum As Complex(),
    df As Double,
    平滑化周波数 As Double
) As Complex()

        If inputSpectrum Is Nothing Then Throw New ArgumentNullException(NameOf(inputSpectrum))
        If df <= 0.0 Then Throw New ArgumentException("df must be > 0")
        If 平滑化周波数 <= 0.0 Then Throw New ArgumentException("BAND must be > 0")

        Dim nFreq As Integer = inputSpectrum.Length
        If nFreq = 0 Then Return Array.Empty(Of Complex)()

        ' 1) バンドからサンプル幅を算出し、パス窓の片側幅 Np_side を決定
        Dim totalW As Integer = CInt(Math.Max(1.0, Math.Round(平滑化周波数 / df)))
        ' An even width is bumped to odd so the window centres on bin j. For example, band 0.4 Hz
        ' with df 0.1 Hz rounds to 4, becomes 5, and gives Np_side 2. A band under half of df
        ' still gives width 1, which means no smoothing.
        If totalW Mod 2 = 0 Then totalW += 1
        Dim Np_side As Integer = (totalW - 1) \ 2

        ' 2) パワースペクトル（移動平均用）
        Dim Sx(0 To nFreq - 1) As Double
        For i = 0 To nFreq - 1
            Dim re As Double = inputSpectrum(i).Real
            Dim im As Double = inputSpectrum(i).Imaginary
            Sx(i) = re * re + im * im
        Next

        ' 3) H1窓（ハン窓）の生成
        Dim Nw As Integer = 2 * Np_side + 1
        Dim hWin(0 To Nw - 1) As Double
        Dim SumH As Double = 0.0
        ' Nw = 1 would divide by zero in the Hann formula. For Nw > 1 the two end taps weigh 0, so
        ' Nw = 3 gives weights 0, 1, 0 and leaves the bin unchanged.
        If Nw = 1 Then
            hWin(0) = 1.0
        Else
            For j = 0 To Nw - 1
                hWin(j) = 0.5 - 0.5 * Math.Cos((2.0 * Math.PI * j) / (Nw - 1))
                SumH += hWin(j)
            Next
        End If

        ' 4) パワー平滑化（両端で窓をカット＆正規化）
        Dim Gxx(0 To nFreq - 1) As Complex
        For j = 0 To nFreq - 1
            Dim iL As Integer = Math.Max(0, j - Np_side)
            Dim iH As Integer = Math.Min(nFreq - 1, j + Np_side)
            Dim acc As Double = 0.0
            Dim accW As Double = 0.0

            ' hWin のどの部分を有効にするか（境界での欠けを補正）
            Dim joff As Integer = iL - (j - Np_side)

            ' joff shifts into hWin when the window is cut at the low edge. For example, at j = 0
            ' with Np_side 2, iL is 0 and joff is 2, so bins 0..2 use hWin(2..4).
            For ii = iL To iH
                Dim idx As Integer = (ii - iL) + joff
                Dim w As Double = hWin(idx)
                acc += w * Sx(ii)     ' 総和
                accW += w             ' 実効重み
            Next

            Dim sMean As Double
            If accW > 0.0 Then
                sMean = acc / accW   ' 効果的な平均
            Else
                sMean = Sx(j)
            End If
            ' Dividing by accW renormalises the truncated edge windows. The amplitude is the
            ' square root of the averaged power, and the original phase is reattached, so only the
            ' magnitudes change.
            Dim amp As Double = Math.Sqrt(Math.Max(0.0, sMean))
            Dim phase As Double = Math.Atan2(inputSpectrum(j).Imaginary, inputSpectrum(j).Real)
            Gxx(j) = Complex.FromPolarCoordinates(amp, phase)
        Next

        Return Gxx
    End Function

    ''' <summary>
    ''' Konno-Ohmachi Smoothing（周波数依存スケーリングを含む）
    ''' </summary>
    ''' <param name="inputSpectrum">平滑化する複素数スペクトル（Complex配列）</param>
    ''' <param name="df">周波数間隔（Hz）</param>
    ''' <param name="平滑化周波数">バンド幅（Hz）</param>
    ''' <returns>平滑化後の複素数スペクトル</returns>
    ''' <remarks>
    ''' 使い方
    ''' Dim Gxx() As Complex = 平滑化_スペクトルウインドウ(inputSpectrum, df, 平滑化周波数)
    ''' </remarks>
    Public Function 平滑化_スペクトルウインドウ(inputSpectrum() As Complex, df As Double, 平滑化周波数 As Double) As Complex()
        Dim nFreq As Integer = inputSpectrum.Length
        If nFreq = 0 Then Return Array.Empty(Of Complex)()

        'バンド幅の下限・上限を設定
        平滑化周波数 = Math.Max(平滑化周波数, 3.7086092715231787 * df)
        平滑化周波数 = Math.Min(平滑化周波数, 1.8543046357615893 * df * 101.0 / 2.0)

        Dim WindowC As Double = 1.8543046357615893 / 平滑化周波数  'Konno-Ohmachi window(バンド幅Bでハニングウィンドウと同等)

        ' --- H1 = sinc^4 窓の生成 ---
        Dim Np_side As Integer = CInt(Math.Floor(2.0 / (WindowC * df))) + 1  'Sincの片側幅をサンプリングの数として記録
        ' Both band clamps keep WindowC*df between 1/50.5 and 1/2. Np_side therefore runs from 5
        ' (2/0.5 + 1) up to about 102.
        Dim wF(Np_side - 1) As Double
        For k = 0 To Np_side - 1
            Dim aa As Double = Math.PI * WindowC * k * df / 2.0
            wF(k) = 0.75 * WindowC * (Mod_func.Sinc(aa) ^ 4) * df
        Next

        ' Buffer layout: the input occupies i1..i2, with 2(Np_side−1) zero bins on each side. The
        ' sums run over i0..i3, so jj−k never drops below 0 and jj+k never exceeds i4.
        Dim i0 As Integer = (Np_side - 1) * 1
        Dim i1 As Integer = (Np_side - 1) * 2
        Dim i2 As Integer = (Np_side - 1) * 2 + (nFreq - 1)
        Dim i3 As Integer = (Np_side - 1) * 3 + (nFreq - 1)
        Dim i4 As Integer = (Np_side - 1) * 4 + (nFreq - 1)

        ' --- スペクトル拡張  ---
        Dim cG(i4) As Complex
        Dim cGg(i4) As Complex

        'バッファに入力スペクトルを格納
        For jj = 0 To nFreq - 1
            cG(i1 + jj) = inputSpectrum(jj)
        Next

        ' --- 平滑化  ---
        For jj = i0 To i3
            'sinc^4窓(H2)で平滑化
            Dim acc As Complex = wF(0) * cG(jj)
            For k = 1 To Np_side - 1
                ' Each wF(k) weights both neighbours k bins away, and wF(0) weights only the
                ' centre.
                acc += wF(k) * (cG(jj - k) + cG(jj + k))
            Next
            cGg(jj) = acc
        Next


        ' --- スペクトル縮小  ---
        For k = 1 To Np_side - 1
            ' Smoothed values that spilled past either end of the data are folded back onto their
            ' mirror bins, so that energy is kept. For example, the value at i1−1 is added to bin
            ' 1; bin 0 itself receives nothing.
            cGg(i1 + k) += cGg(i1 - k)
            cGg(i2 - k) += cGg(i2 + k)
        Next

        Dim result(0 To nFreq - 1) As Complex
        For jj = 0 To nFreq - 1
            result(jj) = cGg(i1 + jj)
        Next

        Return result
    End Function

    ''=================================================================
    '' Sub      : SUBROUTINE 平滑化_ラグウインドウF
    ''
    '' Purpose  : 比較震源法の平滑化　（commentによりF-max,min を計算）
    ''
    '' Usage    : call 平滑化(cCx, NN, df, dt, F, Namax, Namin, BAND, Kuma, nName, cName )
    ''
    '' Input    :cCx        平滑化スペクトル
    ''           NN         フーリエスペクトル全体サンプリング数
    ''           dt         データの刻み
    ''           BAND       バンド幅
    ''
    '' Output   : F         平滑化フ−リエ振幅
    ''
    '' Use      : Function 自己共分散係数R, ラグウインドウW  FFTc
    ''
    '' Called by: Subroutine 比較震源法
    ''
    '' Comments :
    '' (1) 平滑化したスペクトルの自己相関
    ''=================================================================
    Public Function 平滑化_ラグウインドウF(cCx() As Complex, NN As Integer, dt As Double, 平滑化周波数 As Double) As Double()
        Dim KminF As Integer
        Dim F() As Double
        Dim T As Double
        Dim DF As Double
        Dim w() As Double

        ' For NN 1024 and dt 0.01, KminF is 513, T is 10.24 s and DF is about 0.098 Hz.
        KminF = CInt(NN / 2 + 1)
        T = NN * dt
        DF = 1.0 / T

        ReDim F(0 To KminF - 1)

        '' smoothing function の計算
        平滑化周波数 = Math.Max(平滑化周波数, 3.7086092715231787 * DF)
        平滑化周波数 = Math.Min(平滑化周波数, 1.8543046357615893 * DF * 101.0 / 2.0)

        'スペクトルの自己相関
        Dim cr() As Complex
        cr = 自己共分散係数R(cCx, NN, KminF)

        '自己相関係数にラグウィンドウを掛ける
        w = ラグウインドウW(KminF, 平滑化周波数, dt)
        ' The loop starts at lag 1, so cr(0) keeps its full value; w(0) is never set.
        For i = 1 To KminF - 1
            cr(i) *= w(i)
        Next

        ' cR(N-i) =cR(i) （フーリエスペクトルの実部と虚部の性質を利用）
        For i = 1 To KminF - 2
            ' Mirrors the tapered lags so the sequence is symmetric before the inverse FFT. With
            ' NN 1024 this fills 1023 down to 514, and 512 is its own mirror.
            cr(NN - i) = cr(i)
        Next

        'フーリエスペクトル化し、フーリエ逆変換
        Dim ca = Mod_FFT.FFTc(cr, -1)        ''-1:フーリエ逆変換　定義：gcは (83)

        ' 最後に基数で割ってパワースペクトル
        For i = 0 To KminF - 1
            ca(i) /= CDbl(NN)
        Next

        ' スペクトルの振幅を生成
        For i = 0 To KminF - 1
            ' The result equals 平滑化_ラグウインドウC's result times T. For example, NN 1024 and dt 0.01
            ' scale it by 10.24.
            F(i) = Math.Sqrt(Complex.Abs(ca(i))) * T
        Next

        '----関数の解----
        Return F
    End Function

    ''=================================================================
    '' Sub      : SUBROUTINE 平滑化_ラグウインドウC
    ''
    '' Purpose  : 比較震源法の平滑化　（commentによりF-max,min を計算）
    ''
    '' Usage    : call 平滑化(cCx, NN, df, dt, F, Namax, Namin, BAND, Kuma, nName, cName )
    ''
    '' Input    :cCx         平滑化スペクトル
    ''           NN         フーリエスペクトル全体サンプリング数
    ''           df         周波数間隔
    ''           dt         データの刻み
    ''           BAND       バンド幅
    ''
    '' Output   : F        平滑化フ−リエ振幅
    ''
    '' Use      : Function 自己共分散係数R, ラグウインドウW  FFTc
    ''
    '' Called by: Subroutine 比較震源法
    ''
    '' Comments :
    '' (1) 平滑化したスペクトルの自己相関
    ''=================================================================
    Public Function 平滑化_ラグウインドウC(cCx() As Complex, NN As Integer, dt As Double, 平滑化周波数 As Double) As Double()
        Dim KMinC As Integer
        Dim C() As Double
        Dim T As Double
        Dim DF As Double
        Dim w() As Double

        KMinC = CInt(NN / 2 + 1)
        T = NN * dt
        DF = 1.0 / T

        ReDim C(0 To KMinC - 1)

        '' smoothing function の計算
        平滑化周波数 = Math.Max(平滑化周波数, 3.7086092715231787 * DF)
        平滑化周波数 = Math.Min(平滑化周波数, 1.8543046357615893 * DF * 101.0 / 2.0)

        'スペクトルの自己相関
        Dim cr() As Complex
        cr = 自己共分散係数R(cCx, NN, KMinC)

        '自己相関係数にラグウィンドウを掛ける
        w = ラグウインドウW(KMinC, 平滑化周波数, dt)
        For i = 1 To KMinC - 1
            cr(i) *= w(i)
        Next

        ' cR(N-i) =cR(i) （フーリエスペクトルの実部と虚部の性質を利用）
        For i = 1 To KMinC - 2
            cr(NN - i) = cr(i)
        Next

        ''フーリエスペクトル化し、フーリエ逆変換
        Dim ca = Mod_FFT.FFTc(cr, -1)    ''-1:フーリエ逆変換　定義:(83)式

        ''最後に基数で割ってパワースペクトル

        For i = 0 To KMinC - 1
            ' Same pipeline as 平滑化_ラグウインドウF, but without the final multiplication by T.
            ca(i) /= CDbl(NN)

            ' スペクトルの振幅を生成
            C(i) = Math.Sqrt(Complex.Abs(ca(i)))
        Next

        '----関数の解----
        Return C
    End Function

    ''=================================================================
    '' FUNCTION 自己共分散係数R
    ''
    '' purpose : 
    ''
    '' Usage   : 
    ''
    '' Input   : cCx(*)　    複数数スペクトル
    ''           (input)
    ''           NN
    '' Output  : cR(*)       自己共分散係数
    ''          (output)
    ''
    '' Comment :(1)FFTc で実行フーリエ変換 -1　
    ''=================================================================
    Public Function 自己共分散係数R(cCx() As Complex, NN As Integer, Nfold As Integer) As Complex()
        Dim cR(0 To NN - 1) As Complex

        'スペクトルの2乗（パワースペクトル)
        For i = 0 To Math.Min(Nfold - 1, cCx.Length - 1)
            ' Only the first Nfold bins (capped by cCx's length) receive power |X|² as real
            ' values; the rest of cR stays zero until the mirroring.
            Dim a = Complex.Abs(cCx(i))
            cR(i) = New Complex(a * a, 0.0)
        Next


        ' Cnn = Cn* (フーリエスペクトルの実部と虚部の性質を利用）
        For i = 1 To Nfold - 2
            ' Makes the power even around index 0. A real, even sequence has a real, even DFT. For
            ' even NN, bin Nfold−1 is its own mirror and is skipped.
            cR(NN - i) = cR(i)
        Next

        'フーリエスペクトル化し、フーリエ逆変換
        Dim cF = Mod_FFT.FFTc(cR, 1)     ' 1:フーリエ正変換 定義：(78)、(79)式

        Return cF
    End Function

    ''=================================================================
    '' FUNCTION ラグウインドウW
    ''
    '' purpose :   ラグウインド（平滑化関数)を計算するプログラム
    ''
    '' Usage   : 
    ''
    '' Input   : Nfold       総合データ個数
    ''           (input)
    ''          bf          帯域幅
    ''           (input)
    ''          dt          データの刻み
    ''           (input)
    '' Output  : w()        総合データ
    ''          (output)
    ''=================================================================
    Public Function ラグウインドウW(Nfold As Integer, 平滑化周波数 As Double, dt As Double) As Double()
        Dim w(0 To Nfold - 1) As Double
        Dim z As Double
        Dim T As Double

        ' The taper is the Parzen cubic, with lag cutoff T inversely proportional to the band. For
        ' example, band 0.5 Hz gives T ≈ 3.71 s, so with dt 0.01 about 371 lags are nonzero. Both
        ' pieces equal 0.25 at z = 0.5.
        T = 1.8543046357615893 / 平滑化周波数

        For k = 1 To Nfold - 1
            z = k * dt / T
            Select Case z
                Case Is <= 0.5
                    w(k) = 1.0 - 6 * z ^ 2 + 6.0 * z ^ 3
                Case Is <= 1.0
                    w(k) = 2.0 * (1.0 - z) ^ 3
                Case Else
                    w(k) = 0.0
            End Select
        Next

        Return w
    End Function

    ''' <summary>
    ''' 移動平均によるフーリエスペクトル振幅の平滑化
    ''' </summary>
    ''' <param name="Fin">入力：フーリエスペクトルの複素数表現</param>
    ''' <param name="kEnd">平滑化を行う範囲の上限数</param>
    ''' <param name="SmoothBand">バンド幅(整数値に変換される)</param>
    ''' <returns>平滑化されたフーリエスペクトル振幅の絶対値化</returns>
    Public Function Smooth(Fin As Complex(), kEnd As Integer, SmoothBand As Double) As Double()
        If Fin Is Nothing Then Throw New ArgumentNullException(NameOf(Fin))

        Dim N As Integer = Math.Min(kEnd, Fin.Length - 1)
        Dim Fmag(0 To N) As Double

        '各データの絶対値を取得
        For k = 0 To N
            Fmag(k) = Fin(k).Magnitude
        Next

        If SmoothBand <= 0 Then Return Fmag

        ' kk = min(floor(N/2), floor(SmoothBand)). For example, N 100 with band 5.7 gives kk 5.
        Dim kk As Integer = CInt(Math.Floor(N / 2.0))   ' Fmagの配列長の1/2がSmoothBandを超えないように制約条件チェック
        If kk > SmoothBand Then kk = CInt(Math.Floor(SmoothBand))

        Dim Fout(0 To N) As Double
        Fout(0) = Fmag(0)
        For k = 1 To N - 1
            ' jw shrinks to the distance from the nearer end, so bins 1 and N−1 stay unsmoothed.
            ' The weights fall linearly from jw at the centre; for jw 3 they are 1, 2, 3, 2, 1,
            ' which sum to 9 = jw².
            Dim jw As Integer = Math.Min(Math.Min(N - k, k), kk) ' 両端へ近づくにつれ窓を狭める（境界条件）
            If jw <= 1 Then
                Fout(k) = Fmag(k)
                Continue For
            End If

            ' 三角窓ウェイトで陽的総和（明快）
            Dim num As Double = 0.0
            For i = 1 To jw - 1
                num += i * (Fmag(k - jw + i) + Fmag(k + jw - i))
            Next
            num += jw * Fmag(k)                 ' 中央ピークの重みjw
            Fout(k) = num / (jw * jw)           ' sum_{i=-(jw-1)}^{jw-1} w = jw^2
        Next

        Fout(N) = Fmag(N) ' 最後尾は補正しない
        Return Fout
    End Function

    ''' <summary>
    ''' <para>移動平均によるスペクトル振幅の平滑化</para>
    ''' <para>※スペクトルそのものの平滑化時に使用</para>
    ''' </summary>
    ''' <param name="Fin">入力：フーリエスペクトルの複素数表現</param>
    ''' <param name="NN">平滑化を行う範囲の上限数</param>
    ''' <param name="SmoothBand">バンド幅(整数値に変換される)</param>
    ''' <returns>平滑化されたスペクトル</returns>
    ''' <remarks>振幅に対して行う</remarks>
    Public Function Smooth_Double(Fin As Double(), NN As Integer, SmoothBand As Double) As Double()
        If Fin Is Nothing Then Throw New ArgumentNullException(NameOf(Fin))

        ' NN is treated as a count here, while Smooth's kEnd is a last index. The unsmoothed path
        ' returns a new array of N+1 values.
        Dim N As Integer = Math.Min(NN - 1, Fin.Length - 1)

        ' バンド幅が0以下の場合は、平滑化を行わず入力値をそのまま返す
        If SmoothBand <= 0 Then
            Dim Fmag(0 To N) As Double
            Array.Copy(Fin, Fmag, N + 1)
            Return Fmag
        End If

        ' 平滑化幅の上限制約（節点数の半分を超えない）
        Dim kk As Integer = CInt(Math.Floor(N / 2.0))
        If kk > SmoothBand Then kk = CInt(Math.Floor(SmoothBand))

        Dim Fout(0 To N) As Double
        Fout(0) = Fin(0)
        ' スペクトルの振幅を移動平均で平滑化　Fin(I)は数値であることに注意
        For k = 1 To N - 1
            Dim jw As Integer = Math.Min(Math.Min(N - k, k), kk)
            If jw <= 1 Then
                Fout(k) = Fin(k)
                Continue For
            End If

            ' 三角窓ウェイトで陽的総和（明快）
            Dim num As Double = 0.0
            For i = 1 To jw - 1
                num += i * (Fin(k - jw + i) + Fin(k + jw - i))
            Next
            num += jw * Fin(k)                  ' 中央ピークの重みjw
            Fout(k) = num / (jw * jw)           ' sum_{i=-(jw-1)}^{jw-1} w = jw^2
        Next

        Fout(N) = Fin(N) ' 最後尾は補正しない
        Return Fout
    End Function

End Module
