' Stands in for the CAN bus adapter (a Lawicel/SLCAN-style serial CAN interface) that CanOpnCls,
' SendCan and main's CAN read talk to. It takes commands ending in CR: "S0".."S8" (bit rate),
' "O" (open the bus), "C" (close), "V" (version), answered with CR, or BELL (7) when not allowed;
' "t<3 hex id><len><data>" and "T<8 hex id><len><data>" send a frame on the bus when it is open,
' answered "z"/"Z" and CR. While the bus is open it sends, every interval, a frame
' "T<id>8<16 hex digits>" + CR for each configured 8-digit id, its data the engine now: bytes 0-1
' rpm, 2-3 speed km/h x100, 4 load %, 5 coolant C + 40 (big-endian), and 6-7 the last two data
' bytes of the most recent frame it was sent.
' Options: [ids = 18FEF100] [interval s = 0.1]
Imports System.Globalization

Namespace Devices
    Public Module Can
        Public Sub Run(l As Line, o As String())
            Dim ids = If(o.Length > 0, o(0), "18FEF100").Split(","c)
            Dim dt As Double = Opt(o, 1, 0.1), nextT As Double = 0
            Dim open As Boolean = False, lastData As String = "0000"
            Do
                Dim c = l.Take(10)
                If c IsNot Nothing Then
                    c = c.Trim()
                    Dim ok As Boolean = True, ack As String = ""
                    If c.Length = 2 AndAlso c(0) = "S"c AndAlso c(1) >= "0"c AndAlso c(1) <= "8"c Then
                        ok = Not open
                    ElseIf c = "O" Then
                        ok = Not open : open = True
                    ElseIf c = "C" Then
                        ok = open : open = False
                    ElseIf c = "V" Then
                        ack = "V1013"
                    ElseIf (c.StartsWith("T") AndAlso c.Length >= 10) OrElse (c.StartsWith("t") AndAlso c.Length >= 5) Then
                        Dim idl = If(c(0) = "T"c, 8, 3), n = CInt(Val(c.Substring(1 + idl, 1)))
                        Dim data = c.Substring(2 + idl)
                        ok = open AndAlso n <= 8 AndAlso data.Length >= 2 * n
                        If ok Then
                            ack = If(c(0) = "T"c, "Z", "z")
                            If n >= 2 Then lastData = data.Substring(2 * n - 4, 4)
                        End If
                    Else
                        ok = False
                    End If
                    l.Send(If(ok, ack & vbCr, Chr(7)))
                End If
                Dim t = l.T
                If Not open OrElse t < nextT Then Continue Do
                nextT = t + dt
                Dim d = CInt(Engine.Rpm(t)).ToString("X4") & CInt(Engine.Speed(t) * 100).ToString("X4") &
                        CInt(100 * Engine.Load(t)).ToString("X2") & CInt(Engine.Coolant(t) + 40).ToString("X2") & lastData
                For Each id In ids
                    l.Send("T" & id & "8" & d & vbCr)
                Next
            Loop
        End Sub
    End Module
End Namespace
