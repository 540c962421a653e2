' Stands in for the fuel scale on peripheral port 1 (PD1, protocol 0). Every interval it sends the
' weight on the scale as "  4987.3 g" + CR; the weight falls as the engine burns fuel, at a rate
' that follows the engine's load (full load burns the given g/s). A command "W<grams>" sent to it
' puts that weight on the scale (refill).
' Options: [start weight g = 5000] [interval s = 0.25] [g/s at full load = 4]
Imports System.Globalization

Namespace Devices
    Public Module Fuel
        Public Sub Run(l As Line, o As String())
            Dim w As Double = Opt(o, 0, 5000), dt As Double = Opt(o, 1, 0.25), full As Double = Opt(o, 2, 4)
            Dim last As Double = l.T, nextT As Double = 0
            Do
                Dim c = l.Take(10)
                If c IsNot Nothing AndAlso c.StartsWith("W") Then w = Val(c.Substring(1))
                Dim now = l.T
                w = Math.Max(0, w - full * Engine.Load(now) * (now - last))
                last = now
                If now >= nextT Then
                    l.Send(w.ToString("0.0", CultureInfo.InvariantCulture).PadLeft(8) & " g" & vbCr)
                    nextT = now + dt
                End If
            Loop
        End Sub
    End Module
End Namespace
