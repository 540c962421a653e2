' Device stand-ins for the peripherals DM6 talks to over serial ports. Each mode stands in for one
' device (the top of its file says which); it talks over the device end of a socat
' pseudo-terminal pair whose other end, COMn in the program's working directory, the program opens:
'   mono Devices.exe fuel|emis|gas|o2|ep5000|obd|dio|fic|can COMn.dev [options]
Imports System.IO
Imports System.Text
Imports System.Threading

Namespace Devices
    Public Module Program
        Public Function Main(args As String()) As Integer
            If args.Length < 2 Then
                Console.Error.WriteLine("usage: Devices fuel|emis|gas|o2|ep5000|obd|dio|fic|can COMn.dev [options]")
                Return 2
            End If
            Dim l As New Line(args(1))
            Dim o As String() = args.Skip(2).ToArray()
            Select Case args(0).ToLower()
                Case "fuel" : Fuel.Run(l, o)
                Case "emis" : Emis.Run(l, o, False)
                Case "gas" : Emis.Run(l, o, True)
                Case "o2" : O2.Run(l, o, False)
                Case "ep5000" : O2.Run(l, o, True)
                Case "obd" : Obd.Run(l, o)
                Case "dio" : Dio.Run(l, o)
                Case "fic" : Fic.Run(l, o)
                Case "can" : Can.Run(l, o)
                Case Else
                    Console.Error.WriteLine("unknown mode " & args(0))
                    Return 2
            End Select
            Return 0
        End Function

        ''' <summary>Option i as a number, or def when not given.</summary>
        Public Function Opt(o As String(), i As Integer, def As Double) As Double
            If o.Length > i Then Return Double.Parse(o(i), Globalization.CultureInfo.InvariantCulture)
            Return def
        End Function
    End Module

    ''' <summary>
    ''' The engine the devices measure: its load swings between 5% and 95% over a 30 s cycle, and
    ''' the other quantities follow the load.
    ''' </summary>
    Public Module Engine
        Public Function Load(t As Double) As Double
            Return 0.5 + 0.45 * Math.Sin(2 * Math.PI * t / 30)
        End Function
        Public Function Rpm(t As Double) As Double
            Return 800 + 3200 * Load(t)
        End Function
        Public Function Speed(t As Double) As Double
            Return 120 * Load(t)
        End Function
        Public Function Coolant(t As Double) As Double
            Return Math.Min(90, 20 + 2 * t)
        End Function
    End Module

    ''' <summary>
    ''' The device end of a serial line. A reader thread splits what arrives into commands at CR or
    ''' LF; Send writes text or bytes at once.
    ''' </summary>
    Public Class Line
        Private ReadOnly rd As FileStream
        Private ReadOnly wr As FileStream
        Private ReadOnly cmds As New Queue(Of String)
        Private ReadOnly t0 As DateTime = DateTime.Now

        Public Sub New(path As String)
            rd = New FileStream(path, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1)
            wr = New FileStream(path, FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1)
            Dim th As New Thread(AddressOf Reader) With {.IsBackground = True}
            th.Start()
        End Sub

        ''' <summary>Seconds since the device was switched on.</summary>
        Public ReadOnly Property T As Double
            Get
                Return (DateTime.Now - t0).TotalSeconds
            End Get
        End Property

        Private Sub Reader()
            Dim cur As New StringBuilder
            Dim b(255) As Byte
            Do
                Dim n As Integer = rd.Read(b, 0, b.Length)
                If n <= 0 Then Thread.Sleep(20) : Continue Do
                For i = 0 To n - 1
                    Dim c As Char = Chr(b(i))
                    If c = vbCr OrElse c = vbLf Then
                        If cur.Length > 0 Then
                            SyncLock cmds : cmds.Enqueue(cur.ToString()) : End SyncLock
                            Console.WriteLine("<< " & cur.ToString())
                            cur.Clear()
                        End If
                    Else
                        cur.Append(c)
                    End If
                Next
            Loop
        End Sub

        ''' <summary>The next command received, waiting up to ms for one; Nothing if none came.</summary>
        Public Function Take(ms As Integer) As String
            Dim until = DateTime.Now.AddMilliseconds(ms)
            Do
                SyncLock cmds
                    If cmds.Count > 0 Then Return cmds.Dequeue()
                End SyncLock
                Thread.Sleep(5)
            Loop While DateTime.Now < until
            Return Nothing
        End Function

        Public Sub Send(text As String)
            Send(Encoding.ASCII.GetBytes(text))
        End Sub
        Public Sub Send(b As Byte())
            SyncLock wr
                wr.Write(b, 0, b.Length)
                wr.Flush()
            End SyncLock
        End Sub
    End Class
End Namespace
