Imports System.IO
Imports System.IO.Compression

' File > New, Save As and Open of a .mrt file on TOP画面. The dialogs can't be clicked in a
' test, so the methods that the handlers run after them are called.
Public Class FileTests

    ' The shared model (TestModel) with one setting changed, saved as the path.
    Private Shared Function SavedModel(path As String) As TOP画面
        Dim top = TestModel.Loaded()
        ' A value the reopened file must carry back; the test after Open checks for 15.
        top.DS1.DT詳細設定_基本設定(0)("収束最大回数") = 15
        TestModel.Invoke(top, "Save", path)
        Return top
    End Function

    ' Runs a TOP画面 method under TestModel.Pump's guard: a message box it opens fails the test instead
    ' of hanging it.
    Private Shared Sub Guarded(top As TOP画面, name As String, ParamArray args() As Object)
        ' Pump calls this function repeatedly: the first call runs the method and returns False so
        ' pumping goes on, and the next call returns True and ends it.
        Dim ran = False
        TestModel.Pump(Function()
                           If ran Then Return True
                           ran = True
                           TestModel.Invoke(top, name, args)
                           Return False
                       End Function)
    End Sub

    Private Shared Sub InTempFolder(test As Action(Of String))
        ' A GUID-named folder per call keeps tests apart, and the recursive Delete below removes
        ' whatever the test wrote.
        Dim folder = Path.Combine(Path.GetTempPath(), "EVRATIX-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim settings = Global.EVRATIX.My.MySettings.Default
        ' Read before the test so the Finally block can put it back.
        Dim lastFolder = settings.LastFolder
        Try
            test(folder)
        Finally
            ' Save and Open remember the folder in the user's settings.
            settings.LastFolder = lastFolder
            settings.Save()
            ' Deleting fails on a file that is still held open, which is why the tests end with
            ' New.
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub SaveAsThenNewThenOpenBringsBackTheModelAndTitlesTheFile()
        InTempFolder(
            Sub(folder)
                Dim path = IO.Path.Combine(folder, "Calc1.mrt")
                Dim top = SavedModel(path)
                ' New empties the model: layer count 0, no input-wave rows, and the title falls
                ' back to the software name alone.
                Guarded(top, "新規作成_Click", top, EventArgs.Empty)
                Assert.Equal(0, CInt(top.DS1.DTVarious(0)("層数")))
                Assert.Equal(0, top.DS1.DT使用入力波.Rows.Count)
                Assert.Equal(top.SoftName, top.Text)

                Guarded(top, "LoadDataFile", path, True)

                Assert.Equal(2, CInt(top.DS1.DTVarious(0)("層数")))
                Assert.Equal(TestModel.Vs, CDbl(top.DS1.DTGrand(0)("Vs")))
                Assert.Equal(500.0, CDbl(top.DS1.DTGrand(1)("Vs")))
                Assert.Equal(15, CInt(top.DS1.DT詳細設定_基本設定(0)("収束最大回数")))
                Assert.Equal(TestModel.Steps, top.DS1.DT使用入力波.Rows.Count)
                ' Row 7's time is 7 × Dt, compared to 12 decimal places.
                Assert.Equal(TestModel.Dt * 7, CDbl(top.DS1.DT使用入力波(7)("Time")), 12)
                ' The title joins the file name without its extension, the software name and,
                ' after the bar, the text sine.
                Assert.Equal("Calc1 - " & top.SoftName & "    |    sine", top.Text)
                ' A freshly opened file has no pending changes.
                Assert.False(top.DS1.HasChanges())
                ' New again closes the file that Open holds.
                Guarded(top, "新規作成_Click", top, EventArgs.Empty)
            End Sub)
    End Sub

    <Fact>
    Public Sub AFailedSaveKeepsTheChangesUnsaved()
        Dim top = TestModel.Loaded()
        ' Accepting first leaves the edit on the next line as the only pending change.
        top.DS1.AcceptChanges()
        top.DS1.DT詳細設定_基本設定(0)("収束最大回数") = 15
        ' A folder that isn't there: the write fails.
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N"), "Calc1.mrt")
        Assert.ThrowsAny(Of Exception)(Sub() TestModel.Invoke(top, "Save", path))
        ' After the failed write the edit is still pending, so the model still counts as unsaved.
        Assert.True(top.DS1.HasChanges())
    End Sub

    <Fact>
    Public Sub OpenRejectsAnotherSoftwaresFileANonGzipFileAndAFileWithoutLayerCount()
        InTempFolder(
            Sub(folder)
                Using f As New TOP画面()
                    ' Writes a gzip-compressed DS1 XML whose DTCnf row carries the given software
                    ' name and, if one is given, a DTVarious row with that layer count.
                    Dim write = Sub(name As String, soft As String, layers As Integer?)
                                    Dim ds As New DS1()
                                    ds.DTCnf.Rows.Add(soft)
                                    If layers.HasValue Then ds.DTVarious.Rows.Add(ds.DTVarious.NewRow()) : ds.DTVarious(0)("層数") = layers.Value
                                    Using gz As New GZipStream(File.Create(Path.Combine(folder, name)), CompressionMode.Compress)
                                        Dim bytes = Text.Encoding.UTF8.GetBytes(ds.GetXml())
                                        gz.Write(bytes, 0, bytes.Length)
                                    End Using
                                End Sub
                    write("other.mrt", "OtherSoft", 3)
                    write("nolayers.mrt", f.SoftName, Nothing)
                    ' Uncompressed XML, so reading fails at decompression before any content
                    ' check.
                    File.WriteAllText(Path.Combine(folder, "plain.mrt"), "<DS1 />")

                    For Each name In {"other.mrt", "nolayers.mrt", "plain.mrt"}
                        Using fs As New FileStream(Path.Combine(folder, name), FileMode.Open, FileAccess.Read)
                            ' Mono's GZipStream reports a non-gzip file as IOException, .NET's as InvalidDataException.
                            Dim ex = Assert.ThrowsAny(Of Exception)(Sub() TestModel.Invoke(f, "STREAMtoDT_DataFile", fs, New DS1()))
                            ' The two gzip files get past decompression, so their rejection must
                            ' come as InvalidDataException.
                            If name <> "plain.mrt" Then Assert.IsType(Of InvalidDataException)(ex)
                        End Using
                    Next
                    ' The other software's layer count never reaches the form.
                    Assert.Equal(0, f.層数)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub DropAcceptsFilesAndOpensAnMrtWhateverTheCaseOfItsExtension()
        InTempFolder(
            Sub(folder)
                Dim path = IO.Path.Combine(folder, "CALC2.MRT")
                Dim top = SavedModel(path)
                Guarded(top, "新規作成_Click", top, EventArgs.Empty)

                Dim fileDrop As New DragEventArgs(New DataObject(DataFormats.FileDrop, New String() {path}), 0, 0, 0, DragDropEffects.All, DragDropEffects.None)
                ' The text drop starts at Copy, so seeing None afterwards shows the handler set it
                ' rather than left it.
                Dim textDrop As New DragEventArgs(New DataObject(DataFormats.Text, path), 0, 0, 0, DragDropEffects.All, DragDropEffects.Copy)
                TestModel.Invoke(top, "データファイルロード_FormDragEnter", top, fileDrop)
                TestModel.Invoke(top, "データファイルロード_FormDragEnter", top, textDrop)
                Assert.Equal(DragDropEffects.Copy, fileDrop.Effect)
                Assert.Equal(DragDropEffects.None, textDrop.Effect)

                ' Dropping the file list opens CALC2.MRT even though its extension is upper case.
                Guarded(top, "データファイルロード_FormDragDrop", top, fileDrop)
                Assert.Equal(2, CInt(top.DS1.DTVarious(0)("層数")))
                Assert.StartsWith("CALC2 - ", top.Text)
                Guarded(top, "新規作成_Click", top, EventArgs.Empty)
            End Sub)
    End Sub

End Class
