' Stands in for the OBD-II scanner (an ELM327-style adapter on the car's diagnostic socket) on
' peripheral port 4 (conobd, obdprocess, OBDSend, OBDCheckErr, obdclearerr). It takes commands
' ending in CR (LF ignored) and answers each with its reply, CR, CR and the ">" prompt, echoing
' the command first until "ATE0". AT commands: ATZ (reset, reports the version), ATE0/ATE1 (echo),
' any other AT command "OK". Mode 01 ("01" and up to six PIDs, e.g. "010C0D") answers
' "41 0C 1A F8 0D 32 " with the car's values now for each PID it knows (00 supported PIDs, 01
' status, 04 05 0A 0B 0C 0D 0E 0F 10 11 14 15 33 44), "NO DATA" if none. Mode 03 lists the stored
' trouble codes ("43" and two bytes per code, padded to three codes per line), mode 04 clears them
' ("44"); status PID 01 reports the MIL and the number of codes stored.
' The car's values follow the engine's load over time. Options: [stored codes = P0133,C1321,P0300]
Imports System.Globalization

Namespace Devices
    Public Module Obd
        Private ReadOnly Known As String() = {"01", "04", "05", "0A", "0B", "0C", "0D", "0E", "0F", "10", "11", "14", "15", "33", "44"}

        Public Sub Run(l As Line, o As String())
            Dim codes As New List(Of String)((If(o.Length > 0, o(0), "P0133,C1321,P0300")).Split(","c).Where(Function(s) s <> ""))
            Dim echo As Boolean = True
            Do
                Dim raw = l.Take(100)
                If raw Is Nothing Then Continue Do
                Dim c = raw.Replace(" ", "").ToUpperInvariant()
                Dim r As String
                If c.StartsWith("AT") Then
                    r = "OK"
                    If c = "ATZ" Then r = "ELM327 v1.5" : echo = True
                    If c = "ATE0" Then echo = False
                    If c = "ATE1" Then echo = True
                ElseIf c.StartsWith("01") AndAlso c.Length >= 4 Then
                    r = "41"
                    For i = 2 To c.Length - 2 Step 2
                        Dim p = c.Substring(i, 2), d = PidData(p, l.T, codes.Count)
                        If d IsNot Nothing Then r &= " " & p & d
                    Next
                    If r = "41" Then r = "NO DATA"
                ElseIf c = "03" Then
                    r = "43"
                    For Each dtc In codes : r &= " " & Encode(dtc) : Next
                    For i = codes.Count To CInt(Math.Ceiling(Math.Max(codes.Count, 1) / 3.0)) * 3 - 1 : r &= " 00 00" : Next
                ElseIf c = "04" Then
                    codes.Clear()
                    r = "44"
                Else
                    r = "?"
                End If
                ' As an ELM327 does, each data byte of a reply ("41 ...", "43 ...", "44") ends with a space.
                If r.StartsWith("4") Then r &= " "
                l.Send(If(echo, raw & vbCr, "") & r & vbCr & vbCr & ">")
            Loop
        End Sub

        ''' <summary>The data bytes (" A B ...") for a mode 01 PID at time t, Nothing if unknown.</summary>
        Private Function PidData(p As String, t As Double, ncodes As Integer) As String
            Dim ld = Engine.Load(t)
            Select Case p
                Case "00"
                    Dim m As UInteger = 0
                    For Each k In Known
                        Dim n = Convert.ToInt32(k, 16)
                        If n >= 1 AndAlso n <= 32 Then m = m Or (1UI << (32 - n))
                    Next
                    Return B(m >> 24) & B(m >> 16) & B(m >> 8) & B(m)
                Case "01" : Return B(If(ncodes > 0, 128, 0) + Math.Min(ncodes, 127)) & B(&H7) & B(&HE5) & B(0)
                Case "04" : Return B(ld * 255)
                Case "05" : Return B(Engine.Coolant(t) + 40)
                Case "0A" : Return B((300 + 60 * ld) / 3)
                Case "0B" : Return B(30 + 70 * ld)
                Case "0C" : Return W(Engine.Rpm(t) * 4)
                Case "0D" : Return B(Engine.Speed(t))
                Case "0E" : Return B((10 + 20 * ld + 64) * 2)
                Case "0F" : Return B(25 + 10 * ld + 40)
                Case "10" : Return W((2 + 150 * ld) * 100)
                Case "11" : Return B((0.1 + 0.8 * ld) * 255)
                Case "14", "15" : Return B((0.45 + 0.4 * Math.Sin(2 * Math.PI * t)) * 200) & B(128)
                Case "33" : Return B(101)
                Case "44" : Return W((1.05 - 0.1 * ld) * 32768)
            End Select
            Return Nothing
        End Function

        Private Function B(v As Double) As String
            Return " " & (CLng(Math.Floor(v)) And 255).ToString("X2")
        End Function
        Private Function W(v As Double) As String
            Dim n = CInt(Math.Floor(v)) And 65535
            Return B(n >> 8) & B(n And 255)
        End Function

        ''' <summary>SAE code "P0133" as its two bytes "01 33": letter (P C B U) and first digit in the top nibble.</summary>
        Private Function Encode(dtc As String) As String
            Dim hi = "PCBU".IndexOf(Char.ToUpperInvariant(dtc(0))) * 4 + Val(dtc(1))
            Return hi.ToString("X") & dtc(2) & " " & dtc.Substring(3, 2)
        End Function
    End Module
End Namespace
