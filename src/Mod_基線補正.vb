Imports System
Module Mod_基線補正
    ''=================================================================================================
    ''FNAME :  Function 基線補正
    ''
    ''PURPOSE: 基線補正の実施　多項式近似
    ''
    ''USAGE:   cXa = 基線補正(Xa, dt)
    ''
    ''INPUT:  Xa       時刻歴波形
    ''        dt       データの刻み  
    ''
    ''OUTPUT   cXa       基線補正実施後の時刻歴波形
    ''
    ''USES:    積分_時間領域
    ''
    ''COMMENTS:(1) 時間領域で３次多項式を２回積分し、それを最小二乗法でフィッティングする
    ''        
    ''=================================================================================================
    Public Function 基線補正(Xa As Double(), dt As Double) As Double()

        ' === 配列の長さと最大振幅の取得 ===
        Dim NN As Integer = Xa.Length
        Dim Xamax As Double = ABSMAX(Xa)
        ' A wave at rest needs no correction (its peak would be the divisor below).
        If Xamax = 0 Then Return Xa

        ' === 時刻歴波形２回積分 ===
        Dim Ya As Double(,) = 積分_時間領域(Xa, dt)

        ' === 基線補正に用いる量の作成 ===
        Dim tNN As Double = (NN - 1) * dt               '時刻歴配列の長さ（時間換算）
        Dim WeightW(0 To NN - 1) As Double              '重み関数の計算

        ' === 重み関数の計算------------------------------------
        Dim t As Double = 0
        For i = 0 To NN - 1
            Dim y As Double = Ya(i, 0)
            ' The weight t²(3T − 2t) is 0 at t = 0 and T³ at t = T; e.g. T = 10 s and t = 5 s give
            ' 25 × 20 = 500.
            WeightW(i) = y * (3.0 * tNN - 2.0 * t) * t * t
            t += dt
        Next

        ' === C2変数の計算
        Dim Ct2 As Double = (WeightW(0) + WeightW(NN - 1)) * 0.5
        ' Trapezoid rule, with end samples counted half; NN = 3 gives (W0 + W2)/2 + W1, then times
        ' dt.
        For i = 1 To NN - 2
            Ct2 = Ct2 + WeightW(i)
        Next
        Ct2 = Ct2 * dt

        ' === 多項式近似式 の構成　※p.125 (2.6)式参照
        Dim C1t2 As Double = Ya(NN - 1, 1)
        Dim a1 As Double = tNN * tNN
        Dim a3 As Double = a1 * a1 * tNN
        Dim Cc3 As Double = 28.0 / 13.0 / a1 * (2.0 * C1t2 - 15.0 / a3 * Ct2)
        ' With this Cc2 the corrected velocity ends at zero: V_end − Cc2·T − Cc3·T²/2 = 0.
        Dim Cc2 As Double = C1t2 / tNN - Cc3 * 0.5 * tNN

        ' === 補正波の作成
        Dim Za(0 To NN - 1) As Double
        t = 0
        For i = 0 To NN - 1
            Za(i) = Xa(i) - Cc2 - Cc3 * t
            t += dt
        Next

        ' === 振幅の割合を求める
        Dim cXa(0 To NN - 1) As Double
        ' Rescaling makes the output peak equal the input peak, e.g. Xamax 2.0 and max|Za| 2.5
        ' give rate 0.8.
        Dim rate As Double = Xamax / ABSMAX(Za)

        ' === 最後に補正波と元の波の振幅を合わせる
        For i = 0 To NN - 1
            cXa(i) = Za(i) * rate
        Next

        ' === 関数の解
        Return cXa
    End Function

    ''=================================================================================================
    ''FNAME :  Function 積分_時間領域
    ''
    ''PURPOSE: 時間領域での時刻歴波形の積分
    ''
    ''USAGE:   Ya = 積分_時間領域(Xa, dt)
    ''
    ''INPUT:    Xa        時刻歴波形 
    ''          dt        データの刻み
    ''
    ''OUTPUT:   Ya        積分結果　Ya(i, 0)：２回積分、Ya(i, 1)：１回積分
    ''=================================================================================================
    Public Function 積分_時間領域(Xa As Double(), dt As Double) As Double(,)
        Dim NN As Integer = Xa.Length
        Dim Ya(0 To NN - 1, 0 To 1) As Double

        ' Velocity and displacement start at zero; an empty Xa throws here.
        Ya(0, 0) = 0.0
        Ya(0, 1) = 0.0

        Dim c As Double = dt * 0.5
        Dim c1 As Double = dt * dt / 3.0
        Dim c2 As Double = dt * dt / 6.0

        For i = 1 To NN - 1
            ' Velocity uses the trapezoid rule, and displacement assumes linear acceleration
            ' within a step. Constant a = 1 with dt = 1 gives v = 1 and d = 1/3 + 1/6 = 0.5 =
            ' a·t²/2.
            Ya(i, 1) = Ya(i - 1, 1) + (Xa(i - 1) + Xa(i)) * c
            Ya(i, 0) = Ya(i - 1, 0) + Ya(i - 1, 1) * dt + Xa(i - 1) * c1 + Xa(i) * c2
        Next
        Return Ya
    End Function

    ''=================================================================================================
    ''FNAME : function  ABSMAX
    ''
    ''PURPOSE: 最大値の算定
    ''
    ''USAGE:   ABSMAX(X)
    ''
    ''INPUT:   X        対象データ配列
    ''    
    ''OUTPUT:  AMAX     対象データの絶対値の最大値
    ''
    ''COMMENTS: "Visual BasicによるFFT入門講座"  P275
    ''=================================================================================================
    Private Function ABSMAX(X() As Double) As Double

        If X Is Nothing OrElse X.Length = 0 Then Return 0.0

        Dim ma As Double = Math.Abs(X(0))
        For I = 1 To X.Length - 1
            Dim mx As Double = Math.Abs(X(I))
            If mx > ma Then ma = mx
        Next

        Return ma
    End Function
End Module
