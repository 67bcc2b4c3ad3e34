' Handles the main form's lifecycle, the licence state, and an interactive soil cross-section
' drawn in PictureBox1. On load it settles default folders, builds per-user data paths under
' LocalApplicationData, reads the licence and loads the initial data. Once the form is shown it
' auto-ranges the result charts and ties the range slider to the input-wave chart. The
' cross-section is painted into a reused bitmap, canvas. The painting uses shared pan (ShiftX,
' ShiftY), scale (RateXY) and origin (Xini) fields. PictureBox1_Init must set these fields before
' the mouse and resize handlers adjust them and redraw.
Imports System.IO
Imports System.Text
Imports System.Text.Encoding

Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text

Partial Public Class TOP画面
    Inherits System.Windows.Forms.Form

    Private WithEvents 解析結果加速度グラフToolStripMenuItem As ToolStripMenuItem


    ''' <summary>
    ''' File handles are released inside a Try that swallows errors, so a failing stream cannot stop
    ''' the drawing resources and data sets below from being freed. Each field is then set to
    ''' Nothing, so a later pass finds nothing left to dispose.
    ''' </summary>
    Private Sub Me_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        Try
            FileWrite?.Dispose()
            FileWrite = Nothing
            FileRead?.Dispose()
            FileRead = Nothing

            FileStream1?.Dispose()
            FileStream1 = Nothing
        Catch
        End Try
        Graphic?.Dispose()
        Graphic = Nothing
        canvas?.Dispose()
        canvas = Nothing
        Fnt?.Dispose()
        Fnt = Nothing
        Align_RC?.Dispose()
        Align_RC = Nothing
        Align_LC?.Dispose()
        Align_LC = Nothing

        DS1?.Dispose()
        DS1 = Nothing

        DS0?.Dispose()
        DS0 = Nothing

    End Sub
    Private Sub TOP画面_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.AllowDrop = True
        'デフォルトフォルダ設定
        Dim homeFolder = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal)
        '予備（まれに取得できない場合）
        If String.IsNullOrEmpty(homeFolder) Then
            homeFolder = System.AppDomain.CurrentDomain.BaseDirectory
        End If
        ' When the saved folder is empty or no longer exists, both LastFolder and ImportWaveFolder
        ' fall back to the documents folder, or to the application folder if that is unavailable.
        If String.IsNullOrEmpty(My.Settings.LastFolder) OrElse Not IO.Directory.Exists(My.Settings.LastFolder) Then
            My.Settings.LastFolder = homeFolder
            My.Settings.ImportWaveFolder = homeFolder
            My.Settings.Save()
        End If

        '---------------------------------------------------
        ' CompanyName / ProductName を使ってパス生成
        '---------------------------------------------------
        Dim localAppData As String =
            Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)

        Dim companyName As String = My.Application.Info.CompanyName
        Dim productName As String = My.Application.Info.ProductName

        If String.IsNullOrWhiteSpace(companyName) Then companyName = "Example Engineering"
        If String.IsNullOrWhiteSpace(productName) Then productName = My.Application.Info.Title

        ' Characters that are invalid in file names are replaced with underscores, so both names
        ' can serve as folder names; for example "A:B" becomes "A_B".
        For Each c In System.IO.Path.GetInvalidFileNameChars()
            companyName = companyName.Replace(c, "_"c)
            productName = productName.Replace(c, "_"c)
        Next

        ' All three paths share one per-user product folder, and config.ini sits directly in it.
        WavePath = Path.Combine(localAppData, companyName, productName, "WaveData")
        ConfPath = Path.Combine(localAppData, companyName, productName, "config.ini")
        SmplPath = Path.Combine(localAppData, companyName, productName, "Sample")

        '--- ディレクトリ準備 -------------------------------
        Try
            ' The parent of WavePath is that shared product folder; CreateDirectory also creates
            ' any missing ancestors.
            Dim parent = Path.GetDirectoryName(WavePath)
            If Not Directory.Exists(parent) Then Directory.CreateDirectory(parent)

            If Not Directory.Exists(WavePath) Then Directory.CreateDirectory(WavePath)
            If Not Directory.Exists(SmplPath) Then Directory.CreateDirectory(SmplPath)

        Catch ex As Exception
        End Try

        ライセンス状態取得(ConfPath, ライセンス状態, ライセンス登録名)

        ' Any reader or stream still open is released before the initial data load runs.
        FileRead?.Dispose() : FileRead = Nothing
        If FileStream1 IsNot Nothing Then
            FileStream1.Close() : FileStream1.Dispose() : FileStream1 = Nothing
        End If

        '--- データ処理 -------------------------------------
        初期データ設定()
        初期設定()
        データファイルロード_データファイルから起動()

    End Sub
    ''' <summary>
    ''' Runs after the form is visible. The Finally clears IsInitializing even if chart setup
    ''' throws, and the splash screen closes afterwards either way.
    ''' </summary>
    Private Sub TOP画面_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        Try
            Dim Chars = New DataVisualization.Charting.Chart() {Me.Chart入力波, Me.Chart応答加速度, Me.Chart応答速度, Me.Chart応答変位, Me.Chart応答せん断ひずみ, Me.Chart応答せん断応力}

            For Each chart In Chars
                If chart IsNot Nothing Then
                    Y軸範囲自動(chart)
                    X軸範囲自動(chart)
                End If
            Next

            ボタンONOFF_考慮範囲()

            ' The slider's limits come from the input-wave chart's X axis after auto-ranging. The
            ' starting slider values are kept as the "old" times for later comparison.
            If Me.RangeSlider1 IsNot Nothing Then
                If Me.Chart入力波 IsNot Nothing AndAlso Me.Chart入力波.ChartAreas.Count > 0 Then
                    Dim min As Double = Me.Chart入力波.ChartAreas(0).AxisX.Minimum
                    Dim max As Double = Me.Chart入力波.ChartAreas(0).AxisX.Maximum

                    解析考慮範囲_MaxMin設定(min, max)

                    ' RangeSlider のスライダー位置を設定
                    UpdateRangeSliderPosition()

                    開始Time_old = Me.RangeSlider1.StartValue
                    終了Time_old = Me.RangeSlider1.EndValue
                End If

            End If

            連動_解析考慮範囲NUDxRangeSlider = True
            ' AcceptChanges marks every current row as unchanged, so values loaded during startup
            ' are not treated as pending edits.
            Me.DS1?.AcceptChanges()
        Finally
            IsInitializing = False
        End Try

        My.Application.SplashScreen表示終了()

    End Sub
    ''' <summary>
    ''' Only the first line of the file is read. It is Base64-decoded as UTF-8 text and split on
    ''' tabs; the licence is valid when there are at least two fields and the first, trimmed, equals
    ''' SerialKey. The result is copied into My.Settings and decides whether the registration menu
    ''' item is shown.
    ''' </summary>
    Public Sub ライセンス状態取得(FilePath As String, ByRef LicenseStatus As Boolean, ByRef LicenseName As String)

        ' The outputs are reset first, so any exit that does not set them leaves the state
        ' unlicensed.
        LicenseStatus = False
        LicenseName = ""

        ' A missing file saves the status as false but leaves the saved licence name untouched.
        If Not IO.File.Exists(FilePath) Then
            My.Settings.License状態 = False
            My.Settings.Save()
            ライセンス登録ToolStripMenuItem.Visible = True
            Exit Sub
        End If

        Try
            ' FileShare.ReadWrite lets the file open even while another handle has it open for
            ' writing.
            Using fs As New FileStream(FilePath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                Using reader As New StreamReader(fs, Encoding.UTF8)
                    If reader.EndOfStream Then
                        ' These FormatExceptions land in the Catch below, which applies the same
                        ' unlicensed state as a key mismatch, as does invalid Base64.
                        Throw New FormatException("ファイルが空です。")
                    End If
                    Dim base64 As String = reader.ReadLine().Trim()
                    If String.IsNullOrEmpty(base64) Then
                        Throw New FormatException("有効なデータが含まれていません。")
                    End If
                    Dim bytes() As Byte = System.Convert.FromBase64String(base64)
                    Dim decoded As String = Encoding.UTF8.GetString(bytes)
                    ' For example, decoded text "KEY<tab>Name<tab>x" gives three parts, and "Name"
                    ' becomes the licence name if "KEY" matches.
                    Dim parts() As String = decoded.Split(ControlChars.Tab)
                    ' 期待フォーマット: [SerialKey, 登録名, ...]
                    If parts.Length >= 2 Then

                        If parts(0).Trim() = SerialKey Then

                            Dim License_Name As String = parts(1).Trim()
                            LicenseStatus = True
                            LicenseName = License_Name

                            My.Settings.License状態 = True
                            My.Settings.License名前 = License_Name
                            My.Settings.Save()
                            ライセンス登録ToolStripMenuItem.Visible = False
                            Exit Sub
                        End If

                    End If
                    LicenseStatus = False
                    LicenseName = ""

                    My.Settings.License状態 = False
                    My.Settings.License名前 = ""
                    My.Settings.Save()
                    ライセンス登録ToolStripMenuItem.Visible = True
                    Exit Sub
                End Using
            End Using
        Catch ex As Exception
            LicenseStatus = False
            LicenseName = ""
            My.Settings.License状態 = False
            My.Settings.License名前 = ""
            My.Settings.Save()
            ライセンス登録ToolStripMenuItem.Visible = True
        End Try

    End Sub
    ''' <summary>
    ''' Returns True at once when already licensed. Otherwise it asks Yes/No and, on Yes, shows the
    ''' ライセンス認証 dialog modally. It then returns whatever My.Settings.License状態 holds once that
    ''' dialog closes, and also copies that value into the default TOP画面 instance.
    ''' </summary>
    Public Shared Function ライセンスチェックor登録(currentStatus As Boolean,
                                                   Optional owner As System.Windows.Forms.IWin32Window = Nothing) As Boolean

        ' すでに認証済みならそのまま true
        If currentStatus Then Return True

        ' 未認証時：確認ダイアログ
        Dim msg As String = "ライセンス認証が完了していません。" & vbCrLf &
                            "ライセンス登録フォームに移動しますか？"
        Dim dlg As Windows.Forms.DialogResult
        ' When an owner is given, the message box and the dialog are owned by that window.
        If owner IsNot Nothing Then
            dlg = Windows.Forms.MessageBox.Show(owner, msg,
                "ライセンス未認証",
                Windows.Forms.MessageBoxButtons.YesNo,
                Windows.Forms.MessageBoxIcon.Question)
        Else
            dlg = Windows.Forms.MessageBox.Show(msg,
                "ライセンス未認証",
                Windows.Forms.MessageBoxButtons.YesNo,
                Windows.Forms.MessageBoxIcon.Question)
        End If

        If dlg <> Windows.Forms.DialogResult.Yes Then Return False

        ' ライセンス認証フォームを開く
        Using f As New ライセンス認証
            If owner IsNot Nothing Then
                f.ShowDialog(owner)
            Else
                f.ShowDialog()
            End If
        End Using

        ' 設定値（My.Settings.License状態）を再取得して返す
        Dim newStatus As Boolean = My.Settings.License状態
        My.Forms.TOP画面.ライセンス状態 = newStatus
        Return newStatus

    End Function


    ''' <summary>
    ''' Paints a header, one horizontal line per layer boundary at depth × RateXY, and per-layer
    ''' labels. It then marks the layer where the input wave is applied.
    ''' </summary>
    Private Sub 地層断面図(ShiftX As Single, ShiftY As Single, RateXY As Single)

        If DS1.DTVarious Is Nothing OrElse
           DS1.DTVarious.Rows.Count = 0 OrElse
           DS1.DTGrand Is Nothing OrElse
           DS1.DTGrand.Rows.Count = 0 Then
            Exit Sub
        End If

        ' The layer count is capped at the number of DTGrand rows, so a 層数 of 5 with 3 rows draws
        ' 3 layers.
        Dim 層数 As Integer = GetSafeDTtoInt(DS1.DTVarious, "層数", 0, 0)
        層数 = Math.Min(層数, DS1.DTGrand.Rows.Count)

        If 層数 < 1 OrElse
           PictureBox1.Width <= 0 OrElse
           PictureBox1.Height <= 0 Then
            Exit Sub
        End If

        ' The image is detached before the bitmap may be disposed, so the PictureBox never paints
        ' a disposed image.
        PictureBox1.Image = Nothing

        Dim needRecreate As Boolean = False
        If canvas Is Nothing Then
            needRecreate = True
        Else
            ' Reading Width on a disposed Bitmap throws ArgumentException, so a disposed canvas is
            ' treated as needing recreation.
            Try
                If canvas.Width <> PictureBox1.Width OrElse
                   canvas.Height <> PictureBox1.Height Then
                    needRecreate = True
                End If
            Catch ex As ArgumentException
                needRecreate = True
            End Try
        End If

        If needRecreate Then
            If canvas IsNot Nothing Then
                Try
                    canvas.Dispose()
                Catch
                End Try
                canvas = Nothing
            End If

            canvas = New Bitmap(PictureBox1.Width, PictureBox1.Height)
        End If

        Using g As Graphics = Graphics.FromImage(canvas)
            g.Clear(PictureBox1.BackColor)

            ' Xsft is the right edge of the depth labels and the left edge of the layer numbers;
            ' boundary lines run 200 px to the right of it.
            Dim Xsft As Single = Xini + ShiftX + 0
            Dim Xend As Single = Xini + ShiftX + 200
            Dim yCursor As Single = ShiftY

            g.DrawString("深度(m)", Fnt, Brsh, Xsft, yCursor, Align_RC)
            g.DrawString("層No", Fnt, Brsh, Xsft + 5, yCursor, Align_LC)
            g.DrawString("Gmax(kN/m2)", Fnt, Brsh, Xsft + 100, yCursor, Align_RC)
            g.DrawString("モデル", Fnt, Brsh, Xsft + 105, yCursor, Align_LC)

            ' Depth 0 is drawn 12 px below the header row, and every later y is measured from
            ' there.
            yCursor = 12 + ShiftY
            g.DrawString("0.000", Fnt, Brsh, Xsft, yCursor, Align_RC)
            g.DrawLine(Pen, Xsft, yCursor, Xend, yCursor)

            Dim 深度() As Single = New Single(層数 - 1) {}

            For i As Integer = 0 To 層数 - 1
                Dim depth_i As Single = GetSafeDTToSingle(DS1.DTGrand, "深度", i, 0F)
                深度(i) = depth_i

                ' For example, with ShiftY 10, RateXY 20 and depth 5.5, y = 12 + 10 + 110 = 132.
                yCursor = 12 + ShiftY + depth_i * RateXY

                g.DrawString(depth_i.ToString("0.000"), Fnt, Brsh, Xsft, yCursor, Align_RC)
                g.DrawLine(Pen, Xsft, yCursor, Xend, yCursor)
            Next
            ' Yend keeps the y of the last layer's line; the SizeChanged handler compares it with
            ' the box height.
            Yend = yCursor

            For i As Integer = 0 To 層数 - 1
                Dim Gmax_i As Single = GetSafeDTToSingle(DS1.DTGrand, "Gmax", i, 0F)
                Dim model_i As String = GetSafeDTtoString(DS1.DTGrand, "モデル", i, "")

                ' Labels sit midway between a layer's top and bottom, and layer 0's top is depth
                ' 0. With depths 2 and 6 and RateXY 10, layer 2's label is at 12 + ShiftY + 40.
                If i = 0 Then
                    yCursor = 12 + ShiftY + 深度(0) / 2 * RateXY
                Else
                    yCursor = 12 + ShiftY + ((深度(i - 1) + 深度(i)) / 2) * RateXY
                End If

                g.DrawString("No" & (i + 1), Fnt, Brsh, Xsft + 8, yCursor, Align_LC)
                g.DrawString(Gmax_i.ToString("0.0"), Fnt, Brsh, Xsft + 95, yCursor, Align_RC)
                g.DrawString(model_i, Fnt, Brsh, Xsft + 105, yCursor, Align_LC)

            Next

            ' ▶ 入力波投入層を追記
            Dim inputLayer As Integer = GetSafeDTtoInt(DS1.DTVarious, "地震波入力層", 0, 0) - 1
            ' 地震波入力層 is 1-based, so after subtracting 1 a value of 0, or one beyond the layer
            ' count, draws no marker.
            If inputLayer >= 0 AndAlso inputLayer < 層数 Then
                If inputLayer = 0 Then
                    yCursor = 12 + ShiftY + 深度(0) / 2 * RateXY
                Else
                    yCursor = 12 + ShiftY + ((深度(inputLayer - 1) + 深度(inputLayer)) / 2) * RateXY
                End If
                ' ▶をハイライト色で描画
                g.DrawString("入力波▶", Fnt, System.Drawing.SystemBrushes.Highlight, Xsft, yCursor, Align_RC)

            End If


        End Using

        ' The same canvas is shown by reference and redrawn on the next call, which is why the
        ' image is detached before any recreation.
        PictureBox1.Image = canvas

    End Sub

    ''' <summary>
    ''' Frees the bitmap and image, then resets the pan to (40, 10) and centres a 220 px-wide band
    ''' horizontally. It fits the scale so that the last layer's depth fills the box height minus 30
    ''' px.
    ''' </summary>
    Private Sub PictureBox1_Init()

        If canvas IsNot Nothing Then
            Try
                canvas.Dispose()
            Catch
            End Try
            canvas = Nothing
        End If

        If PictureBox1.Image IsNot Nothing Then
            PictureBox1.Image.Dispose()
            PictureBox1.Image = Nothing
        End If

        If DS1 Is Nothing OrElse
           DS1.DTVarious Is Nothing OrElse DS1.DTVarious.Rows.Count = 0 OrElse
           DS1.DTGrand Is Nothing OrElse DS1.DTGrand.Rows.Count = 0 Then
            PictureBox1.Refresh()
            Exit Sub
        End If

        Dim 層数 As Integer = GetSafeDTtoInt(DS1.DTVarious, "層数", 0, 0)
        層数 = Math.Min(層数, DS1.DTGrand.Rows.Count)

        If 層数 < 1 Then
            PictureBox1.Refresh()
            Exit Sub
        End If

        oldWidth = PictureBox1.Width
        oldHeight = PictureBox1.Height

        ShiftX = 40
        ShiftY = 10

        Xini = (PictureBox1.Width - 220) / 2

        ' The last layer's depth is taken as the total depth.
        Dim i As Integer = 層数 - 1
        Dim depth As Single = GetSafeDTToSingle(DS1.DTGrand, "深度", i, 0F)

        ' For example, a height of 330 and a depth of 30 give RateXY = 300 / 30 = 10. Depths of
        ' 0.01 or less, or boxes 30 px high or smaller, fall back to 1.
        If depth > 0.01F AndAlso PictureBox1.Height > 30 Then
            RateXY = (PictureBox1.Height - 30) / depth
        Else
            RateXY = 1.0F
        End If

        地層断面図(ShiftX, ShiftY, RateXY)

    End Sub
    ''' <summary>
    ''' Each wheel event zooms by 10% whatever its delta. Growth stops once RateXY reaches 10000 and
    ''' shrinking stops at 0.001, though the last step may pass either limit.
    ''' </summary>
    Private Sub PictureBox1_MouseWheel(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseWheel
        If e.Delta >= 0 Then
            If RateXY < 10000 Then RateXY *= 1.1F
        Else
            If RateXY > 0.001F Then RateXY *= 0.9F
        End If
        地層断面図(ShiftX, ShiftY, RateXY)
    End Sub
    ''' <summary>
    ''' Focus is taken so the PictureBox receives wheel events, which WinForms sends to the focused
    ''' control.
    ''' </summary>
    Private Sub PictureBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseDown

        PictureBox1.Focus()
        If e.Button = MouseButtons.Left Then
            oldX = e.X
            oldY = e.Y
            isDragging = True
        End If

    End Sub
    ''' <summary>
    ''' Pans by the movement since the previous event and redraws on every move, then stores the
    ''' current point as the new reference.
    ''' </summary>
    Private Sub PictureBox1_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseMove
        If isDragging Then

            Dim deltaX As Single = e.X - CSng(oldX)
            Dim deltaY As Single = e.Y - CSng(oldY)
            ShiftX += deltaX
            ShiftY += deltaY
            地層断面図(ShiftX, ShiftY, RateXY)
            oldX = e.X
            oldY = e.Y

        End If
    End Sub

    Private Sub PictureBox1_MouseUp(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseUp
        isDragging = False
    End Sub

    ''' <summary>
    ''' Keeps the pan offsets across resizes. A width change re-centres Xini. A height change refits
    ''' the scale only when the drawing's bottom, Yend, already fits within the new height.
    ''' </summary>
    Private Sub PictureBox1_SizeChanged(sender As Object, e As EventArgs) Handles PictureBox1.SizeChanged

        If DS1.DTVarious Is Nothing OrElse
           DS1.DTVarious.Rows.Count = 0 OrElse
           DS1.DTGrand Is Nothing OrElse
           DS1.DTGrand.Rows.Count = 0 OrElse
           PictureBox1.Width <= 0 OrElse PictureBox1.Height <= 0 Then
            Exit Sub
        End If

        Dim 層数 As Integer = GetSafeDTtoInt(DS1.DTVarious, "層数", 0, 0)
        層数 = Math.Min(層数, DS1.DTGrand.Rows.Count)
        ' With no layers, the image is cleared instead of being redrawn.
        If 層数 < 1 Then
            If PictureBox1.Image IsNot Nothing Then
                PictureBox1.Image.Dispose()
            End If
            PictureBox1.Image = Nothing
            Exit Sub
        End If

        '--- 幅の変更
        If oldWidth <> PictureBox1.Width Then
            Xini = (PictureBox1.Width - 220) / 2
            oldWidth = PictureBox1.Width
        End If
        '--- 高さの変更
        If oldHeight <> PictureBox1.Height Then
            Dim currentHeight = PictureBox1.Height
            ' For example, if Yend is 500 and the new height is 400, the user's zoom is kept; if
            ' Yend is 300, the scale is refitted to 400 − 30 px.
            If Yend <= currentHeight Then
                Dim i As Integer = 層数 - 1
                Dim depth As Single = GetSafeDTToSingle(DS1.DTGrand, "深度", i, 0F)
                If depth > 0.01F AndAlso currentHeight > 30 Then
                    RateXY = (currentHeight - 30) / depth
                End If
            End If
            oldHeight = currentHeight
        End If
        '--- 再描画
        地層断面図(ShiftX, ShiftY, RateXY)

    End Sub

End Class
