''' <summary>
''' Turns a spectrum cCd into a real time series of the requested response quantity. The Select Case
''' forms each bin either as a copy of cCd, or as cCd times iω(k), −ω(k)² or G, after first
''' subtracting cfUd0 in the two relative cases. The Nyquist bin is then cleared, and the array goes
''' through Mod_WaveConvert.後半反転共役 and Mod_WaveConvert.CtoX, keeping only real parts. Callers must
''' pass cfUd0 for the relative cases, ω for the velocity and acceleration cases, and G for the
''' stress cases.
''' </summary>
Module Mod_ConvertUx_FtoT
    Public Function Convert_cCxtoXx(ByVal OutputType As String, cCd() As Numerics.Complex, kStart As Integer, kEnd As Integer, NN As Integer, Optional cfUd0() As Numerics.Complex = Nothing, Optional ω() As Double = Nothing, Optional G() As Double = Nothing) As Double()

        Dim ii As New Numerics.Complex(0.0, 1.0)
        Dim cCu(NN - 1) As Numerics.Complex

        ' kS never drops below 1, so the loops skip bin 0. Every case except acceleration then
        ' sets that zero-frequency term to zero explicitly.
        Dim kS As Integer = Math.Max(1, kStart)
        Dim kE As Integer = kEnd

        ' An OutputType that is not listed leaves cCu all zero. The loop cases leave bins outside
        ' kS..kE at zero, while the copying cases keep every bin of cCd, whose length must not
        ' exceed NN.
        Select Case OutputType
            Case "絶対変位"
                '出力cCU---------------------------------------------
                cCd.CopyTo(cCu, 0)
                cCu(0) = Numerics.Complex.Zero
                '----------------------------------------------------

            Case "相対変位"
                '出力cCu---------------------------------------------
                For k As Integer = kS To kE
                    cCu(k) = cCd(k) - cfUd0(k)
                Next
                cCu(0) = Numerics.Complex.Zero
                '----------------------------------------------------

            Case "絶対速度"
                For k As Integer = kS To kE
                    cCu(k) = cCd(k) * ii * ω(k)
                Next
                cCu(0) = Numerics.Complex.Zero

            Case "相対速度"
                For k As Integer = kS To kE
                    cCu(k) = (cCd(k) - cfUd0(k)) * ii * ω(k)
                Next
                cCu(0) = Numerics.Complex.Zero

            Case "加速度"
                For k As Integer = kS To kE
                    Dim ω2 As Double = ω(k)
                    ' This is the same as multiplying by (iω)². For example, ω = 2 scales the bin
                    ' by −4.
                    cCu(k) = cCd(k) * (-ω2 * ω2)
                Next
                cCu(0) = cCd(0)

            Case "ひずみ", "同じ"
                cCd.CopyTo(cCu, 0)
                cCu(0) = Numerics.Complex.Zero

            Case "応力_G一定"
                Dim G0 As Double = G(0)
                For k As Integer = kS To kE
                    cCu(k) = cCd(k) * G0
                Next
                cCu(0) = Numerics.Complex.Zero

            Case "応力_G不定"
                For k As Integer = kS To kE
                    cCu(k) = cCd(k) * G(k)
                Next
                cCu(0) = Numerics.Complex.Zero

        End Select

        Dim kNYQ As Integer = NN \ 2
        If kNYQ <= cCu.Length - 1 Then cCu(kNYQ) = Numerics.Complex.Zero
        cCu = Mod_WaveConvert.後半反転共役(cCu, NN, kS, kE)
        Dim cXu() As Numerics.Complex = Mod_WaveConvert.CtoX(cCu)
        Return cXu.Select(Function(c) c.Real).ToArray

    End Function

End Module
