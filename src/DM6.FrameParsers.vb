Imports System.Globalization

Partial Public Class DM6
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Protocol 0 frame (README, "Controller frames"): "Z" and 27 decimal integers separated by
    ''' single spaces. A frame of any other shape leaves COMok False and changes nothing.
    ''' </summary>
    Private Sub parsold()
        Dim fl() As String = Nothing
        Dim v() As Single = Fields(27, True, NumberStyles.Integer, fl)
        If v IsNot Nothing Then ParsFrame(fl, v)
    End Sub

    ''' <summary>
    ''' Protocol 1 frame: the same 27 fields in hexadecimal, then a checksum field: two hex digits,
    ''' the low seven bits of the sum of the character codes before its separating space.
    ''' </summary>
    Private Sub ParsNew()
        Dim fl() As String = Nothing
        Dim v() As Single = Fields(28, True, NumberStyles.AllowHexSpecifier, fl)
        If v Is Nothing Then Return
        Dim tx As String = String.Join(" ", fl)
        Dim chk As Integer = 0
        For Each c In tx.Substring(0, tx.LastIndexOf(" "c)) : chk += Asc(c) : Next
        If (chk And 127) <> v(28) Then Return
        ParsFrame(fl, v)
    End Sub

    ''' <summary>
    ''' Protocol 2 line (data acquisition, no load or throttle control): "Z" and 17 decimal
    ''' integers: rpm1, torque1, engine rpm, AI1..AI8 (mV), digital in, rpm2, torque2, temperature,
    ''' pressure and humidity (tenths).
    ''' </summary>
    Private Sub parsDAQ()
        Dim v() As Single = Fields(17, False, NumberStyles.Integer, Nothing)
        If v Is Nothing Then Return
        raw(2) = v(1) : raw(3) = v(2) / 10 * If(TrqPol, -1, 1) : raw(8) = v(3)
        For i = 1 To 8 : raw(8 + i) = v(3 + i) / 1000 : Next
        raw(21) = v(12) : raw(26) = v(13) : raw(27) = v(14) / 10
        If AutoWeather Then raw(23) = v(15) / 10 : raw(24) = v(16) / 10 : raw(25) = v(17) / 10
        Derive()
        COMok = True
    End Sub

    ''' <summary>
    ''' Takes the received line out of rxtxt and splits it at single spaces into fl: "Z" and n
    ''' integer fields in the given style, returned by position (1 to n). With modes, fields 6 and 7
    ''' are the load and throttle modes and stay text. Nothing when the line has another shape.
    ''' </summary>
    Private Function Fields(n As Integer, modes As Boolean, style As NumberStyles, ByRef fl() As String) As Single()
        fl = rxtxt.Trim.Split(" "c)
        rxtxt = ""
        If fl.Length <> n + 1 OrElse fl(0) <> "Z" Then Return Nothing
        Dim v(n) As Single, k As Integer
        For i = 1 To n
            If modes AndAlso (i = 6 Or i = 7) Then Continue For
            If Not Integer.TryParse(fl(i), style, Nothing, k) Then Return Nothing
            v(i) = k
        Next
        Return v
    End Function

    ''' <summary>
    ''' Fields of a protocol 0/1 frame into raw(), modes, set points and alarm.
    ''' </summary>
    Private Sub ParsFrame(fl() As String, v() As Single)
        For Each m In {fl(6), fl(7)}
            If m.Length <> 2 OrElse "NC".IndexOf(m(0)) < 0 Then Return
        Next
        ModsD1 = fl(6) : ModsT1 = fl(7) : SPD1 = v(8) : SPT1 = v(9) : alarm = v(10)
        ' Torques come in tenths of N·m after the controller's own tare.
        raw(2) = v(1) : raw(3) = v(2) / 10 * If(TrqPol, -1, 1)
        raw(6) = v(3) / 10 : raw(7) = v(4) / 10 : raw(8) = v(5)
        raw(21) = v(11) : raw(22) = v(12)
        For i = 1 To 8 : raw(8 + i) = v(12 + i) / 1000 : Next
        raw(26) = v(21) : raw(27) = v(22) / 10 : raw(30) = v(23) / 10 : raw(31) = v(24) / 10
        If AutoWeather Then raw(23) = v(25) / 10 : raw(24) = v(26) / 10 : raw(25) = v(27) / 10
        Derive()
        COMok = True
    End Sub

    ''' <summary>
    ''' What the loops read: speeds, accelerations (rad/s²), total torques (dyno torque plus
    ''' inertia times acceleration plus the friction model autofrict fits), powers (W), gear ratio,
    ''' electric power, distance (m) and road speed (km/h).
    ''' </summary>
    Private Sub Derive()
        speed1 = raw(2) : Speed2 = raw(26)
        If AvDT > 0 Then
            Acel1 = (speed1 - Speed1o) * Math.PI / 30 / AvDT
            Acel2 = (Speed2 - Speed2o) * Math.PI / 30 / AvDT
        End If
        Speed1o = speed1 : Speed2o = Speed2
        TrqTtl1 = raw(3) + inert1 * Acel1
        If speed1 > 0 Then TrqTtl1 += Fo1 + FF1 * speed1 + FQ1 * speed1 ^ 2
        TrqTtl2 = raw(27) + inert2 * Acel2
        If Speed2 > 0 Then TrqTtl2 += Fo2 + FF2 * Speed2 + FQ2 * Speed2 ^ 2
        raw(4) = TrqTtl1 : raw(28) = TrqTtl2
        raw(5) = TrqTtl1 * speed1 * Math.PI / 30
        raw(29) = TrqTtl2 * Speed2 * Math.PI / 30
        raw(32) = raw(5) + raw(29)
        If speed1 > 0 Then raw(33) = raw(8) / speed1 Else raw(33) = 0
        If PEch1 >= 1 And PEch1 <= Nch And PEch2 >= 1 And PEch2 <= Nch Then raw(34) = A(PEch1) * A(PEch2) * PEfact + PEofs
        dist1 += speed1 * Math.PI * diam1 * AvDT / 60
        raw(35) = dist1
        raw(36) = speed1 * Math.PI * diam1 * 60 / 1000
    End Sub
End Class
