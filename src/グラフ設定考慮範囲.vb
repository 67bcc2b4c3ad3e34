''' <summary>
''' A dialog for choosing the X and Y axis ranges within fixed outer bounds. The caller sets the
''' eight public fields before showing it. Load sets up the four numeric up-down controls, clamps
''' each starting value into its bounds and writes the clamped value back. Each ValueChanged handler
''' rejects a value that would put a minimum at or above its maximum by restoring the last accepted
''' value. The update button copies all four control values into the fields and closes with OK.
''' </summary>
Public Class グラフ設定考慮範囲

    ''' <summary>
    ''' While True, the ValueChanged handlers do nothing, so values set by code during setup or a
    ''' revert are not checked against the partner control.
    ''' </summary>
    Dim isUpdating As Boolean = False

    Public Ymin As Double
    Public Ymax As Double
    Public Xmin As Double
    Public Xmax As Double
    ''' <summary>
    ''' Outer bounds used as each control's Minimum and Maximum; they must be set before Load runs.
    ''' </summary>
    Public Yminimum As Double
    Public Ymaximum As Double
    Public Xminimum As Double
    Public Xmaximum As Double

    Private Sub グラフ設定_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        isUpdating = True
        NUD_Ymin.DecimalPlaces = 3
        NUD_Ymin.Increment = 1
        NUD_Ymin.Minimum = Yminimum
        NUD_Ymin.Maximum = Ymaximum
        ' Clamps the starting value into the bounds, e.g. bounds 0 to 100 and Ymin -5 give Max(0,
        ' -5) = 0, then Min(0, 100) = 0.
        NUD_Ymin.Value = Math.Min(Math.Max(NUD_Ymin.Minimum, Ymin), NUD_Ymin.Maximum)
        Ymin = NUD_Ymin.Value

        NUD_Ymax.DecimalPlaces = 3
        NUD_Ymax.Increment = 1
        NUD_Ymax.Minimum = Yminimum
        NUD_Ymax.Maximum = Ymaximum
        NUD_Ymax.Value = Math.Min(Math.Max(NUD_Ymax.Minimum, Ymax), NUD_Ymax.Maximum)
        Ymax = NUD_Ymax.Value

        NUD_Xmin.DecimalPlaces = 3
        NUD_Xmin.Increment = 1
        NUD_Xmin.Minimum = Xminimum
        NUD_Xmin.Maximum = Xmaximum
        NUD_Xmin.Value = Math.Min(Math.Max(NUD_Xmin.Minimum, Xmin), NUD_Xmin.Maximum)
        Xmin = NUD_Xmin.Value

        NUD_Xmax.DecimalPlaces = 3
        NUD_Xmax.Increment = 1
        NUD_Xmax.Minimum = Xminimum
        NUD_Xmax.Maximum = Xmaximum
        NUD_Xmax.Value = Math.Min(Math.Max(NUD_Xmax.Minimum, Xmax), NUD_Xmax.Maximum)
        Xmax = NUD_Xmax.Value
        isUpdating = False
    End Sub

    Private Sub 更新ボタン_Click(sender As Object, e As EventArgs) Handles 更新ボタン.Click
        Ymin = NUD_Ymin.Value
        Ymax = NUD_Ymax.Value
        Xmin = NUD_Xmin.Value
        Xmax = NUD_Xmax.Value
        ' The OK result tells the caller that the four range fields hold the newly chosen values.
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub NUD_Ymin_ValueChanged(sender As Object, e As EventArgs) Handles NUD_Ymin.ValueChanged
        If Not isUpdating Then
            If NUD_Ymin.Value >= NUD_Ymax.Value Then
                isUpdating = True
                ' Restores the last accepted minimum, e.g. with Ymax at 10 an entry of 12 falls
                ' back to the previous Ymin.
                NUD_Ymin.Value = Ymin
                isUpdating = False
            Else
                Ymin = NUD_Ymin.Value
            End If
        End If
    End Sub

    Private Sub NUD_Ymax_ValueChanged(sender As Object, e As EventArgs) Handles NUD_Ymax.ValueChanged
        If Not isUpdating Then
            If NUD_Ymax.Value <= NUD_Ymin.Value Then
                isUpdating = True
                ' Restores the last accepted maximum when the entry is not above the current
                ' minimum.
                NUD_Ymax.Value = Ymax
                isUpdating = False
            Else
                Ymax = NUD_Ymax.Value
            End If
        End If
    End Sub

    Private Sub NUD_Xmin_ValueChanged(sender As Object, e As EventArgs) Handles NUD_Xmin.ValueChanged
        If Not isUpdating Then
            If NUD_Xmin.Value >= NUD_Xmax.Value Then
                isUpdating = True
                NUD_Xmin.Value = Xmin
                isUpdating = False
            Else
                Xmin = NUD_Xmin.Value
            End If
        End If
    End Sub

    Private Sub NUD_Xmax_ValueChanged(sender As Object, e As EventArgs) Handles NUD_Xmax.ValueChanged
        If Not isUpdating Then
            If NUD_Xmax.Value <= NUD_Xmin.Value Then
                isUpdating = True
                NUD_Xmax.Value = Xmax
                isUpdating = False
            Else
                Xmax = NUD_Xmax.Value
            End If
        End If
    End Sub

End Class
