' Stands in for the exhaust emissions analyser on peripheral port 2 (PD2).
' Mode "emis" (protocol 0, a tailpipe analyser): every interval it sends a 36-byte frame starting
' with byte 6 (ACK) that carries its readings as 16-bit little-endian values at the offsets PD2
' reads: CO % x100 at bytes 7-8 (counting from 0), CO2 % x1000 at 9-10, O2 % at 11-12, NOx ppm
' x100 at 15-16, SO2 ppm at 17-18, CH4 ppm x100 at 19-20, exhaust flow CFM x10 at 27-28, and a
' checksum (sum of the others) in byte 35. Command "S" puts it on standby (no frames), "M" back to
' measuring; any other command is answered with a 36-byte NAK frame (first byte 21) that echoes it.
' Mode "gas" (protocol 1, a calibration-gas reference): every interval it sends a text line
' "Gas" followed by 5-character columns CO2 %, CO %, O2 %, NO %, THC ppm, flow CFM and pressure
' kPa, then CR.
' The readings follow the engine's load over time. Options: [interval s = 0.5]
Imports System.Globalization

Namespace Devices
    Public Module Emis
        Public Sub Run(l As Line, o As String(), gas As Boolean)
            Dim dt As Double = Opt(o, 0, 0.5), nextT As Double = 0, measuring As Boolean = True
            Do
                Dim c = l.Take(10)
                If c IsNot Nothing Then
                    If c = "S" Then
                        measuring = False
                    ElseIf c = "M" Then
                        measuring = True
                    ElseIf Not gas Then
                        Dim nak(35) As Byte
                        nak(0) = 21
                        For i = 0 To Math.Min(c.Length, 33) - 1 : nak(1 + i) = CByte(AscW(c(i)) And 255) : Next
                        l.Send(Sum(nak))
                    End If
                End If
                Dim t = l.T
                If measuring AndAlso t >= nextT Then
                    nextT = t + dt
                    Dim ld = Engine.Load(t)
                    Dim co = 0.1 + 2 * ld * ld, co2 = 10 + 4 * ld, o2v = 6 * (1 - ld), nox = 50 + 550 * ld
                    Dim so2 = 2 + 8 * ld, ch4 = 5 + 20 * (1 - ld), flow = 20 + 300 * ld
                    If gas Then
                        l.Send("Gas" & F(co2, "0.00") & F(co, "0.000") & F(o2v, "0.00") & F(nox / 10000, "0.000") &
                               F(ch4 * 3, "0") & F(flow, "0.0") & F(101.3 - 2 * ld, "0.0") & vbCr)
                    Else
                        Dim b(35) As Byte
                        b(0) = 6
                        Put(b, 7, co * 100) : Put(b, 9, co2 * 1000) : Put(b, 11, o2v) : Put(b, 15, nox * 100)
                        Put(b, 17, so2) : Put(b, 19, ch4 * 100) : Put(b, 27, flow * 10)
                        l.Send(Sum(b))
                    End If
                End If
            Loop
        End Sub

        Private Sub Put(b As Byte(), i As Integer, v As Double)
            Dim n As Integer = CInt(Math.Round(v))
            b(i) = CByte(n And 255) : b(i + 1) = CByte((n >> 8) And 255)
        End Sub
        Private Function Sum(b As Byte()) As Byte()
            Dim s As Integer = 0
            For i = 0 To 34 : s += b(i) : Next
            b(35) = CByte(s And 255)
            Return b
        End Function
        Private Function F(v As Double, fmt As String) As String
            Return v.ToString(fmt, CultureInfo.InvariantCulture).PadLeft(5).Substring(0, 5)
        End Function
    End Module
End Namespace
