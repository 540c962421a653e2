' Stands in for the remote dyno server that the program's ONLINE link (Fcom, DM6.DefaultsComsAndServer.vb) connects to.
' Listens on 127.0.0.1 at the IPort of the calibration file (or the port given), and:
' - takes "/CONNECT|DM<code>" and answers "/SELECT|<dynos>": the dyno it plays plus the codes of
'   the other connected clients;
' - takes the client's "/SELECT|<dyno>" answer; a client that chose the played dyno gets its "Z"
'   data frames every 200 ms, computed by a small dyno model from the commands that client sends
'   (ComOut's protocol 0 forms: M, P, S, T, R, X/x);
' - a client in transmit mode forwards its controller lines: they are relayed to the clients that
'   chose that client's code, and their commands are passed on to it;
' - relays "/MESSAGE|" text from a client to the others, and sends each line typed on its own
'   standard input to every client as "/MESSAGE|";
' - takes "/DISCONNECT|DM" and closes that client.
' Usage: mono DynoServer.exe [calibration file or port] [name of the played dyno]
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Module Server
    Class Client
        Public Tcp As TcpClient
        Public Code As String = ""
        Public Sel As String = ""
    End Class

    ''' <summary>The played dyno: load mode and set points from the commands, speed from a torque balance.</summary>
    Class Dyno
        Public Name As String
        Public LMode As String = "M"
        Public LSet As Double
        Public Ttl As Double
        Public Rpm As Double
        Public Trq As Double
        Public LSrc As String = "N"
        Public TSrc As String = "N"
        Public Alarm As Integer

        Public Sub Command(c As String)
            Dim v As Double = Val(c.Substring(1))
            Select Case c.Substring(0, 1)
                Case "P" : Ttl = Math.Max(0, Math.Min(100, v / 10)) : TSrc = "C"
                Case "M" : LMode = "M" : LSet = v / 10 : LSrc = "C"
                Case "S", "T", "R" : LMode = c.Substring(0, 1) : LSet = v : LSrc = "C"
                Case "X" : Alarm = 1
                Case "x" : Alarm = 0
            End Select
        End Sub

        Public Sub [Step](dt As Double)
            Dim te As Double = 3.0 * Ttl * Math.Max(0, 1 - Rpm / 8000)
            Select Case LMode
                Case "M" : Trq = LSet / 100 * 400 * Math.Min(1, Rpm / 1000)
                Case "S" : Trq = te + 0.2 * (Rpm - LSet)
                Case "T" : Trq = LSet
                Case "R" : Trq = LSet / 100 * 0.00002 * Rpm * Rpm
            End Select
            Trq = Math.Max(0, Math.Min(500, Trq))
            Rpm = Math.Max(0, Math.Min(10000, Rpm + (te - Trq) / 0.5 * dt * 60 / (2 * Math.PI)))
        End Sub

        ''' <summary>
        ''' A protocol 0 data frame (README, "Controller frames"): "Z" and 27 decimal integers:
        ''' rpm1, torque1 (0.1 N·m), load1, throttle1 (0.1 %), engine rpm, load and throttle modes,
        ''' their set points, alarm, digital in/out, AI1..AI8 (mV), the second dyno's four, weather.
        ''' </summary>
        Public Function Frame() As String
            Dim i = Function(x As Double) CInt(Math.Round(x)).ToString()
            Dim f As New List(Of String) From {i(Rpm), i(Trq * 10), i(Trq / 4 * 10), i(Ttl * 10), i(Rpm),
                                               LSrc & LMode, TSrc & "M", i(If(LMode = "M", LSet * 10, LSet)), i(Ttl * 10), Alarm.ToString, "0", "0"}
            For k = 1 To 8 : f.Add(i(Ttl * 50)) : Next
            f.AddRange({"0", "0", "0", "0", "250", "1013", "500"})
            Return "Z " & String.Join(" ", f)
        End Function
    End Class

    ReadOnly Clients As New List(Of Client)
    Dim Played As Dyno

    Sub Main(args() As String)
        Dim port As Integer = 8999
        Dim a0 As String = If(args.Length > 0, args(0), "C:\Focus\DM6Cal.CSV")
        If File.Exists(a0) Then
            For Each l In File.ReadAllLines(a0)
                If l.StartsWith("IPort,") Then port = CInt(Val(l.Substring(6)))
            Next
        ElseIf Val(a0) > 0 Then
            port = CInt(Val(a0))
        End If
        Played = New Dyno With {.Name = If(args.Length > 1, args(1), "DYNO1")}
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("LISTENING 127.0.0.1:" & port & " playing " & Played.Name)
        Dim t As New Thread(AddressOf Ticker) With {.IsBackground = True} : t.Start()
        Dim s As New Thread(AddressOf Typed) With {.IsBackground = True} : s.Start()
        Do
            Dim c As New Client With {.Tcp = listener.AcceptTcpClient()}
            SyncLock Clients : Clients.Add(c) : End SyncLock
            Dim r As New Thread(Sub() Reader(c)) With {.IsBackground = True} : r.Start()
        Loop
    End Sub

    Sub Send(c As Client, msg As String)
        Try
            Dim b = Encoding.UTF8.GetBytes(msg)
            SyncLock c : c.Tcp.GetStream().Write(b, 0, b.Length) : End SyncLock
        Catch ex As Exception
        End Try
    End Sub

    Function Others(c As Client) As List(Of Client)
        SyncLock Clients : Return Clients.Where(Function(o) o IsNot c).ToList() : End SyncLock
    End Function

    Sub Ticker()
        Do
            Thread.Sleep(200)
            Dim fr As String
            SyncLock Played : Played.Step(0.2) : fr = Played.Frame() : End SyncLock
            SyncLock Clients
                For Each c In Clients.Where(Function(o) o.Sel = Played.Name).ToList() : Send(c, fr) : Next
            End SyncLock
        Loop
    End Sub

    Sub Typed()
        Do
            Dim l = Console.ReadLine()
            If l Is Nothing Then Return
            SyncLock Clients
                For Each c In Clients.ToList() : Send(c, "/MESSAGE|" & l) : Next
            End SyncLock
        Loop
    End Sub

    ''' <summary>
    ''' "|" messages arrive with no terminator: each runs to the next "/" message or CR. Other
    ''' text (commands, forwarded controller lines) ends at CR.
    ''' </summary>
    Sub Reader(c As Client)
        Dim buf As String = ""
        Dim rb(4095) As Byte
        Dim n As Integer
        Dim open As Boolean = True
        Do While open
            Try
                n = c.Tcp.GetStream().Read(rb, 0, rb.Length)
            Catch ex As Exception
                n = 0
            End Try
            If n <= 0 Then Exit Do
            buf &= Encoding.UTF8.GetString(rb, 0, n)
            Do While open AndAlso buf <> ""
                Dim e As Integer
                If buf.StartsWith("/") Then
                    e = {buf.IndexOf(vbCr), buf.IndexOf("/CONNECT|", 1), buf.IndexOf("/DISCONNECT|", 1),
                         buf.IndexOf("/SELECT|", 1), buf.IndexOf("/MESSAGE|", 1), buf.Length}.Where(Function(x) x > 0).Min()
                Else
                    e = buf.IndexOf(vbCr)
                    If e < 0 Then Exit Do
                End If
                Dim msg = buf.Substring(0, e).Trim(ChrW(10))
                buf = buf.Substring(e).TrimStart(ChrW(13), ChrW(10))
                open = Handle(c, msg)
            Loop
        Loop
        SyncLock Clients : Clients.Remove(c) : End SyncLock
        c.Tcp.Close()
        Console.WriteLine("CLOSED " & c.Code)
    End Sub

    ''' <summary>Acts on one message; False once the client has disconnected.</summary>
    Function Handle(c As Client, msg As String) As Boolean
        Console.WriteLine("RX " & c.Code & ": " & msg)
        If msg.StartsWith("/CONNECT|DM") Then
            c.Code = msg.Substring(11)
            Dim names As New List(Of String) From {Played.Name}
            names.AddRange(Others(c).Select(Function(o) o.Code).Where(Function(s) s <> ""))
            Send(c, "/SELECT|" & String.Join(",", names))
        ElseIf msg.StartsWith("/DISCONNECT|") Then
            Return False
        ElseIf msg.StartsWith("/SELECT|") Then
            c.Sel = msg.Substring(8)
        ElseIf msg.StartsWith("/MESSAGE|") Then
            For Each o In Others(c) : Send(o, "/MESSAGE|" & c.Code & ": " & msg.Substring(9)) : Next
        ElseIf msg.StartsWith("Z") AndAlso msg.Split(" "c).Length >= 12 Then
            ' A transmitting client's controller line: relayed to the clients that chose it.
            For Each o In Others(c).Where(Function(x) x.Sel = c.Code) : Send(o, msg) : Next
        ElseIf msg <> "" Then
            If c.Sel = Played.Name Then
                SyncLock Played : Played.Command(msg) : End SyncLock
            Else
                For Each o In Others(c).Where(Function(x) x.Code = c.Sel) : Send(o, msg & vbCr) : Next
            End If
        End If
        Return True
    End Function
End Module
