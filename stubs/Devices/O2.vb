' Stands in for the exhaust O2 analyser on peripheral port 3 (PD3). Every interval it sends one
' comma-separated line ending in CR; the readings follow the engine's load over time.
' Mode "o2" (protocol 0, a three-sensor O2 analyser), 16 fields: 0 seconds on, 1 status,
' 2-4 sensor temperatures C, 5-7 heater volts, 8 ambient C, 9 sample flow l/min, 10 pump mA,
' 11-13 O2 vol % of sensors 1-3, 14 their average, 15 pressure kPa.
' Mode "ep5000" (protocol 1, a combustion analyser), 21 fields: 0 flue gas C, 1 phi, 2 status,
' 3 averaging count, 4-12 nine O2 probe temperatures C, 13 air C, 14-17 O2 %, CO ppm, CO2 %,
' NO ppm, 18 sensor block C, 19 exhaust C, 20 remote C.
' Command "P<kPa>" sets the ambient pressure the O2 readings are scaled to (101.3 at start).
' Options: [interval s = 0.5]
Imports System.Globalization

Namespace Devices
    Public Module O2
        Public Sub Run(l As Line, o As String(), ep As Boolean)
            Dim dt As Double = Opt(o, 0, 0.5), nextT As Double = 0, p As Double = 101.3
            Do
                Dim c = l.Take(10)
                If c IsNot Nothing AndAlso c.StartsWith("P") AndAlso Val(c.Substring(1)) > 0 Then p = Val(c.Substring(1))
                Dim t = l.T
                If t < nextT Then Continue Do
                nextT = t + dt
                Dim ld = Engine.Load(t), o2v = (1 + 19 * (1 - ld)) * p / 101.3
                Dim q As New List(Of Double)
                If ep Then
                    q.AddRange({150 + 500 * ld, 0.6 + 0.5 * ld, 0, 10})
                    For i = 1 To 9 : q.Add(700 + 5 * i + 20 * ld) : Next
                    q.AddRange({25, o2v, 50 + 900 * ld * ld, 10 + 4 * ld, 60 + 500 * ld, 45 + 10 * ld, 300 + 600 * ld, 25})
                Else
                    q.AddRange({Math.Floor(t), 0, 740, 742, 745, 12.1, 12.0, 12.2, 25, 2.0, 18 + ld})
                    q.AddRange({o2v * 0.99, o2v * 1.01, o2v, o2v, p})
                End If
                l.Send(String.Join(",", q.Select(Function(v) v.ToString("0.###", CultureInfo.InvariantCulture))) & vbCr)
            Loop
        End Sub
    End Module
End Namespace
