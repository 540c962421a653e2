Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

''' <summary>The ONLINE link of Fcom against the server stand-in (stubs/Server) on 127.0.0.1.</summary>
Public Class OnlineTests
    Implements IDisposable

    Private ReadOnly srv As Process
    Private ReadOnly log As New List(Of String)
    Private ReadOnly port As Integer

    ''' <summary>
    ''' Binding a listener to port 0 lets the system pick a free loopback port, and stopping it at
    ''' once hands that number to the server process as its command-line argument. The server's
    ''' output is collected in log, and waiting for LISTENING keeps tests from connecting before the
    ''' server accepts.
    ''' </summary>
    Public Sub New()
        Harness.Start()
        Dim l As New TcpListener(IPAddress.Loopback, 0) : l.Start()
        port = CType(l.LocalEndpoint, IPEndPoint).Port : l.Stop()
        srv = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DynoServer.exe") & """ " & port) With {
            .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True})
        ' The handler runs off the test thread, so log is locked. A Nothing line marks the end of
        ' the output stream and is skipped.
        AddHandler srv.OutputDataReceived, Sub(s, e) If e.Data IsNot Nothing Then SyncLock log : log.Add(e.Data) : End SyncLock
        srv.BeginOutputReadLine()
        Expect("LISTENING")
    End Sub

    ''' <summary>
    ''' Going offline first lets the server report the session closed before the message window is
    ''' aborted and hidden. The port and transmit settings are put back before the server is killed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If Ui(Function() CBool(GetF("Online"))) Then
            Ui(Sub() Btn("BConOL").PerformClick())
            Expect("CLOSED DMB1")
        End If
        Ui(Sub()
               Btn("Babort").PerformClick()
               CType(GetF("Fol"), Form).Hide()
           End Sub)
        SetF("IPort", 8999) : SetF("IPTrx", True)
        srv.Kill() : srv.WaitForExit()
    End Sub

    ''' <summary>Waits for the server stand-in to print a line holding text.</summary>
    Private Sub Expect(text As String)
        Dim sw = Stopwatch.StartNew()
        Do
            SyncLock log : If log.Any(Function(x) x.Contains(text)) Then Return
            End SyncLock
            Thread.Sleep(50)
        Loop While sw.ElapsedMilliseconds < 10000
        ' On timeout the failure lists every line the server printed, joined with " / ".
        SyncLock log : Assert.Fail("server did not print " & text & ": " & String.Join(" / ", log)) : End SyncLock
    End Sub

    Private Function Btn(name As String) As Button
        Return CType(Ctl(name, GetF("Fcom")), Button)
    End Function

    ''' <summary>
    ''' Opens Fcom as the COMS button does, sets the server's port, clicks ONLINE and answers the
    ''' dyno list the server offers (DoRead's InputBox) with answer.
    ''' </summary>
    Private Function GoOnline(answer As String, Optional receive As Boolean = False) As String
        CallM("BCom_Click", Nothing, EventArgs.Empty)
        Ui(Sub()
               Ctl("TBIPP", GetF("Fcom")).Text = port.ToString
               CType(Ctl(If(receive, "RBRec", "RBXmit"), GetF("Fcom")), RadioButton).Checked = True
               Btn("Bsave").PerformClick()
           End Sub)
        CallM("BCom_Click", Nothing, EventArgs.Empty)
        Ui(Sub() Btn("BConOL").PerformClick())
        Dim box As Form = Nothing
        Dim sw = Stopwatch.StartNew()
        ' Polls through Ui so OpenForms is read on the UI thread, giving up after 10 s and leaving
        ' box as Nothing for the assert.
        Do While box Is Nothing AndAlso sw.ElapsedMilliseconds < 10000
            Thread.Sleep(50)
            box = Ui(Function() Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Text = "DYNO SELECTION"))
        Loop
        Assert.NotNull(box)
        Dim prompt As String = ""
        ' The prompt is read before the answer goes into the first TextBox and AcceptButton is
        ' clicked. It joins every control's text with "|", so the first test can find "1: DYNO1"
        ' in it.
        box.Invoke(Sub()
                       prompt = String.Join("|", box.Controls.Cast(Of Control).Select(Function(c) c.Text))
                       box.Controls.OfType(Of TextBox).First().Text = answer
                       box.AcceptButton.PerformClick()
                   End Sub)
        Return prompt
    End Function

    <Fact>
    Public Sub OnlineConnectsWithTheCodeAnswersTheDynoListAndOfflineDisconnects()
        Dim prompt = GoOnline("1")
        Expect("RX : /CONNECT|DMDMB1")
        Assert.Contains("1: DYNO1", prompt)
        Expect("RX DMB1: /SELECT|DYNO1")
        Assert.Equal("ONLINE", Ui(Function() Ctl("LOL", GetF("Fcom")).Text))
        Ui(Sub() Btn("BConOL").PerformClick())
        Expect("RX DMB1: /DISCONNECT|DM")
        Expect("CLOSED DMB1")
        Assert.Equal("OFFLINE", Ui(Function() Ctl("LOL", GetF("Fcom")).Text))
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub MessagesPassBothWaysInTheMessageWindow()
        GoOnline("1")
        Dim fol = GetF("Fol")
        Assert.True(WaitFor(Function() CType(fol, Form).Visible))
        Ui(Sub()
               Ctl("TBSend", fol).Text = "ready for run 2"
               CType(Ctl("Button1", fol), Button).PerformClick()
           End Sub)
        Expect("RX DMB1: /MESSAGE|ready for run 2")
        ' A line written to the server's standard input is expected to show up in TBMsg beside the
        ' text sent earlier.
        srv.StandardInput.WriteLine("start the warm-up")
        Assert.True(WaitFor(Function() Ctl("TBMsg", fol).Text.Contains("start the warm-up")))
        Assert.Contains("ready for run 2", Ui(Function() Ctl("TBMsg", fol).Text))
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub InReceiveModeCommandsDriveTheServersDynoAndItsFramesReachTheScreen()
        GoOnline("1", receive:=True)
        Expect("RX DMB1: /SELECT|DYNO1")
        ' The server sees command TM60 as P600. Its frames must then lift T2 above 500 and set
        ' COMok, with the mode label showing NM.
        CallM("ComOut", "TM60")
        Expect("RX DMB1: P600")
        Assert.True(WaitFor(Function() Val(Ctl("T2").Text) > 500 AndAlso CBool(GetF("COMok"))))
        Assert.Equal("NM", Ui(Function() Ctl("LmodeL").Text))
        Assert.Empty(Errors)
    End Sub
End Class
