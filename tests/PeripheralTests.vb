Imports System.IO.Ports
Imports System.Threading

''' <summary>
''' Peripherals: each test is the device on COMn.dev of a socat pair in the run folder, opened in
''' the program's own dialog (the test process runs with the serial shim preloaded) and delivered
''' to the program's handler by PortPump as the port would.
''' </summary>
Public Class PeripheralTests
    Implements IDisposable
    Private ReadOnly socat As New List(Of Process), streams As New List(Of FileStream)
    Private wr, rd As FileStream
    Private ReadOnly got As New Text.StringBuilder

    Private Sub Wire(n As Integer)
        Pump()
        For Each l In {"COM" & n, "COM" & n & ".dev"} : File.Delete(Path.Combine(RunDir, l)) : Next
        socat.Add(Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=COM" & n & " pty,raw,echo=0,link=COM" & n & ".dev") With {.WorkingDirectory = RunDir, .UseShellExecute = False}))
        Dim dev = Path.Combine(RunDir, "COM" & n & ".dev")
        Dim sw = Stopwatch.StartNew()
        Do Until File.Exists(dev) OrElse sw.ElapsedMilliseconds > 5000 : Thread.Sleep(50) : Loop
        wr = New FileStream(dev, FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1)
        rd = New FileStream(dev, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1)
        streams.AddRange({wr, rd})
        Dim t As New Thread(Sub()
                                Dim b(255) As Byte
                                Try
                                    Do
                                        Dim k = rd.Read(b, 0, b.Length)
                                        If k <= 0 Then Exit Do
                                        SyncLock got : got.Append(Text.Encoding.ASCII.GetString(b, 0, k)) : End SyncLock
                                    Loop
                                Catch
                                End Try
                            End Sub) With {.IsBackground = True}
        t.Start()
    End Sub
    ''' <summary>Sends s from the device on w, else on the port wired last.</summary>
    Private Sub Send(s As String, Optional w As FileStream = Nothing)
        Dim b = Text.Encoding.GetEncoding(28591).GetBytes(s)
        w = If(w, wr) : w.Write(b, 0, b.Length) : w.Flush()
    End Sub
    ''' <summary>What the program wrote to the device up to and including s (waits up to 10 s); it is then taken.</summary>
    Private Function Heard(s As String) As String
        Dim sw = Stopwatch.StartNew()
        Do
            SyncLock got
                Dim i = got.ToString().IndexOf(s)
                If i >= 0 Then
                    Dim r = got.ToString(0, i + s.Length)
                    got.Remove(0, i + s.Length)
                    Return r
                End If
            End SyncLock
            Thread.Sleep(20)
        Loop While sw.ElapsedMilliseconds < 10000
        Return "(not heard: " & s & ") " & got.ToString()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each p In socat : p.Kill() : p.WaitForExit() : Next
        streams.ForEach(Sub(s) s.Close())
    End Sub

    Private Shared Function Raw(i As Integer) As Single
        Return CType(GetF("raw"), Single())(i)
    End Function
    Private Shared Function Fusb(name As String) As Control
        Return Ctl(name, GetF("Fusb"))
    End Function

    ''' <summary>The user opens the peripheral's dialog with its button, saves port n, protocol and rate 1 s, and opens the port.</summary>
    Private Sub OpenPeripheral(button As String, n As Integer, prot As Integer)
        Wire(n)
        Ui(Sub()
               Btn(button).PerformClick()
               Fusb("TBPort").Text = n.ToString : Fusb("TBProt").Text = prot.ToString : Fusb("TBPR").Text = "1"
               CType(Fusb("Bsave"), Button).PerformClick()
               Btn(button).PerformClick()
               CType(Fusb("B10"), Button).PerformClick()
           End Sub)
        Assert.True(Ui(Function() Fusb("LSTAT").Text = "OPEN"))
    End Sub
    Private Sub ClosePeripheral()
        Ui(Sub()
               CType(Fusb("B10"), Button).PerformClick()
               CType(GetF("Fusb"), Form).Hide()
           End Sub)
    End Sub

    <Fact>
    Public Sub FuelScaleGivesWeightAndRate()
        OpenPeripheral("Bfuel", 21, 0)
        ' 0.1 g less every 50 ms: 2 g/s.
        Dim stopFeed As Boolean, w As Double = 3000
        Dim feed As New Thread(Sub()
                                   Do Until stopFeed
                                       Send(w.ToString("0.0", Globalization.CultureInfo.InvariantCulture) & " g" & vbCr)
                                       w -= 0.1 : Thread.Sleep(50)
                                   Loop
                               End Sub) With {.IsBackground = True}
        feed.Start()
        Try
            Assert.True(WaitFor(Function() Math.Abs(Raw(42) - 2) < 0.2, 30000), "rate " & Ui(Function() Raw(42)))
            Assert.InRange(Ui(Function() Raw(41)), w - 1, w + 1)
            Assert.Equal(Color.LightGreen, Ui(Function() Ctl("Bfuel").BackColor))
        Finally
            stopFeed = True : feed.Join()
            ClosePeripheral()
        End Try
    End Sub

    <Fact>
    Public Sub PortsSetToOpenAtTheStartAreOpened()
        ' The injection controller (port 6) and the OBD scanner (port 4) on pairs of their own, the
        ' fuel scale (port 1) wired last, so Send feeds it. Ports 1, 4 and 6 are set as the
        ' calibration file's PeriCom lines would set them, then the start's autoopen runs.
        Wire(36) : Dim fic = wr : Wire(34) : Wire(31)
        Dim prf = Function(name As String) CType(GetF(name), Array), tl = Function() CSng(prf("PRFTlast")(6))
        Ui(Sub()
               For Each p In {1, 4, 6}
                   prf("PRFAuto")(p) = True : prf("PRFCom")(p) = 30 + p : prf("PRFrate")(p) = 1.0F
               Next
               prf("PRFinit")(6) = "AFR14.7"
           End Sub)
        Try
            CallM("autoopen")
            Assert.Contains("ATSP0", Heard("ATE0"))
            Assert.EndsWith("AFR14.7", Heard("AFR14.7"))
            ' The devices send on, as they do: a port not yet heard from counts as hung, and main
            ' flushes what waits on it until its handler has run once.
            Dim sendUntil = Function(line As String, w As FileStream, cond As Func(Of Boolean))
                                For i = 1 To 20
                                    Send(line, w)
                                    If WaitFor(cond, 500) Then Return True
                                Next
                                Return False
                            End Function
            For Each w In {2500.0F, 2480.5F}
                Assert.True(sendUntil(w.ToString("0.0", Globalization.CultureInfo.InvariantCulture) & " g" & vbCr, wr, Function() Raw(41) = w), "weight " & Ui(Function() Raw(41)))
            Next
            ' PD6 reads port 6's line: its time stamp moves on and the line is taken from the port.
            Dim t0 = Ui(tl)
            Assert.True(WaitFor(Function() CType(GetF("time"), TimeSpan).TotalSeconds > t0))
            Assert.True(sendUntil("RPM 2000 PW 5.00 AFR 14.7 TPS 40" & vbCr, fic, Function() tl() > t0 AndAlso CType(GetF("PRFport6"), SerialPort).BytesToRead = 0))
        Finally
            ' A second run closes the three ports again, as their OPEN/CLOSE buttons would.
            CallM("autoopen")
            Ui(Sub()
                   For Each p In {1, 4, 6} : prf("PRFAuto")(p) = False : Next
                   prf("PRFinit")(6) = ""
               End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub EmissionsFrameStartingWith6SetsTheGasChannelsAndOthersAreIgnored()
        OpenPeripheral("Bemis", 22, 0)
        Try
            ' CO 2.72 %, CO2 13.5 %, O2 4 %, NOx 123.45 ppm, SO2 7 ppm, CH4 0.5 ppm, flow 25.6 CFM.
            Dim fr = Function(first As Integer, co As Integer)
                         Dim b(35) As Char
                         For Each p In {({0, first}), ({7, co Mod 256}), ({8, co \ 256}), ({9, 13500 Mod 256}), ({10, 13500 \ 256}), ({11, 4}),
                                        ({15, 12345 Mod 256}), ({16, 12345 \ 256}), ({17, 7}), ({19, 50}), ({27, 256 Mod 256}), ({28, 1})}
                             b(p(0)) = ChrW(p(1))
                         Next
                         Return New String(b)
                     End Function
            Send(fr(6, 272))
            Assert.True(WaitFor(Function() Raw(44) = 2.72F))
            Ui(Sub()
                   Assert.Equal(13.5F, Raw(45)) : Assert.Equal(4.0F, Raw(46)) : Assert.Equal(123.45F, Raw(43))
                   Assert.Equal(7.0F, Raw(47)) : Assert.Equal(0.5F, Raw(48)) : Assert.Equal(25.6F, Raw(49))
               End Sub)
            Send(fr(21, 999))
            Dim p2 = CType(GetF("PRFport2"), SerialPort)
            Assert.True(WaitFor(Function() p2.BytesToRead = 0))
            Thread.Sleep(300)
            Assert.Equal(2.72F, Ui(Function() Raw(44)))
        Finally
            ClosePeripheral()
        End Try
    End Sub

    <Fact>
    Public Sub GasLineFillsTheGasChannelsAndALineWithNoOrCoAbove22IsRejected()
        OpenPeripheral("Bemis", 22, 1)
        Try
            ' Text ahead of "Gas" is dropped; 5-character columns CO2, CO, O2, NO, THC, flow, pressure.
            Send("#1 Gas 13.51.500 4.000.012  150 25.6101.3" & vbCr)
            Assert.True(WaitFor(Function() Raw(48) = 101.3F), "pressure " & Ui(Function() Raw(48)))
            Ui(Sub()
                   Assert.Equal(13.5F, Raw(45)) : Assert.Equal(1.5F, Raw(44)) : Assert.Equal(4.0F, Raw(46))
                   Assert.Equal(0.012F, Raw(43)) : Assert.Equal(150.0F, Raw(47))
               End Sub)
            Send("Gas 12.023.00 5.000.010  140 20.0 99.0" & vbCr)
            Dim p2 = CType(GetF("PRFport2"), SerialPort)
            Assert.True(WaitFor(Function() p2.BytesToRead = 0))
            Thread.Sleep(300)
            Assert.Equal(101.3F, Ui(Function() Raw(48)))
            Assert.Equal(1.5F, Ui(Function() Raw(44)))
        Finally
            ClosePeripheral()
        End Try
    End Sub

    ''' <summary>Field k of the line is 100 + k; map lists channel, field pairs.</summary>
    <Theory>
    <InlineData(0, 16, New Integer() {13, 11, 14, 12, 15, 13, 16, 14, 57, 0, 67, 10, 68, 15})>
    <InlineData(1, 21, New Integer() {57, 4, 65, 12, 23, 19, 24, 18, 25, 20, 26, 0, 27, 13, 66, 1, 67, 14, 70, 17})>
    Public Sub O2AnalyserLineFillsItsChannels(prot As Integer, fields As Integer, map As Integer())
        OpenPeripheral("BDAQ", 23, prot)
        Try
            Send(String.Join(",", Enumerable.Range(0, fields).Select(Function(k) (100 + k).ToString)) & vbCr)
            Assert.True(WaitFor(Function() Enumerable.Range(0, map.Length \ 2).All(Function(j) Raw(map(2 * j)) = 100 + map(2 * j + 1))),
                        String.Join(" ", Enumerable.Range(0, map.Length \ 2).Select(Function(j) Ui(Function() Raw(map(2 * j))))))
        Finally
            ClosePeripheral()
        End Try
    End Sub

    Private Function Fobd(name As String) As Control
        Return Ctl(name, GetF("FOBD"))
    End Function
    Private Function ClickObd(name As String) As Action
        Return Sub() CType(Fobd(name), Button).PerformClick()
    End Function

    <Fact>
    Public Sub ObdValuesLandInChannelsAndTroubleCodesAreRead()
        Wire(24)
        Ui(Sub()
               Btn("Bobd").PerformClick()
               Fobd("TBPort").Text = "24" : Fobd("TBPing").Text = "0.3"
               CType(Fobd("CB1"), ComboBox).SelectedIndex = 5 ' RPM, PID 0C
               CType(Fobd("CB2"), ComboBox).SelectedIndex = 6 ' Speed, 0D
               CType(Fobd("CB3"), ComboBox).SelectedIndex = 2 ' Coolant T, 05
               CType(Fobd("Bsave"), Button).PerformClick()
               Btn("Bobd").PerformClick()
               ' The fuel scale's dialog opened after the OBD window keeps its own init text.
               Fobd("TBinit").Text = "ATH0"
               Btn("Bfuel").PerformClick() : CType(GetF("Fusb"), Form).Hide()
           End Sub)
        Dim obd As Form = CType(GetF("FOBD"), Form)
        Try
            ' SEND and CLEAR before the port is open do nothing.
            Assert.Empty(RunThrough(ClickObd("Bsend")))
            Assert.Empty(RunThrough(ClickObd("Bclear")))
            Ui(ClickObd("Bconol"))
            Assert.Contains("ATSP0", Heard("ATE0"))
            Ui(Sub()
                   Assert.Equal("", CType(GetF("PRFinit"), String())(1)) : Assert.Equal("ATH0", CType(GetF("PRFinit"), String())(4))
                   ' The rate chosen in the dialog (38400 from the calibration file) is the port's.
                   Assert.Equal(38400, CType(GetF("PRFport4"), SerialPort).BaudRate)
               End Sub)
            Heard("010C0D05" & vbCr)
            Send("41 0C 1A F8 0D 32 05 7B " & vbCr & vbCr & ">")
            Assert.True(WaitFor(Function() Raw(49) = 1726 AndAlso Raw(50) = 50 AndAlso Raw(51) = 83), "first " & Ui(Function() Raw(49) & " " & Fobd("TBIn").Text))
            Assert.True(WaitFor(Function() Fobd("TextBox1").Text = "1726"))
            ' Closing the window with its button keeps the channels on.
            Ui(Sub() Btn("Bobd").PerformClick())
            Heard("010C0D05" & vbCr)
            Send("41 0C 0F A0 0D 14 05 50 " & vbCr & vbCr & ">")
            Assert.True(WaitFor(Function() Raw(49) = 1000 AndAlso Raw(50) = 20 AndAlso Raw(51) = 40), "after closing " & Ui(Function() Raw(49)))
            ' Trouble codes: the check answers with a message box, read and closed here as the user would.
            Ui(Sub() Btn("Bobd").PerformClick())
            Form.BeginInvoke(ClickObd("Bcheck"))
            Heard("0101" & vbCr)
            Send("41 01 85 07 E5 00 " & vbCr & vbCr & ">")
            Heard("03" & vbCr)
            Send("43 01 33 53 21 81 07 A1 07 C0 01 " & vbCr & vbCr & ">")
            Dim box As Form = Nothing
            Assert.True(WaitFor(Function()
                                    box = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Text = "OBD ERRORS")
                                    Return box IsNot Nothing
                                End Function, 15000))
            Dim msg = Ui(Function() BoxText(box))
            Ui(Sub() box.Close())
            Assert.Contains("MIL: 1 Errors: 5", msg)
            ' The first digit's top two bits pick P, C, B or U and the next two the code's first digit.
            Assert.Contains("P0133 C1321 B0107 B2107 U0001", msg)
        Finally
            Ui(Sub()
                   If CType(GetF("PRFport4"), SerialPort).IsOpen Then ClickObd("Bconol")()
                   obd.Hide() : CType(GetF("PRFinit"), String())(4) = ""
               End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub DigitalInputsLightFdioAndAToggledOutputReachesTheModule()
        OpenPeripheral("BDIGX", 25, 0)
        Dim fdio As Form = CType(GetF("FDIO"), Form)
        Try
            Ui(Sub() Btn("BDIO").PerformClick())
            Send("5 1 0 0 0 0 0 0 0 0 0" & vbCr)
            Assert.True(WaitFor(Function() Ctl("BDI1", fdio).BackColor = Color.LightGreen AndAlso Ctl("BDI3", fdio).BackColor = Color.LightGreen AndAlso
                                    Ctl("BDO1", fdio).BackColor = Color.LightGreen))
            Ui(Sub()
                   Assert.NotEqual(Color.LightGreen, Ctl("BDI2", fdio).BackColor)
                   Btn("BDO2", fdio).PerformClick()
               End Sub)
            Assert.Equal("3" & vbCr, Heard(vbCr))
        Finally
            Ui(Sub() fdio.Hide())
            ClosePeripheral()
        End Try
    End Sub

    <Fact>
    Public Sub CanFrameDataIsDecodedWithAndWithoutByteReversalAndFramesAreSent()
        Wire(27)
        Dim fcan As Form = CType(GetF("Fcan"), Form)
        Dim c = Function(n As String) Ctl(n, fcan)
        Dim setup = Sub(rev As Boolean)
                        If Not fcan.Visible Then Btn("Bcan").PerformClick()
                        CType(c("CBCH"), ComboBox).SelectedIndex = 1 ' CAN channel 2
                        c("TBP").Text = "27" : c("TBB").Text = "115200" : c("TBadd").Text = "18FEF100" : c("TBStrt").Text = "S6[13]O"
                        CType(c("CBD1"), ComboBox).SelectedIndex = 1 : c("TBBO1").Text = "3" : c("TBIO1").Text = "0" : c("TBBits1").Text = "16"
                        CType(c("CBrev"), CheckBox).Checked = rev
                        CType(c("BSav"), Button).PerformClick()
                    End Sub
        Try
            Ui(Sub()
                   setup(False)
                   Btn("Bcan").PerformClick()
                   CType(c("BOC"), Button).PerformClick()
               End Sub)
            Assert.Equal("S6" & vbCr & "O" & vbCr, Heard("O" & vbCr))
            Send("T18FEF1008AABB1234CCDDEEFF" & vbCr)
            Assert.True(WaitFor(Function() Raw(57) = &H1234))
            ' Frames shorter than the channel's bytes put a CR and the next frame in its range: the
            ' channel keeps its value and the cycle goes on without an error.
            Dim errs = Errors.Count
            Send("T18FEF1002AABB" & vbCr & "T18FEF1002AABB" & vbCr)
            Thread.Sleep(300)
            Assert.True(WaitFor(Function() CType(GetF("CANport2"), SerialPort).BytesToRead = 0))
            Assert.Equal(errs, Errors.Count)
            Assert.Equal(&H1234, Ui(Function() Raw(57)))
            Ui(Sub() setup(True))
            Send("T18FEF1008AABB5678CCDDEEFF" & vbCr)
            Assert.True(WaitFor(Function() Raw(57) = &H7856))
            Ui(Sub()
                   If Not fcan.Visible Then Btn("Bcan").PerformClick()
                   c("TBCmdi").Text = "1122"
                   CType(c("Button1"), Button).PerformClick()
               End Sub)
            Assert.Equal("T18FEF10021122" & vbCr, Heard(vbCr))
        Finally
            Ui(Sub()
                   If Not fcan.Visible Then Btn("Bcan").PerformClick()
                   If c("BOC").Text = "CLOSE" Then CType(c("BOC"), Button).PerformClick()
                   fcan.Hide()
               End Sub)
        End Try
    End Sub
End Class
