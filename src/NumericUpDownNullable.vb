' Extends NumericUpDown so that it can hold no value. A private flag marks the empty state, the
' shadowing Value property reports it as Nothing, and the edit-text overrides keep the box blank
' while the flag is set. Typing, spinning or assigning a number clears the flag; clearing the text
' or assigning Nothing sets it.
Imports System.ComponentModel

Public Class NumericUpDownNullable
    Inherits NumericUpDown

    ''' <summary>
    ''' True while the control shows no value. MyBase.Value still holds a number underneath, but
    ''' Value reports Nothing.
    ''' </summary>
    Private _isNull As Boolean

    Public Sub New()
        ' Starts empty, so a new control shows a blank box until a value is assigned or typed.
        Me._isNull = True
    End Sub

    <Browsable(True), Category("Appearance")>
    Public Overloads Property Value As Decimal?
        Get
            If Me._isNull Then Return Nothing
            Return MyBase.Value
        End Get
        Set(ByVal newValue As Decimal?)
            If newValue.HasValue Then
                ' 値をミニマムバリューからマキシマムバリューの範囲に収める
                Dim v As Decimal = Math.Max(Minimum, Math.Min(Maximum, newValue.Value))
                ' Proceeds when leaving the empty state or when the clamped value differs. For
                ' example, if the control is empty with base value 0 and 0 is assigned,
                ' raiseByHand is set; it is computed before the flag is cleared.
                If (Me._isNull OrElse MyBase.Value <> v) Then
                    Dim raiseByHand As Boolean = Me._isNull AndAlso MyBase.Value = v
                    Me._isNull = False
                    MyBase.Value = v
                    ' The base value did not move, so ValueChanged is raised here by hand.
                    If raiseByHand Then OnValueChanged(EventArgs.Empty)
                End If
                ' Runs even when nothing changed, rewriting the text from the current value.
                UpdateEditText()
            Else
                ' Clearing raises ValueChanged only on the transition from a value to empty.
                If Not Me._isNull Then
                    Me._isNull = True
                    Me.Text = String.Empty
                    OnValueChanged(EventArgs.Empty)
                End If
            End If
        End Set
    End Property

    Public Overrides Sub UpButton()
        ' From the empty state, either spin button jumps to Minimum instead of stepping from the
        ' hidden base value.
        If Me._isNull Then
            Me.Value = Minimum
        Else
            MyBase.UpButton()
        End If
    End Sub

    Public Overrides Sub DownButton()
        If Me._isNull Then
            Me.Value = Minimum
        Else
            MyBase.DownButton()
        End If
    End Sub

    Protected Overrides Sub ValidateEditText()
        ' Deleting all the text turns the control empty.
        If String.IsNullOrEmpty(Me.Text) Then
            If Not Me._isNull Then
                Me._isNull = True
                OnValueChanged(EventArgs.Empty)
            End If
        Else
            Try
                MyBase.ValidateEditText()
                Me._isNull = False
            Catch ex As Exception
                ' If parsing fails while empty, the text is blanked again; if a value is present,
                ' the base validation runs once more.
                If Me._isNull Then
                    Me.Text = String.Empty
                Else
                    MyBase.ValidateEditText()
                End If
            End Try
        End If
    End Sub

    Protected Overrides Sub UpdateEditText()
        If Me._isNull Then
            Me.Text = String.Empty
        Else
            MyBase.UpdateEditText()
        End If
    End Sub

    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        ' Any text typed into an empty box clears the flag, so the following validation parses it
        ' as a number.
        If Me._isNull AndAlso Not String.IsNullOrEmpty(Me.Text) Then
            Me._isNull = False
        End If
        MyBase.OnTextChanged(e)
    End Sub

    Protected Overrides Sub OnLeave(ByVal e As EventArgs)
        ' Parses the typed text on focus loss, so Value reflects it before the Leave handlers run.
        ParseEditText()
        MyBase.OnLeave(e)
    End Sub
End Class
