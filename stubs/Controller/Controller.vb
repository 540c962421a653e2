' Stands in for the dyno controller hardware: run as `mono Controller.exe <port> <protocol>` on
' the far end of the serial line (e.g. ./COM3.dev of a socat pair). It answers the commands the
' program sends in protocol 0, 1 or 2 and, while streaming (V on, v off), sends a frame every
' 100 ms from a plain dyno model (README, "Controller frames"). A line "noise" on its standard
' input corrupts one byte of the next calibration block it sends, as line noise would.
Imports System.Collections.Concurrent
Imports System.IO
Imports System.Threading

Module Controller
    Dim port As FileStream, prot As Integer, inq As New BlockingCollection(Of Integer)
    Dim wlock As New Object, streaming As Boolean = True, noise As Boolean
    ' Model state: speed (rev/min), actual load and throttle (%), modes, set points.
    Dim rpm, load, thr, te, tabs As Double
    Dim modeL As String = "M", modeT As String = "M", ctlL As String = "N", ctlT As String = "N"
    Dim spL, spT, aout As Double, alarm As Integer
    Dim tare1 As Integer, tare2 As Integer, rlf As Integer = 100, rla As Integer = 50, rlm As Integer = 20
    Dim blk(51) As Byte, blk1(88) As Byte, eeprom As String
    Const Zero1 As Double = 2.0, Zero2 As Double = 1.5   ' load-cell zero offsets (N·m)

    Sub Main(args As String())
        Dim path = If(args.Length > 0, args(0), "COM3.dev")
        prot = If(args.Length > 1, CInt(args(1)), 0)
        eeprom = path & ".eeprom"
        Dim init() As Byte = {0, 60, 1, 232, 3, 0, 0, 3, 120, 44, 1, 120, 44, 1, 120, 44, 1, 120, 44, 1, 120, 44, 1, 120, 44, 1, 64, 31, 88, 27, 244, 1, 0, 0}
        Array.Copy(init, blk, init.Length)
        For i = 48 To 51 : blk(i) = 128 : Next
        blk(43) = 128
        If File.Exists(eeprom) Then blk = File.ReadAllBytes(eeprom)
        blk1(1) = 60 : blk1(2) = 60 : blk1(3) = 1 : blk1(14) = 3 : blk1(15) = 232
        port = New FileStream(path, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1)
        Start(Sub()
                  Dim b(0) As Byte
                  Do While port.Read(b, 0, 1) = 1 : inq.Add(b(0)) : Loop
              End Sub)
        Start(Sub()
                  Do
                      Dim l = Console.In.ReadLine()
                      If l Is Nothing Then Exit Do
                      If l.Trim = "noise" Then noise = True
                  Loop
              End Sub)
        Start(AddressOf Commands)
        Do
            Thread.Sleep(100)
            SyncLock wlock
                Stepmodel(0.1)
                If streaming Then Send(Frame())
            End SyncLock
        Loop
    End Sub

    Sub Start(a As ThreadStart)
        Dim t As New Thread(a) With {.IsBackground = True}
        t.Start()
    End Sub

    Sub Send(s As String)
        Dim b = Text.Encoding.ASCII.GetBytes(s)
        SendB(b)
    End Sub
    Sub SendB(b() As Byte)
        SyncLock wlock
            port.Write(b, 0, b.Length) : port.Flush()
        End SyncLock
    End Sub

    Function Take(ms As Integer) As Integer
        Dim b As Integer
        If inq.TryTake(b, ms) Then Return b
        Return -1
    End Function

    ''' <summary>Reads commands: protocol 0 letters with decimal (P road: 12 hex) arguments,
    ''' protocol 1 frames closed by a checksum byte (128..255).</summary>
    Sub Commands()
        Dim cur As String = ""
        Do
            Dim b = Take(50)
            If b < 0 Then
                If cur <> "" Then Exec(cur) : cur = ""
                Continue Do
            End If
            Dim c = Chr(b)
            If prot = 1 Then
                If cur = "" And (c = "v" Or c = "V" Or c = "l") Then
                    Exec(c)
                ElseIf cur = "" And c = "L" Then
                    ReadBlock(blk1, 88)
                ElseIf b >= 128 Then
                    Dim sum = 0
                    For Each ch In cur : sum += Asc(ch) : Next
                    If (sum And 127) + 128 = b Then Exec(cur) Else Console.WriteLine("bad checksum: " & cur)
                    cur = ""
                ElseIf c <> vbLf And c <> vbCr Then
                    cur &= c
                End If
                Continue Do
            End If
            If cur <> "" AndAlso ("0123456789.-".Contains(c) OrElse (cur(0) = "P" AndAlso "ABCDEF".Contains(c))) Then
                cur &= c : Continue Do
            End If
            If cur <> "" Then Exec(cur) : cur = ""
            If c = "L" Then
                ReadBlock(blk, 51)
            ElseIf "MPSTROZ".Contains(c) Then
                cur = c
            ElseIf c <> vbLf And c <> vbCr Then
                Exec(c)
            End If
        Loop
    End Sub

    Sub ReadBlock(dst() As Byte, n As Integer)
        For i = 1 To n
            Dim b = Take(1000)
            If b < 0 Then Return
            dst(i) = b
        Next
        If dst Is blk Then
            rlf = blk(35) + 256 * blk(36) : rla = blk(37) + 256 * blk(38) : rlm = blk(39) + 256 * blk(40)
        End If
        Console.WriteLine("calibration block received")
    End Sub

    Function Hx(s As String) As Double
        Try
            Return Convert.ToInt32(s, 16)
        Catch
            Return 0
        End Try
    End Function

    Sub Exec(cmd As String)
        Console.WriteLine("cmd: " & cmd)
        Dim c = cmd(0), arg = cmd.Substring(1)
        Dim v = If(prot = 1, Hx(arg), Val(arg))
        SyncLock wlock
            Select Case c
                Case "M" : modeL = "M" : ctlL = "C" : spL = v / 10            ' load % (tenths)
                Case "S" : modeL = "S" : ctlL = "C" : spL = v                 ' speed rev/min
                Case "T" : modeL = "T" : ctlL = "C" : spL = If(prot = 1, v / 10, v)   ' torque N·m
                Case "R"
                    modeL = "R" : ctlL = "C" : spL = v                         ' % of road load
                Case "P"
                    If arg.Length = 12 Then
                        rlf = Hx(arg.Substring(0, 4)) : rla = Hx(arg.Substring(4, 4)) : rlm = Hx(arg.Substring(8, 4))
                    Else
                        modeT = "M" : ctlT = "C" : spT = v / 10               ' throttle % (tenths)
                    End If
                Case "m" : modeT = "M" : ctlT = "C" : spT = v / 653           ' protocol 1 throttle %
                Case "s" : modeT = "S" : ctlT = "C" : spT = v / 10
                Case "t" : modeT = "T" : ctlT = "C" : spT = v / 10
                Case "O" : aout = If(prot = 1, Hx(Mid(arg, 2)) / 655.35 * 10, v)
                Case "Z"
                    If arg <> "2" Then tare1 = Counts(tabs + Zero1)
                    If arg <> "1" Then tare2 = Counts(Zero2)
                Case "X" : alarm = alarm Or 1 : ctlL = "N" : ctlT = "N" : spT = 0
                Case "x" : alarm = 0
                Case "v" : streaming = False
                Case "V" : streaming = True
                Case "G" : File.WriteAllBytes(eeprom, blk)
                Case "D"
                    blk(35) = rlf Mod 256 : blk(36) = rlf \ 256 : blk(37) = rla Mod 256 : blk(38) = rla \ 256
                    blk(39) = rlm Mod 256 : blk(40) = rlm \ 256
                    blk(44) = tare1 Mod 256 : blk(45) = tare1 \ 256 : blk(46) = tare2 Mod 256 : blk(47) = tare2 \ 256
                    Dim sum = 0
                    For i = 1 To 51
                        If i <> 43 Then sum += blk(i)
                    Next
                    blk(43) = 128 + (sum And 127)
                    SendBlock(blk, 51)
                Case "l"
                    Dim sum = 0
                    For i = 1 To 87 : sum += blk1(i) : Next
                    blk1(88) = 128 + (sum And 127)
                    SendBlock(blk1, 88)
                Case "p"
                    Dim s = (rlf.ToString("X4") & rla.ToString("X4") & rlm.ToString("X4"))
                    Dim sum = 0
                    For Each ch In s : sum += Asc(ch) : Next
                    Dim b = Text.Encoding.ASCII.GetBytes(s & " ")
                    b(12) = 128 + (sum And 127)
                    SendB(b)
            End Select
        End SyncLock
    End Sub

    Sub SendBlock(src() As Byte, n As Integer)
        Dim b(n - 1) As Byte
        Array.Copy(src, 1, b, 0, n)
        If noise Then b(4) = b(4) Xor 1 : noise = False
        SendB(b)
    End Sub

    Function Counts(nm As Double) As Integer
        Return Math.Max(0, CInt(Math.Round(nm * 10)))
    End Function

    ''' <summary>Plain dyno model: engine torque from throttle, absorber torque from the load
    ''' mode, friction; one inertia of 1 kg·m².</summary>
    Sub Stepmodel(dt As Double)
        Select Case modeT
            Case "M" : thr = spT
            Case "S" : thr += 0.01 * (spT - rpm)
            Case "T" : thr += 0.2 * (spT - te)
        End Select
        If alarm <> 0 Then thr = 0
        thr = Math.Max(0, Math.Min(100, thr))
        te = thr / 100 * 250 * Math.Max(0, 1 - rpm / 7000)
        Dim spin = Math.Min(1, rpm / 300)
        Select Case modeL
            Case "M" : load = spL
            Case "S" : load += 0.05 * (rpm - spL)
            Case "T" : load = spL / 4
            Case "R" : load = spL / 100 * (rlf / 10 + rla / 1000 * rpm + rlm / 1000000.0 * rpm * rpm) / 4
        End Select
        load = Math.Max(0, Math.Min(100, load))
        tabs = load * 4 * spin
        Dim tf = If(rpm > 0, 0.5 + 0.001 * rpm, 0)
        rpm = Math.Max(0, rpm + (te - tabs - tf) * dt * 30 / Math.PI)
        If thr = 0 And rpm < 5 Then rpm = 0
    End Sub

    ''' <summary>One frame; torques in counts after the tares Z took.</summary>
    Function Frame() As String
        Dim di = If(rpm > 0, 1, 0) Or If(alarm <> 0, 2, 0), dout = If(load > 0, 1, 0) Or If(thr > 0, 2, 0)
        Dim spd = If(modeL = "M", spL * 10, spL), spt1 = If(modeT = "M", spT * If(prot = 1, 100, 10), spT)
        If prot = 2 Then
            Dim d = {rpm, Counts(tabs + Zero1) - tare1, rpm * 2.5, thr * 50, load * 50, 0, 0, 0, 0, 0, aout * 5, di, rpm, Counts(Zero2) - tare2, 250, 990, 500}
            Return "Z " & String.Join(" ", d.Select(Function(x) CInt(x).ToString)) & vbCr
        End If
        Dim f = {rpm, Counts(tabs + Zero1) - tare1, load * 10, thr * 10, rpm * 2.5, 0, 0, spd, spt1, alarm, di, dout,
                 thr * 50, load * 50, 0, 0, 0, 0, 0, aout * 5, rpm, Counts(Zero2) - tare2, 0, 0, 250, 990, 500}
        Dim s = "Z " & String.Join(" ", f.Select(Function(x) If(prot = 1, CInt(x).ToString("X"), CInt(x).ToString)))
        Dim parts = s.Split(" "c)
        parts(6) = ctlL & modeL : parts(7) = ctlT & modeT
        s = String.Join(" ", parts)
        If prot = 1 Then
            Dim sum = 0
            For Each ch In s : sum += Asc(ch) : Next
            s &= " " & (sum And 127).ToString("X2")
        End If
        Return s & vbLf
    End Function
End Module
