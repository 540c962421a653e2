' Stands in for the digital I/O module on peripheral port 5 (PD5, DOWrite). Every interval it
' reports "<input word> <output word>" and nine analogue inputs in volts, space-separated and
' ending in CR (11 fields). Its inputs follow the engine over time: bit 0 is a high-load switch
' (load above 50%), bit 1 a once-a-second pulse, bit 2 a coolant-hot switch (above 80 C), and
' bits 3-7 the option's fixed input word. A decimal number sent to it ending in CR (as DOWrite
' sends) becomes its output word, reported from then on.
' Options: [fixed inputs for bits 3-7 = 0] [interval s = 0.25]
Imports System.Globalization

Namespace Devices
    Public Module Dio
        Public Sub Run(l As Line, o As String())
            Dim fixedIn As Integer = CInt(Opt(o, 0, 0)) And &HF8, dt As Double = Opt(o, 1, 0.25)
            Dim outW As Integer = 0, nextT As Double = 0
            Do
                Dim c = l.Take(10)
                If c IsNot Nothing AndAlso c.Trim() <> "" AndAlso IsNumeric(c.Trim()) Then outW = CInt(Val(c.Trim())) And 65535
                Dim t = l.T
                If t < nextT Then Continue Do
                nextT = t + dt
                Dim inW = fixedIn
                If Engine.Load(t) > 0.5 Then inW = inW Or 1
                If Math.Floor(t) Mod 2 = 0 Then inW = inW Or 2
                If Engine.Coolant(t) > 80 Then inW = inW Or 4
                Dim f As New List(Of String) From {inW.ToString(), outW.ToString()}
                For i = 0 To 8 : f.Add((Engine.Load(t + i) * 10).ToString("0.00", CultureInfo.InvariantCulture)) : Next
                l.Send(String.Join(" ", f) & vbCr)
            Loop
        End Sub
    End Module
End Namespace
