Imports System.Threading

''' <summary>
''' Screenshot, print and version check: BScrn through its save dialog, Bprint through its print
''' dialog to the stand-in PDF printer (CUPS queue PDF, pages in ~/PDF), and checknewver against
''' the version file stand-in (stubs/VersionServer; .ci/run points www.dynovendor.example at 127.0.0.1).
''' </summary>
Public Class ScreenPrintVersionTests

    ''' <summary>
    ''' Searches depth-first through every level of child controls, not including parent itself, and
    ''' lists each match before its own descendants.
    ''' </summary>
    Private Function Find(Of T As Control)(parent As Control) As IEnumerable(Of T)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) If(TypeOf c Is T, {c}, {}).Concat(Find(Of T)(c))).Cast(Of T)()
    End Function

    <Fact>
    Public Sub ScreenShotIsAJpgOfTheWindowsSize()
        Harness.Start()
        Dim jpg = Path.Combine(RunDir, "shot.JPG")
        ' WaitFor's result is not asserted here, so if T1 does not move on by more than 1 s the
        ' shot is still taken after the timeout.
        Dim t0 As Single = Val(Ui(Function() Ctl("T1").Text))
        WaitFor(Function() Val(Ctl("T1").Text) > t0 + 1) ' the window has been painted
        ClickAndAnswer("BScrn", Sub(d)
                                    Dim save = Find(Of Button)(d).First(Function(b) b.Text = "Save")
                                    ' The file name box is found as the ComboBox level with the
                                    ' Save button.
                                    Find(Of ComboBox)(d).First(Function(c) c.Top = save.Top).Text = jpg ' the File name box
                                    save.PerformClick()
                                End Sub)
        Assert.True(WaitFor(Function() File.Exists(jpg)))
        Using bm As New Bitmap(jpg)
            Assert.Equal(Imaging.ImageFormat.Jpeg.Guid, bm.RawFormat.Guid)
            ' The picture must be a JPEG of exactly the window's size. More than 10 of 20 pixels
            ' sampled across its middle row must have brightness above 0.5.
            Assert.Equal(Ui(Function() Form.Size), bm.Size)
            Assert.True(Enumerable.Range(0, 20).Count(Function(i) bm.GetPixel(i * bm.Width \ 20, bm.Height \ 2).GetBrightness() > 0.5) > 10)
        End Using
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub PrintWritesThePageToTheStandInPrinter()
        Harness.Start()
        Dim dir = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' Only pdf files written after this moment, less one second, count as the printed page, so
        ' files already in ~/PDF are ignored.
        Dim t0 = DateTime.Now.AddSeconds(-1)
        ClickAndAnswer("Bprint", Sub(d)
                                     Assert.Contains("PDF", Find(Of ComboBox)(d).First().Items.Cast(Of Object).Select(Function(o) o.ToString()))
                                     Find(Of Button)(d).First(Function(b) b.Text = "OK").PerformClick()
                                 End Sub)
        ' Waits up to 30 s, because the queue may create the folder and the file late.
        Assert.True(WaitFor(Function() Directory.Exists(dir) AndAlso Directory.GetFiles(dir, "*.pdf").Any(Function(f) File.GetLastWriteTime(f) > t0), 30000))
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub VersionNoticeShowsOnlyForADifferentVersion()
        Harness.Start()
        Dim www = Directory.CreateDirectory(Path.Combine(RunDir, "www")).FullName
        Dim exe = Path.Combine(Src(), "stubs", "VersionServer", "bin", "Debug", "net48", "VersionServer.exe")
        Using server = Process.Start(New ProcessStartInfo("mono", $"""{exe}"" ""{www}""") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Try
                server.StandardOutput.ReadLine() ' "Serving ...": it listens
                ' The served file holds the version in quotes followed by CRLF. "6" equals the
                ' version passed to checknewver, so TBSTAT must stay empty, while "6.1" must bring
                ' the notice with the download link. STATs is cleared and vercheck set to 1 before
                ' each call, and vercheck must be 0 afterwards.
                For Each v In {"6", "6.1"}
                    File.WriteAllText(Path.Combine(www, "DM6.txt"), $"""{v}""" & vbCrLf)
                    SetF("STATs", "") : SetF("vercheck", 1)
                    CallM("checknewver", "6", "http://www.dynovendor.example/DM6.txt")
                    Assert.Equal(0, CInt(GetF("vercheck")))
                    Assert.True(WaitFor(Function() Ctl("TBSTAT").Text = If(v = "6", "", "Ver6.1 Free at: http://www.dynovendor.example/download.html")))
                Next
            Finally
                ' Kill is only called while the server still runs. STATs is cleared again so the
                ' notice does not reach later tests.
                If Not server.HasExited Then server.Kill()
                SetF("STATs", "")
            End Try
        End Using
    End Sub

End Class
