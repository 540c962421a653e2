' Stands in for the fuel-injection controller on peripheral port 6 (PD6). Every interval it sends
' a status line ending in CR: "RPM <rpm> PW <injector pulse ms> AFR <air-fuel ratio> TPS <%>",
' the pulse width computed from the engine's load and speed over time and the mixture target.
' Commands ending in CR: "AFR<target>" sets the air-fuel target (14.7 at start), "TRIM<percent>"
' a fuel trim; each is answered "OK <command>", anything else "ERR <command>".
' Options: [interval s = 0.5]
Imports System.Globalization

Namespace Devices
    Public Module Fic
        Public Sub Run(l As Line, o As String())
            Dim dt As Double = Opt(o, 0, 0.5), nextT As Double = 0, afr As Double = 14.7, trim As Double = 0
            Dim ci = CultureInfo.InvariantCulture
            Do
                Dim c = l.Take(10)
                If c IsNot Nothing Then
                    c = c.Trim().ToUpperInvariant()
                    If c.StartsWith("AFR") AndAlso Val(c.Substring(3)) > 0 Then
                        afr = Val(c.Substring(3)) : l.Send("OK " & c & vbCr)
                    ElseIf c.StartsWith("TRIM") Then
                        trim = Val(c.Substring(4)) : l.Send("OK " & c & vbCr)
                    ElseIf c <> "" Then
                        l.Send("ERR " & c & vbCr)
                    End If
                End If
                Dim t = l.T
                If t < nextT Then Continue Do
                nextT = t + dt
                Dim ld = Engine.Load(t)
                Dim pw = (1 + 12 * ld) * (14.7 / afr) * (1 + trim / 100)
                l.Send("RPM " & Engine.Rpm(t).ToString("0", ci) & " PW " & pw.ToString("0.00", ci) & " AFR " & afr.ToString("0.0", ci) &
                       " TPS " & (100 * ld).ToString("0", ci) & vbCr)
            Loop
        End Sub
    End Module
End Namespace
