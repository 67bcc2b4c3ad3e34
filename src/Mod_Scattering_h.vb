''' <summary>
''' Returns a scattering damping constant as a function of |ω|, chosen by ScatType. Type 0 and
''' unknown types give 0. Types 1 and 2 give a clamped power law Parameter(0)*|ω|^Parameter(1).
''' Types 3 and 4 add a constant and a linear segment below the breakpoints held in Parameter(2) and
''' Parameter(3).
''' </summary>
Module Mod_Scattering_h
    Public Function Scattering_h_Calc(ByVal ScatType As Long, ByVal MAT_ScatParameter() As Double, ByVal ω As Double) As Double
        Dim absω As Double = Math.Abs(ω)
        Select Case ScatType
            Case 0 : Scattering_h_Calc = 0
            ' The value is clamped to Parameter(7)..Parameter(8); Min is applied last, so if
            ' Parameter(8) < Parameter(7) the result is Parameter(8).
            Case 1 : Scattering_h_Calc = Math.Min(Math.Max(MAT_ScatParameter(0) * Math.Pow(absω, MAT_ScatParameter(1)), MAT_ScatParameter(7)), MAT_ScatParameter(8))
            ' Same power law, capped at Parameter(6) instead.
            Case 2 : Scattering_h_Calc = Math.Min(Math.Max(MAT_ScatParameter(0) * Math.Pow(absω, MAT_ScatParameter(1)), MAT_ScatParameter(7)), MAT_ScatParameter(6))
            ' Constant Parameter(5) up to ω_a, linear to Parameter(8) at ω_b, power law above.
            Case 3 '折れ点で折れる非線形不飽和散乱減衰定数h
                Dim ω_a As Double = MAT_ScatParameter(2)
                Dim ω_b As Double = MAT_ScatParameter(3)
                ' Above ω_b there is a floor of Parameter(7) but no upper cap.
                If absω > ω_b Then
                    Scattering_h_Calc = Math.Max(MAT_ScatParameter(0) * Math.Pow(absω, MAT_ScatParameter(1)), MAT_ScatParameter(7))
                ElseIf absω <= ω_a Then
                    Scattering_h_Calc = MAT_ScatParameter(5)
                Else
                    Dim denom As Double = ω_b - ω_a
                    ' Breakpoints closer together than 1e-12 fall back to the constant
                    ' Parameter(5).
                    If denom <= 1.0E-12 Then
                        Scattering_h_Calc = MAT_ScatParameter(5)
                    Else
                        Scattering_h_Calc = (MAT_ScatParameter(8) - MAT_ScatParameter(5)) / denom * (absω - ω_a) + MAT_ScatParameter(5)
                    End If
                End If
            ' Like type 3, except that the linear segment ends at Parameter(6) and the power law
            ' above ω_b is capped at Parameter(6). For example, ω_a = 1, ω_b = 3, Parameter(5) =
            ' 0.02, Parameter(6) = 0.05 and |ω| = 2 give 0.035.
            Case 4 '折れ点で折れる非線形飽和散乱減衰定数h
                Dim ω_a As Double = MAT_ScatParameter(2)
                Dim ω_b As Double = MAT_ScatParameter(3)
                If absω > ω_b Then
                    Scattering_h_Calc = Math.Min(Math.Max(MAT_ScatParameter(0) * Math.Pow(absω, MAT_ScatParameter(1)), MAT_ScatParameter(7)), MAT_ScatParameter(6))
                ElseIf absω <= ω_a Then
                    Scattering_h_Calc = MAT_ScatParameter(5)
                Else
                    Dim denom As Double = ω_b - ω_a
                    If denom <= 1.0E-12 Then
                        Scattering_h_Calc = MAT_ScatParameter(5)
                    Else
                        Scattering_h_Calc = (MAT_ScatParameter(6) - MAT_ScatParameter(5)) / denom * (absω - ω_a) + MAT_ScatParameter(5)
                    End If
                End If
            Case Else : Scattering_h_Calc = 0
        End Select
    End Function
End Module
