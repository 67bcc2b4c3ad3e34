Imports System.Reflection
Imports System.Threading

' Shared test setup: TOP画面 with the program's own defaults (初期データ設定), then what the user enters
' in 地盤入力 and 入力波選択: layer 1 (10 m, Vs 200, h 2 %) over an elastic base where a cosine at an
' exact FFT bin is input (E+F; whole cycles from rest, so the baseline correction hardly touches it),
' and the layers picked in the output windows' grids.
' It is the default instance My.Forms.TOP画面 (one per thread), because the output windows and
' Mod_初期化 read that instance.
Public NotInheritable Class TestModel

    Public Const Steps As Integer = 2048, Dt As Double = 0.01, SineBin As Integer = 41
    Public Const H As Double = 10, Vs As Double = 200, Damping As Double = 0.02
    Public Shared ReadOnly SineHz As Double = SineBin / (Steps * Dt)
    Public Shared ReadOnly Gmax As Double = 18 / 9.80665 * Vs * Vs
    ' The last texts of a progress window seen while pumping: count | error | status | button.
    Public Shared LastProgress As String = ""
    Private Const BF As BindingFlags = BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic

    ''' <summary>Shown TOP画面 holding the model. layer1 is the 地盤入力 model name of layer 1: "弾性" or
    ''' "非線形(土研式モデル,洪積粘土)" (a table ending at γ = 1e-4).</summary>
    Public Shared Function Loaded(Optional layer1 As String = "弾性", Optional amplitude As Double = 1.0) As TOP画面
        If Not TypeOf SynchronizationContext.Current Is WindowsFormsSynchronizationContext Then
            SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        End If
        Dim top = Global.EVRATIX.My.MyProject.Forms.TOP画面
        If Not top.Visible Then top.Show() : Pump(Function() True)
        top.DS1.Clear() : Invoke(top, "初期データ設定")   ' as 新規作成 does
        With top.DS1
            Dim v = .DTVarious(0)
            v("層数") = 2 : v("地震波入力層") = 2 : v("入力波登録名") = "sine" : v("波の種類") = "複合波（E+F）"
            v("dT") = Dt : v("入力波STEP数") = Steps : v("最大加速度") = amplitude
            For i = 0 To Steps - 1
                .DT使用入力波.Rows.Add(i * Dt, amplitude * Math.Cos(2 * Math.PI * SineHz * i * Dt))
            Next
            Dim clay = layer1 <> "弾性"
            Layer(top.DS1, 0, layer1, If(clay, 15, 0), H, Vs, If(clay, {0.000001, 0.00001, 0.00003, 0.0001}, {0.000001}))
            Layer(top.DS1, 1, "弾性", 0, 0, 500, {0.000001})
            .DTGrand(1)("地震波入力層") = True
            .DTデータ済(0)("入力波") = True : .DTデータ済(0)("地盤条件") = True
            ' Picked in the windows' grids: Uavd E+F of layers 1 and 2, γτ of layer 1, damping 5 %.
            For Each t As DataTable In { .DT時刻歴_ケース, .DTスペクトル_ケース}
                t.Rows.Add(0, DBNull.Value, 2) : t.Rows.Add(1)
            Next
            .DT応答スペクトル_ケース.Rows.Add(0) : .DT応答スペクトル_減衰ケース.Rows.Add("5")
        End With
        Return top
    End Function

    Private Shared Sub Layer(ds As DS1, i As Integer, model As String, id As Integer, thick As Double, vsi As Double, γ() As Double)
        Dim g = ds.DTGrand(i)
        g("層厚") = thick : g("深度") = H * i + thick : g("単重") = 18.0 : g("Vs") = vsi : g("Gmax") = 18 / 9.80665 * vsi * vsi
        g("モデル") = model : g("モデルID") = id : g("hmin") = Damping * 100 : g("σv") = 18 * (H * i + thick / 2)
        g("hxω") = 0.0 : g("h_ω") = 0.0 : g("土質") = "砂" : g("表指定リニア数") = γ.Length
        For k = 0 To γ.Length - 1
            Dim ratio = If(id = 0, 1.0, 1 / (1 + γ(k) / 0.0005))
            ds.DT表指定γ(i)(k) = γ(k) : ds.DT表指定G_Gmax(i)(k) = ratio : ds.DT表指定h(i)(k) = Damping * 100 + 20 * (1 - ratio)
        Next
        ds.DTMat弾性(i)("h") = Damping * 100
        ds.DTMat土研洪積粘土(i)("hmin") = Damping * 100
    End Sub

    ''' <summary>Loaded, then 一次元地盤応答解析 as the button's click runs it (DTデータ済 tells whether it
    ''' stored results).</summary>
    Public Shared Function Analysed(Optional layer1 As String = "弾性", Optional amplitude As Double = 1.0, Optional iterations As Integer = 20) As TOP画面
        Dim top = Loaded(layer1, amplitude)
        top.DS1.DT詳細設定_基本設定(0)("収束最大回数") = iterations
        Invoke(top, "一次元地盤応答解析_Click", top, EventArgs.Empty)
        Pump(Function() top.Enabled)
        Return top
    End Function

    ''' <summary>Shows an output window without ShowDialog (which TOP画面's buttons use) and waits
    ''' until its Shown handler has run its analysis.</summary>
    Public Shared Function Opened(Of T As {New, Form})() As T
        Dim f As New T()
        f.Show()
        Pump(Function() Not CBool(Field(f, "isResizing")))
        Return f
    End Function

    Public Shared Function Invoke(target As Object, name As String, ParamArray args() As Object) As Object
        Dim m = target.GetType().GetMethods(BF).First(Function(x) x.Name = name AndAlso x.GetParameters().Length = args.Length)
        Try
            Return m.Invoke(target, args)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    Public Shared Function Field(target As Object, name As String) As Object
        Return target.GetType().GetField(name, BF).GetValue(target)
    End Function

    ''' <summary>Runs the message loop until done() holds (fails after 120 s), noting the progress
    ''' window's texts. A message box that opens meanwhile is closed and fails the test.</summary>
    Public Shared Sub Pump(done As Func(Of Boolean))
        Dim boxText As String = Nothing
        Using guard As New System.Windows.Forms.Timer() With {.Interval = 200}
            AddHandler guard.Tick, Sub()
                                       For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = "MessageBoxForm").ToArray()
                                           boxText = f.Text & ": " & CStr(f.GetType().GetField("msgbox_text", BF)?.GetValue(f)) : f.Close()
                                       Next
                                   End Sub
            guard.Start()
            Dim limit = DateTime.Now.AddSeconds(120)
            Do
                Application.DoEvents()
                For Each p In Application.OpenForms.OfType(Of ProgressForm)().ToArray()
                    LastProgress = String.Join(" | ", p.lblCount.Text, p.lblError.Text, p.lblStatus.Text, p.btnCancel.Text)
                Next
                If boxText IsNot Nothing Then Throw New InvalidOperationException("message box: " & boxText)
                If DateTime.Now > limit Then Throw New TimeoutException()
                Thread.Sleep(5)
            Loop Until done()
        End Using
    End Sub

End Class
