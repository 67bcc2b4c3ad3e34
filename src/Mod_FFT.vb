''' <summary>
''' Radix-2 discrete Fourier transforms over Numerics.Complex arrays whose length must be a power of
''' two. FFTc does the unscaled work with sign IND in the exponent. FFT_XtoC runs it with −1 and
''' divides by NN, so the forward side carries all the scaling. FFT_CtoX first fills the upper half
''' with conjugates of the lower half, then runs it with +1 and no scaling. As a result,
''' FFT_CtoX(FFT_XtoC(x)) returns x for real x.
''' </summary>
Module Mod_FFT
    ''' <summary>
    ''' XtoC変換
    ''' </summary>
    ''' <param name="cX"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' NN=cX.length
    ''' </remarks>
    Public Function FFT_XtoC(cX() As Numerics.Complex) As Numerics.Complex()
        Dim cC() As Numerics.Complex
        cC = FFTc(cX, -1)
        Dim NN As Integer = cX.Length
        ' With this 1/NN factor, bin 0 holds the mean of the input and the inverse needs no
        ' scaling.
        Dim a As Double = 1.0 / NN
        For k As Integer = 0 To NN - 1
            cC(k) *= a
        Next
        Return cC
    End Function

    ''' <summary>
    ''' CtoX変換
    ''' </summary>
    ''' <param name="cX"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' cX(k)とcX(NN-K)がcXの複素共役で与えられている場合のFFT逆変換
    ''' NN=cX.length
    ''' </remarks>
    Public Function FFT_CtoX(cX() As Numerics.Complex) As Numerics.Complex()
        Dim NN As Integer = cX.Length
        ' NC is the Nyquist index, for example 4 when NN = 8. In that case bins 5..7 are
        ' overwritten with the conjugates of bins 3..1, whatever values they held on input.
        Dim NC As Integer = CInt(NN / 2)
        Dim cXX(NN - 1) As Numerics.Complex
        Array.Copy(cX, cXX, NN)
        For k As Integer = 1 To NC - 1
            cXX(NN - k) = Numerics.Complex.Conjugate(cXX(k))
        Next
        ' A real Nyquist bin, together with the mirrored bins, makes the inverse result purely
        ' real up to rounding.
        If NC < NN Then cXX(NC) = New Numerics.Complex(cXX(NC).Real, 0.0)

        Dim cY() As Numerics.Complex = FFTc(cXX, 1)

        Return cY
    End Function

    ''' <summary>
    ''' フーリエ変換（内部関数）
    ''' </summary>
    ''' <param name="cX"></param>
    ''' <param name="IND"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' IND=-1：XtoC変換
    ''' IND= 1：CtoX変換
    ''' </remarks>
    Public Function FFTc(cX() As Numerics.Complex, IND As Integer) As Numerics.Complex()
        Dim NN As Integer = cX.Length
        Dim cY(NN - 1) As Numerics.Complex
        Array.Copy(cX, cY, NN)
        'ビット反転
        Dim k As Integer = 0
        ' The loop keeps k equal to the bit-reversed value of i and swaps each pair once, when i <
        ' k. For NN = 8, index 1 (001) swaps with 4 (100) and 3 (011) swaps with 6 (110).
        For i As Integer = 0 To NN - 2
            Dim j As Integer
            If i < k Then
                Dim temp As Numerics.Complex = cY(k)
                cY(k) = cY(i)
                cY(i) = temp
            End If
            j = NN \ 2
            While k >= j
                k -= j
                j = j \ 2
            End While
            k += j
        Next
        'FFT
        Dim j1 As Integer
        j1 = 1
        Dim n1 As Integer
        ' Each pass merges blocks of j1 into blocks of n1 = 2·j1, giving log2(NN) passes. If NN is
        ' not a power of two, pm2 can run past the end of cY.
        While j1 < NN
            n1 = 2 * j1
            ' The twiddle angles are IND·π·i/j1, computed once per pass, so IND = −1 gives the
            ' forward kernel and +1 gives the inverse.
            Dim ω As Double = IND * System.Math.PI / j1
            Dim cosω(j1 - 1) As Double
            Dim sinω(j1 - 1) As Double
            For i As Integer = 0 To j1 - 1
                Dim θ As Double = ω * i
                cosω(i) = System.Math.Cos(θ)
                sinω(i) = System.Math.Sin(θ)
            Next
            For i As Integer = 0 To j1 - 1
                Dim cos As Double = cosω(i)
                Dim sin As Double = sinω(i)
                For m As Integer = i To NN - 1 Step n1
                    Dim pm2 As Integer = m + j1
                    Dim p_re As Double = cY(pm2).Real
                    Dim p_im As Double = cY(pm2).Imaginary
                    Dim q_re As Double = p_re * cos - p_im * sin
                    Dim q_im As Double = p_re * sin + p_im * cos

                    ' Both outputs use the old cY(m), so this line must stay before cY(m) is
                    ' overwritten.
                    cY(pm2) = New Numerics.Complex(cY(m).Real - q_re, cY(m).Imaginary - q_im)
                    cY(m) = New Numerics.Complex(cY(m).Real + q_re, cY(m).Imaginary + q_im)
                Next
            Next
            j1 = n1
        End While

        Return cY
    End Function

End Module
