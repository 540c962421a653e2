' Sends controller calibration values over the serial port and builds a road-settings packet
' string. When the calibration form raises its send event, send reads the form's text boxes, check
' boxes and shared fields into the shared contcal table, using one of two byte layouts chosen by
' Prot. It then adds a checksum and copies the bytes into a local buffer whose first byte is 76
' ("L"). Each byte is checked against testb and every difference is logged. The block is written
' between "v" and "V" commands, and SetRoad separately stores a "P" packet of three 4-digit hex
' values in SC.
Imports System.Threading
Imports System.IO.Ports

Partial Public Class DM6
    Inherits System.Windows.Forms.Form

#Region "Others"
    ''' <summary>
    ''' Runs on the form's CalSend event. Values entered on the form are clamped or split into
    ''' bytes, so the text boxes are sometimes rewritten with the value actually sent.
    ''' </summary>
    Private Sub send() Handles Fcals.CalSend
        Dim testc(0 To 100) As Byte
        Dim xv(0 To 2) As Byte
        Dim chksum As Integer
        Dim zz As Integer
        Dim iz As String
        Dim k As Integer
        Dim t As Integer
        Dim x As Single, y As Single
        Dim Errx As Integer

        zz = 0
        ' Prot 0 writes a 52-byte block (marker plus entries 1–51), and Prot 1 writes an 89-byte
        ' block (marker plus entries 1–88 with the checksum last).
        Select Case Prot
            Case 0
                contcal(1) = Val(Fcals.TBppr1.Text)
                contcal(2) = Val(Fcals.TBPPR3.Text)
                ' Pulses-per-rev values are held to 1..255, and the text box is rewritten so the
                ' form shows what is sent.
                If contcal(1) < 1 Then ' always be at least 1 ppr
                    contcal(1) = 1
                    Fcals.TBppr1.Text = "1"
                End If
                If contcal(2) < 1 Then
                    contcal(2) = 1
                    Fcals.TBPPR3.Text = "1"
                End If
                If contcal(1) > 255 Then
                    contcal(1) = 255
                    Fcals.TBppr1.Text = "255"
                End If
                If contcal(2) > 255 Then
                    contcal(2) = 255
                    Fcals.TBPPR3.Text = "255"
                End If
                ' Protocol 0 stores 16-bit values low byte first: 1000 gives 3 in entry 4 and 1000
                ' − 768 = 232 in entry 3.
                contcal(4) = Int(Val(Fcals.TBTcal1.Text) / 256)
                contcal(3) = Val(Fcals.TBTcal1.Text) - 256 * contcal(4)
                ' The upper bits of entry 7 are kept and the low three are replaced by the
                ' duration. Bits 3–5 are then cleared and set from the three check boxes. Example:
                ' 197 with duration 3 gives 192 + 3 = 195 (0xC3), and a checked CBTS makes it
                ' 0xCB.
                contcal(7) = Int(contcal(7) / 8) * 8 + Val(Fcals.TBDP.Text) ' only change Duration part
                contcal(7) = contcal(7) And &HC7
                If Fcals.CBTS.Checked = True Then
                    contcal(7) = contcal(7) + 8
                End If
                If Fcals.CBPS.Checked = True Then
                    contcal(7) = contcal(7) + 16
                End If
                If Fcals.CBTP1.Checked = True Then
                    contcal(7) = contcal(7) + 32
                End If
                ' Splits a 32-bit value with the most significant byte in entry 33 and the least
                ' in entry 30. For 100000 the bytes are 0, 1, 134, 160 (0x000186A0).
                t = Val(Fcals.TBALT1.Text)
                k = Int(t / &H1000000)
                contcal(33) = k
                t = t - &H1000000 * k
                k = Int(t / &H10000)
                contcal(32) = k
                t = t - &H10000 * k
                k = Int(t / 256)
                contcal(31) = k
                t = t - 256 * k
                contcal(30) = t
                contcal(27) = Int(Val(Fcals.TBMAXR1.Text) / 256)
                contcal(26) = Val(Fcals.TBMAXR1.Text) - 256 * contcal(27)
                contcal(29) = Int(Val(Fcals.TBALR1.Text) / 256)
                contcal(28) = Val(Fcals.TBALR1.Text) - 256 * contcal(29)
                ' Denom leaves its result in the shared num, Den1 and Den2, so each triple must be
                ' copied before the next Denom call overwrites it.
                Denom(Val(Fcals.TBSKP1.Text))
                contcal(8) = num
                contcal(9) = Den1
                contcal(10) = Den2
                Console.WriteLine(Fcals.TBSKP1.Text & " Converts to: Kp=" & Str(num) & " 256: " & Str(Den2) + " + " + Str(Den1))
                Denom(Val(Fcals.TBSKI1.Text))
                contcal(11) = num
                contcal(12) = Den1
                contcal(13) = Den2

                Denom(Val(Fcals.TBSKD1.Text))
                contcal(14) = num
                contcal(15) = Den1
                contcal(16) = Den2
                Denom(Val(Fcals.TBTKP1.Text))
                contcal(17) = num
                contcal(18) = Den1
                contcal(19) = Den2
                Denom(Val(Fcals.TBTKI1.Text))
                contcal(20) = num
                contcal(21) = Den1
                contcal(22) = Den2
                Denom(Val(Fcals.TBTKD1.Text))
                contcal(23) = num
                contcal(24) = Den1
                contcal(25) = Den2
                contcal(36) = Int(Val(Fcals.TBRLF1.Text) / 256)
                contcal(35) = Val(Fcals.TBRLF1.Text) - 256 * contcal(36)
                contcal(38) = Int(Val(Fcals.TBRLA1.Text) / 256)
                contcal(37) = Val(Fcals.TBRLA1.Text) - 256 * contcal(38)
                contcal(40) = Int(Val(Fcals.TBRLM1.Text) / 256)
                contcal(39) = Val(Fcals.TBRLM1.Text) - 256 * contcal(40)
                ' Volts are scaled to 255 counts per 4.096 V and truncated: 2.048 gives Int(127.5)
                ' = 127.
                contcal(48) = Int(Val(Fcals.TBV12.Text) * 255 / 4.096)
                contcal(49) = Int(Val(Fcals.TBV11.Text) * 255 / 4.096)
                contcal(50) = Int(Val(Fcals.TBV32.Text) * 255 / 4.096)
                contcal(51) = Int(Val(Fcals.TBV31.Text) * 255 / 4.096)
                chksum = 0
                ' The sum runs over entries 1 through 93 and skips entry 43, the slot that
                ' receives the checksum.
                For i = 1 To 2 * 45 + 3 '(L + 3) 3 ahead because cks is the first type byte, after cks and Tplsmin
                    If i <> 43 Then
                        chksum = chksum + contcal(i)
                    End If
                Next i
                ' Entry 43 becomes a flagged checksum only if its high bit is already set, and
                ' otherwise it is cleared. A sum of 1000 gives 1000 And 127 = 104, so 128 + 104 =
                ' 232.
                If contcal(43) > 127 Then contcal(43) = &H80 + (chksum And &H7F) Else contcal(43) = 0
                ' Copies the outgoing bytes into testc and counts zero entries. Each byte that
                ' differs from testb is logged with its index and both values.
                For i = 1 To 51
                    testc(i) = contcal(i)
                    If contcal(i) = 0 Then
                        zz = zz + 1
                    End If
                    If testb(i) <> contcal(i) Then
                        Console.WriteLine("Different from read at " & Str(i) & " Byte: " & Str(contcal(i)) & "  Ori: " & Str(testb(i)))
                    End If
                Next i
                ' More than 30 zero bytes asks for confirmation first. UCase lets "y" or "yes" in
                ' any case pass, and any other answer skips the block writes.
                If zz > 30 Then
                    iz = InputBox("Calibrations appear to be INVALID (" & Str(zz) & ") are Zero's. Continue to SAVE?", "Controller Values Check", "YES")
                    iz = UCase(iz)
                    If iz = "Y" Or iz = "YES" Then
                        ' The "v" command precedes the block. The 50 ms and 100 ms pauses space
                        ' the command, the data and the closing "V" on the line.
                        COMport.WriteLine("v")
                        Thread.Sleep(50)
                        testc(0) = 76 ' L
                        COMport.Write(testc, 0, 52)
                        Thread.Sleep(100)
                    End If
                Else
                    Console.WriteLine("SENDING CONTROLLER CALS")
                    COMport.WriteLine("v")
                    Thread.Sleep(50)
                    testc(0) = 76 ' L
                    COMport.Write(testc, 0, 52)
                    Thread.Sleep(100)
                    Beep()
                End If
                ' "V" is sent whether or not the block was written.
                COMport.WriteLine("V")
            Case 1
                ' Protocol 1 clamps three pulses-per-rev values to 1..255, each written back to
                ' its text box.
                contcal(1) = Val(Fcals.TBppr1.Text)
                contcal(2) = Val(Fcals.TBPPR2.Text)
                contcal(3) = Val(Fcals.TBPPR3.Text)

                If contcal(1) < 1 Then ' always be at least 1 ppr
                    contcal(1) = 1
                    Fcals.TBppr1.Text = "1"
                End If
                If contcal(2) < 1 Then ' always be at least 1 ppr
                    contcal(2) = 1
                    Fcals.TBPPR2.Text = "1"
                End If
                If contcal(3) < 1 Then ' always be at least 1 ppr
                    contcal(3) = 1
                    Fcals.TBPPR3.Text = "1"
                End If
                If contcal(1) > 255 Then
                    contcal(1) = 255
                    Fcals.TBppr1.Text = "255"
                End If
                If contcal(2) > 255 Then
                    contcal(2) = 255
                    Fcals.TBPPR2.Text = "255"
                End If
                If contcal(3) > 255 Then
                    contcal(3) = 255
                    Fcals.TBPPR3.Text = "255"
                End If
                ' The second voltage of each pair is one count above the truncated scale: 2.048 V
                ' gives 127 + 1 = 128, while its partner gives 127.
                contcal(4) = Int(Val(Fcals.TBV12.Text) * 255 / 4.096) + 1
                contcal(5) = Int(Val(Fcals.TBV11.Text) * 255 / 4.096)
                contcal(6) = Int(Val(Fcals.TBV22.Text) * 255 / 4.096) + 1
                contcal(7) = Int(Val(Fcals.TBV21.Text) * 255 / 4.096)
                contcal(8) = Int(Val(Fcals.TBV32.Text) * 255 / 4.096) + 1
                contcal(9) = Int(Val(Fcals.TBV31.Text) * 255 / 4.096)
                contcal(10) = RPM1a
                contcal(11) = RPM2a
                contcal(12) = RPM3a
                ' Packs the duration value with bit 3 from CBTP1 and bit 4 from CBTP2. Duration 2
                ' with both boxes checked gives 2 + 8 + 16 = 26.
                contcal(13) = Val(Fcals.TBDP.Text) + If(Fcals.CBTP1.Checked, 8, 0) + If(Fcals.CBTP2.Checked, 16, 0)
                ' Protocol 1 stores 16-bit values high byte first, so 1000 gives 3 in entry 14 and
                ' 232 in entry 15.
                contcal(14) = Int(Val(Fcals.TBTcal1.Text) / 256)
                contcal(15) = Val(Fcals.TBTcal1.Text) - 256 * contcal(14)
                contcal(16) = Int(Val(Fcals.TBTcal2.Text) / 256)
                contcal(17) = Val(Fcals.TBTcal2.Text) - 256 * contcal(16)
                ' The tare values go least significant byte first: entry 21 gets the top byte of
                ' T1Tare and entry 18 the bottom byte. The text-box 32-bit values further down use
                ' the opposite order.
                t = Val(T1Tare)
                k = Int(t / &H1000000)
                contcal(21) = k
                t = t - &H1000000 * k
                k = Int(t / &H10000)
                contcal(20) = k
                t = t - &H10000 * k
                k = Int(t / 256)
                contcal(19) = k
                t = t - 256 * k
                contcal(18) = t
                t = Val(T2Tare)
                k = Int(t / &H1000000)
                contcal(25) = k
                t = t - &H1000000 * k
                k = Int(t / &H10000)
                contcal(24) = k
                t = t - &H10000 * k
                k = Int(t / 256)
                contcal(23) = k
                t = t - 256 * k
                contcal(22) = t

                contcal(26) = T1a
                contcal(27) = T2a
                contcal(28) = DutyCfg
                ' Masking with &HFF00 and dividing by 256 gives the high byte, and subtracting 256
                ' times it gives the low byte. D1Max = 1000 (0x03E8) gives 3 and 232.
                contcal(29) = (D1Max And &HFF00) / &H100
                contcal(30) = D1Max - &H100 * contcal(29)
                contcal(31) = (D1Min And &HFF00) / &H100
                contcal(32) = D1Min - &H100 * contcal(31)
                contcal(33) = (D2Max And &HFF00) / &H100
                contcal(34) = D2Max - &H100 * contcal(33)
                contcal(35) = (D2Min And &HFF00) / &H100
                contcal(36) = D2Min - &H100 * contcal(35)
                contcal(37) = (TPSMax And &HFF00) / &H100
                contcal(38) = TPSMax - &H100 * contcal(37)
                contcal(39) = (TPSMin And &HFF00) / &H100
                contcal(40) = TPSMin - &H100 * contcal(39)
                contcal(41) = (Val(Fcals.TBALR1.Text) And &HFF00) / &H100
                contcal(42) = Val(Fcals.TBALR1.Text) - &H100 * contcal(41)
                contcal(43) = (Val(Fcals.TBMaxR2.Text) And &HFF00) / &H100
                contcal(44) = Val(Fcals.TBMaxR2.Text) - &H100 * contcal(43)
                contcal(45) = (RPM3Al And &HFF00) / &H100
                contcal(46) = RPM3Al - &H100 * contcal(45)
                ' TBALT1 and TBMaxT2 go most significant byte first into entries 47–50 and 51–54.
                t = Val(Fcals.TBALT1.Text)
                k = Int(t / &H1000000)
                contcal(47) = k
                t = t - &H1000000 * k
                k = Int(t / &H10000)
                contcal(48) = k
                t = t - &H10000 * k
                k = Int(t / 256)
                contcal(49) = k
                t = t - 256 * k
                contcal(50) = t
                t = Val(Fcals.TBMaxT2.Text)
                k = Int(t / &H1000000)
                contcal(51) = k
                t = t - &H1000000 * k
                k = Int(t / &H10000)
                contcal(52) = k
                t = t - &H10000 * k
                k = Int(t / 256)
                contcal(53) = k
                t = t - 256 * k
                contcal(54) = t
                contcal(55) = StalLd
                contcal(56) = StalT
                contcal(57) = AlCfg
                contcal(58) = (Val(Fcals.TBMAXR1.Text) And &HFF00) / &H100
                contcal(59) = Val(Fcals.TBMAXR1.Text) - &H100 * contcal(58)

                ' Each gain is sent as a mantissa byte plus an exponent byte from exfac, where
                ' mantissa = value × 10^exponent. The exponent is replaced by 4 only after the
                ' mantissa is computed, so a zero exponent still yields an unscaled mantissa. If
                ' exfac returned 2 for 0.25, the bytes would be 25 and 2.
                x = Val(Fcals.TBSKP1.Text)
                y = exfac(x)
                contcal(63) = y
                contcal(60) = x * 10 ^ contcal(63)
                If contcal(63) = 0 Then contcal(63) = 4
                x = Val(Fcals.TBSKI1.Text)
                y = exfac(x)
                contcal(64) = y
                contcal(61) = x * 10 ^ contcal(64)
                If contcal(64) = 0 Then contcal(64) = 4
                x = Val(Fcals.TBSKD1.Text)
                y = exfac(x)
                contcal(65) = y
                contcal(62) = x * 10 ^ contcal(65)
                If contcal(65) = 0 Then contcal(65) = 4
                x = Val(Fcals.TBKPT.Text)
                y = exfac(x)
                contcal(69) = y
                contcal(66) = x * 10 ^ contcal(69)
                If contcal(69) = 0 Then contcal(69) = 4
                x = Val(Fcals.TBKIT.Text)
                y = exfac(x)
                contcal(70) = y
                contcal(67) = x * 10 ^ contcal(70)
                If contcal(70) = 0 Then contcal(70) = 4
                x = Val(Fcals.TBKDT.Text)
                y = exfac(x)
                contcal(71) = y
                contcal(68) = x * 10 ^ contcal(71)
                If contcal(71) = 0 Then contcal(71) = 4

                ' Same most-significant-first split, this time reusing the stored bytes: 100000
                ' gives 0, 1, 134, 160 in entries 72–75.
                t = Val(Fcals.TBMaxT1.Text)
                contcal(72) = Int(t / &H1000000)
                t = t - contcal(72) * 16777216.0
                contcal(73) = Int(t / &H10000)
                t = t - contcal(73) * 65536.0
                contcal(74) = Int(t / &H100)
                t = t - contcal(74) * &H100
                contcal(75) = t
                x = Val(Fcals.TBTKP1.Text)
                y = exfac(x)
                contcal(79) = y
                contcal(76) = x * 10 ^ contcal(79)
                If contcal(79) = 0 Then contcal(79) = 4
                x = Val(Fcals.TBTKI1.Text)
                y = exfac(x)
                contcal(80) = y
                contcal(77) = x * 10 ^ contcal(80)
                If contcal(80) = 0 Then contcal(80) = 4
                x = Val(Fcals.TBTKD1.Text)
                contcal(81) = exfac(x)
                contcal(78) = x * 10 ^ contcal(81)
                If contcal(81) = 0 Then contcal(81) = 4

                x = Val(Fcals.TBTTTkP.Text)
                y = exfac(x)
                contcal(85) = y
                contcal(82) = x * 10 ^ contcal(85)
                If contcal(85) = 0 Then contcal(85) = 4
                x = Val(Fcals.TBTTTkI.Text)
                y = exfac(x)
                contcal(86) = y
                contcal(83) = x * 10 ^ contcal(86)
                If contcal(86) = 0 Then contcal(86) = 4
                x = Val(Fcals.TBTTTkd.Text)
                y = exfac(x)
                contcal(87) = y
                contcal(84) = x * 10 ^ contcal(87)
                If contcal(87) = 0 Then contcal(87) = 4
                chksum = 0
                ' This checksum includes the "L" marker at entry 0. The sum of entries 0–87 is
                ' masked to seven bits and stored in entry 88 with the high bit set, so 1000
                ' becomes 128 + 104 = 232.
                contcal(0) = 76
                testc(0) = 76
                For i = 0 To 87
                    chksum = chksum + contcal(i)
                Next i
                chksum = chksum And &H7F
                contcal(88) = &H80 + chksum

                Console.WriteLine("Check Sum: " & chksum.ToString())
                'Begin Testing
                For i = 1 To 88
                    testc(i) = contcal(i)
                    If contcal(i) = 0 Then
                        zz = zz + 1
                    End If
                    If testb(i) <> contcal(i) Then
                        Errx = Errx + 1
                        Console.WriteLine(Str(Errx) & " SEND BYTE (" & Str(i) & ")  Value: " & Str(contcal(i)) & "  Ori was: " & Str(testb(i)))
                    End If
                Next i
                ' Here the zero threshold is 60 of 88 bytes. The commands use Write, so no line
                ' ending follows "v" or "V", unlike protocol 0.
                If zz > 60 Then
                    iz = InputBox("Calibrations appear to be INVALID (" & Str(zz) & ") are Zero's. Continue to SAVE?", "Controller Values Check", "YES")
                    iz = UCase(iz)
                    If iz = "Y" Or iz = "YES" Then
                        COMport.Write("v")
                        Thread.Sleep(50)
                        COMport.Write(testc, 0, 89)
                        Thread.Sleep(100)
                    End If
                Else
                    COMport.Write("v")
                    Thread.Sleep(50)
                    COMport.Write(testc, 0, 89)
                    Thread.Sleep(100)
                    Beep()
                End If
                ' The closing "V" goes out even when the user declined the save.
                COMport.Write("V")
        End Select
        'Send L and all bytes

    End Sub
    ''' <summary>
    ''' Builds "P" followed by three 4-digit hex fields from RLf1, RLa1 and RLm1, and stores the
    ''' result in SC.
    ''' </summary>
    Private Sub SetRoad()
        Dim Z1 As String
        Dim Z2 As String
        Dim Z3 As String
        Dim Pckt As String
        Pckt = "P"
        Z1 = "0000" + Hex$(RLf1)
        Z2 = "0000" + Hex$(RLa1)
        Z3 = "0000" + Hex$(RLm1)
        ' Prefixing "0000" and taking the last four characters pads or truncates each value: 300
        ' gives "012C", and 0x12345 gives "2345".
        Pckt = Pckt + Mid(Z1, Len(Z1) - 3) + Mid(Z2, Len(Z2) - 3) + Mid(Z3, Len(Z3) - 3)
        SC = Pckt
    End Sub
#End Region
End Class
