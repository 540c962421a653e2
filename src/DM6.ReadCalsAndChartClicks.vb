' Fetches calibration blocks from a controller over the serial port and loads them into variables
' and the Fcals form. It also handles chart clicks that either clear a chart or toggle a graph
' settings form. Each read uses the same handshake on the shared contcal array. It sends "v",
' holds SEREnab False, flushes input, sends a request letter, reads a fixed byte count, flushes
' again, then restores SEREnab and sends "V". Checksums compare the low seven bits of a byte sum
' with a byte sent by the controller. The chart handlers set PaGr or HGR before calling ParaClick
' or HistClick, which toggle Fgrafcal or Fhist.
Option Strict Off
Option Explicit On

Imports System.IO.Ports


Partial Public Class DM6
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Requests a 13-byte record with "p" and, only when its checksum matches, decodes characters
    ''' 1-4, 5-8 and 9-12 through THex into RLf1, RLa1 and RLm1.
    ''' </summary>
    Private Sub GetRoad()
        Dim DataSum As Integer
        Dim sTemp As String
        sTemp = ""
        If COMport.IsOpen = True Then
            COMport.Write("v")
        End If
        ' SEREnab stays False for the whole exchange and is set back to True on both the timeout
        ' path and the normal path.
        SEREnab = False
        ' The pause gives bytes already in flight time to arrive, so DiscardInBuffer removes them
        ' and the first byte read belongs to the reply to "p".
        Threading.Thread.Sleep(100)
        If COMport.IsOpen = True Then
            COMport.DiscardInBuffer()
        End If
        ' The timeout applies to each ReadByte, so any gap longer than 100 ms between bytes ends
        ' the read in the Catch below.
        COMport.ReadTimeout = 100
        Try : COMport.DiscardNull = False : Catch nx As NotImplementedException : End Try ' Mono lacks DiscardNull and never drops zeros
        If COMport.IsOpen = True Then
            COMport.Write("p")
        End If
        ' Twelve text characters come first and a checksum byte thirteenth; only bytes 1 to 12 are
        ' summed. If the port is closed, contcal keeps its old bytes. A read timeout resumes
        ' streaming and leaves this method.
        Try
            For i = 1 To 13
                If COMport.IsOpen = True Then
                    contcal(i) = COMport.ReadByte
                End If
                ' The checksum byte is appended to sTemp too, but the Mid calls below only read
                ' characters 1 to 12.
                sTemp = sTemp & Chr(contcal(i))
                If i <> 13 Then DataSum += contcal(i)
            Next i
        Catch ex As System.TimeoutException
            ' i holds the index of the byte that timed out, so the message reports the position
            ' where the read stopped.
            MsgBox("Not Fully Loaded: " & Str(i) & " Bytes of 13" & vbCr & "Try Again", vbOKOnly, "Bad Controller Calibrations Read")
            SEREnab = True
            If COMport.IsOpen = True Then
                COMport.Write("V")
            End If
            Exit Sub
        End Try
        ' The short wait and flush drop any trailing bytes, so the next exchange starts from an
        ' empty buffer.
        Threading.Thread.Sleep(20)
        If COMport.IsOpen = True Then
            COMport.DiscardInBuffer()
        End If
        Dim ConfSum As Integer = THex(Mid(sTemp, 1, 4))
        Dim pr1 As Integer = THex(Mid(sTemp, 5, 4))
        Dim pr2 As Integer = THex(Mid(sTemp, 9, 4))

        ' Only the low seven bits are compared, so the top bit of the sent byte is ignored. For
        ' example, bytes summing to 700 give 700 And 127 = 60, which matches a checksum byte of 60
        ' or 188.
        DataSum = DataSum And 127
        Console.WriteLine("Read Data Checksum: " & Str(DataSum) & "  Controller Reported: " & Str(contcal(13) And 127))
        ' On a mismatch RLf1, RLa1 and RLm1 keep their previous values; the decoded fields are
        ' only shown in the message.
        If DataSum <> (contcal(13) And 127) Then
            Console.WriteLine(sTemp)
            MsgBox("Data Checksum: " & Str(DataSum) & "   Controller Checksum: " & Str(contcal(13) And 127) & vbCr & ", Params:" & Str(ConfSum) & ", " & Str(pr1) & ", " & Str(pr2) & " Try Again", vbOKOnly, "Bad Controller Calibrations Read")
        Else
            RLf1 = ConfSum
            RLa1 = pr1
            RLm1 = pr2
        End If
        SEREnab = True
        If COMport.IsOpen = True Then
            COMport.Write("V")
        End If
    End Sub

    ''' <summary>
    ''' Returns 1 minus log10 rounded down after adding 0.5. For 250: log10 is 2.398, plus 0.5 gives
    ''' 2.898, Int gives 2, so the result is -1. For 0.05: -1.301 + 0.5 = -0.801, Int floors to -1,
    ''' so the result is 2. Zero returns 0 before Log10 is reached.
    ''' </summary>
    Private Function exfac(ByVal konst As Single)
        If konst = 0 Then Return 0
        Return (1 - Int(Math.Log10(konst) + 0.5))
    End Function
    ''' <summary>
    ''' Takes the first Ff(1..12) whose scaled value Konst*Ff(j)/10000, rounded by CInt, falls in
    ''' 61..179, and splits it into high byte Den2 and low byte Den1. For Konst 1000 and Ff 1200,
    ''' num is 120, Den2 is 4 and Den1 is 1200-1024 = 176. If no entry fits, Den1 and Den2 keep
    ''' their old values.
    ''' </summary>
    Private Sub Denom(ByVal Konst As Integer)
        For j = 1 To 12
            num = CInt(Konst * Ff(j) / 10000)
            If num > 60 And num < 180 Then
                Den2 = Int(Ff(j) / 256)
                Den1 = Ff(j) - (Den2) * 256
                Exit Sub
            End If
        Next j
    End Sub

    ''' <summary>
    ''' Prot picks the reply layout. Case 0 asks with "D" for 51 bytes whose multi-byte fields are
    ''' low byte first. Case 1 asks with "l" for 88 bytes whose fields are high byte first. Each
    ''' decoded value goes to its Fcals control through Conf.
    ''' </summary>
    Private Sub readcont()
        Dim newTip As New System.Windows.Forms.ToolTip(Me.components)
        Select Case Prot
            Case 0
                If COMport.IsOpen = True Then
                    COMport.Write("v")
                End If
                ' A longer 300 ms wait before the flush than GetRoad uses; SEREnab is cleared only
                ' after this wait.
                Threading.Thread.Sleep(300)
                SEREnab = False
                If COMport.IsOpen = True Then
                    COMport.DiscardInBuffer()
                End If
                COMport.ReadTimeout = 100
                Try : COMport.DiscardNull = False : Catch nx As NotImplementedException : End Try ' Mono lacks DiscardNull and never drops zeros
                If COMport.IsOpen = True Then
                    COMport.Write("D")
                End If
                Try
                    For i = 1 To 51
                        If COMport.IsOpen = True Then
                            contcal(i) = COMport.ReadByte
                        End If
                        ' testb keeps a copy of each raw byte as received.
                        testb(i) = contcal(i)
                    Next i
                    Threading.Thread.Sleep(20)
                    If COMport.IsOpen = True Then
                        COMport.DiscardInBuffer()
                    End If
                    Conf(Fcals.TBppr1, contcal(1))
                    Conf(Fcals.TBPPR3, contcal(2))
                    ' TBPPR2 takes the existing ppr2 value rather than a byte of this reply.
                    Conf(Fcals.TBPPR2, ppr2)

                    ' Four bytes with the least significant first. For example, 16, 39, 0, 0 gives
                    ' 16 + 39*256 = 10000.
                    Conf(Fcals.TBALT1, contcal(30) + 256 * contcal(31) + 65536 * contcal(32) + 16777216 * contcal(33))

                    ' 8 times the fractional part of x/8 is x mod 8, the low three bits. For byte
                    ' 43, 43/8 = 5.375 and 0.375*8 = 3. Bits 8, 16 and 32 of the same byte are
                    ' checked against the checkboxes below.
                    Conf(Fcals.TBDP, 8 * (contcal(7) / 8 - Int(contcal(7) / 8)))

                    Conf(Fcals.TBALR1, contcal(28) + contcal(29) * 256)
                    Conf(Fcals.TBMAXR1, contcal(26) + contcal(27) * 256)
                    Conf(Fcals.TBTcal1, contcal(3) + 256 * contcal(4))

                    ' The byte is scaled to 0..4.096 and then rounded to two decimals by
                    ' formatting and reparsing. The invariant culture keeps a period as the
                    ' decimal mark, which is what Val expects. For example, 128 gives 2.056, which
                    ' becomes 2.06.
                    Conf(Fcals.TBV11, Val((contcal(49) * 4.096 / 255).ToString("F2", Globalization.CultureInfo.InvariantCulture)))
                    Conf(Fcals.TBV12, Val((contcal(48) * 4.096 / 255).ToString("F2", Globalization.CultureInfo.InvariantCulture)))
                    Conf(Fcals.TBV31, Val((contcal(51) * 4.096 / 255).ToString("F2", Globalization.CultureInfo.InvariantCulture)))
                    Conf(Fcals.TBV32, Val((contcal(50) * 4.096 / 255).ToString("F2", Globalization.CultureInfo.InvariantCulture)))
                    ' Each gain is a one-byte numerator times 10000 over a two-byte denominator.
                    ' For example, 50 over bytes 136 and 19 (5000) gives 100.
                    Conf(Fcals.TBSKP1, contcal(8) * 10000 / (contcal(9) + contcal(10) * 256))
                    Conf(Fcals.TBSKI1, contcal(11) * 10000 / (contcal(12) + contcal(13) * 256))
                    Conf(Fcals.TBSKD1, contcal(14) * 10000 / (contcal(15) + contcal(16) * 256))
                    Conf(Fcals.TBRLA1, contcal(37) + contcal(38) * 256)
                    Conf(Fcals.TBRLF1, contcal(35) + contcal(36) * 256)
                    Conf(Fcals.TBRLM1, contcal(39) + contcal(40) * 256)
                    Conf(Fcals.TBTKP1, contcal(17) * 10000 / (contcal(18) + contcal(19) * 256))
                    Conf(Fcals.TBTKI1, contcal(20) * 10000 / (contcal(21) + contcal(22) * 256))
                    Conf(Fcals.TBTKD1, contcal(23) * 10000 / (contcal(24) + contcal(25) * 256))
                    ' The torque tares are kept in variables only and have no form control.
                    trqtare1 = contcal(44) + contcal(45) * 256
                    trqtare2 = contcal(46) + contcal(47) * 256
                    ' The colours are reset first, then a checkbox turns pink only where its
                    ' Checked state disagrees with the controller bit. Checked itself is left
                    ' unchanged.
                    Fcals.CBPS.BackColor = Color.Transparent
                    Fcals.CBTS.BackColor = Color.Transparent
                    Fcals.CBTP1.BackColor = Color.Transparent
                    Dim test As Boolean
                    test = (contcal(7) And 8) = 8
                    If Fcals.CBTS.Checked <> test Then Fcals.CBTS.BackColor = Color.Pink
                    test = (contcal(7) And 16) = 16
                    If Fcals.CBPS.Checked <> test Then Fcals.CBPS.BackColor = Color.Pink
                    test = (contcal(7) And 32) = 32
                    If Fcals.CBTP1.Checked <> test Then Fcals.CBTP1.BackColor = Color.Pink
                    ' The checksum is checked only when byte 43 has its top bit set. It sums all
                    ' 50 other bytes and compares the low seven bits. A mismatch only warns,
                    ' because the values are already on the form.
                    If contcal(43) > 127 Then
                        Dim CSum As Integer = 0
                        For i = 1 To 51
                            If i <> 43 Then CSum += contcal(i)
                        Next i
                        Console.WriteLine("Controller Read Checksum: " & Str(CSum And 127))
                        If (CSum And 127) <> (contcal(43) And 127) Then
                            MsgBox("Bad Read from Controller: Checksum: " & Str(CSum And 127) & " Sent CS: " & Str(contcal(43) And 127) & vbCr & "Please Exit and Reload")
                        End If
                    End If
                Catch ex As System.TimeoutException
                    ' A timeout can only come from the read loop, so no Conf call has run yet. The
                    ' port is flushed, closed and reopened, then streaming is resumed.
                    MsgBox("Not Fully Loaded: " & Str(i) & " Bytes of 51" & vbCr & "First Bytes:" & Str(contcal(1)) & Str(contcal(2)) & Str(contcal(3)) & vbCr & "Retry Getting Calibrations.")
                    If COMport.IsOpen = True Then COMport.DiscardInBuffer()
                    COMport.DiscardOutBuffer()
                    If COMport.IsOpen = True Then
                        If COMport.IsOpen = True Then COMport.Close()
                    End If
                    If COMport.IsOpen = False Then
                        COMport.Open()
                    End If
                    Threading.Thread.Sleep(50)
                    SEREnab = True
                    If COMport.IsOpen = True Then
                        COMport.Write("V")
                    End If
                End Try

                SEREnab = True
                If COMport.IsOpen = True Then
                    COMport.Write("V")
                End If
            Case 1
                If COMport.IsOpen = True Then
                    COMport.Write("v")
                End If
                Threading.Thread.Sleep(300)
                SEREnab = False
                If COMport.IsOpen = True Then
                    COMport.DiscardInBuffer()
                End If
                COMport.ReadTimeout = 100
                Try : COMport.DiscardNull = False : Catch nx As NotImplementedException : End Try ' Mono lacks DiscardNull and never drops zeros
                If COMport.IsOpen = True Then
                    COMport.Write("l")
                End If
                ' A timeout in this read sends "V" and leaves readcont.
                Try
                    ' The 88th byte is the checksum for bytes 1 to 87.
                    For i = 1 To 88
                        If COMport.IsOpen = True Then
                            contcal(i) = COMport.ReadByte
                        End If
                        testb(i) = contcal(i)
                    Next i
                Catch ex As System.TimeoutException
                    MsgBox("Not Fully Loaded: " & Str(i) & " Bytes of 88" & vbCr & "Retry Getting Calibrations.")
                    SEREnab = True
                    If COMport.IsOpen = True Then
                        COMport.Write("V")
                    End If
                    newTip.Dispose()
                    Exit Sub
                End Try
                ' The sum is taken here, before the exponent bytes are rewritten from 4 to 0
                ' below, so it covers the bytes exactly as received.
                Dim DataSum As Integer = 0
                For i = 1 To 87 'checksum all data
                    DataSum += contcal(i)
                Next i
                Threading.Thread.Sleep(20)
                If COMport.IsOpen = True Then
                    COMport.DiscardInBuffer()
                End If

                'assign values in cal page 1
                Conf(Fcals.TBppr1, contcal(1))
                Conf(Fcals.TBPPR2, contcal(2))
                Conf(Fcals.TBPPR3, contcal(3))
                ' The channel voltages use the same 4.096/255 scale as case 0 but are not rounded.
                ' The byte order within each pair is second channel first.
                Conf(Fcals.TBV12, contcal(4) * 4.096 / 255)
                Conf(Fcals.TBV11, contcal(5) * 4.096 / 255)
                Conf(Fcals.TBV22, contcal(6) * 4.096 / 255)
                Conf(Fcals.TBV21, contcal(7) * 4.096 / 255)
                Conf(Fcals.TBV32, contcal(8) * 4.096 / 255)
                Conf(Fcals.TBV31, contcal(9) * 4.096 / 255)
                RPM1a = contcal(10)
                RPM2a = contcal(11)
                RPM3a = contcal(12)
                Conf(Fcals.TBDP, 8 * (contcal(13) / 8 - Int(contcal(13) / 8)))
                ' With Option Strict Off, the masked value (0, 8 or 16) converts to a Boolean, so
                ' any non-zero value checks the box.
                Fcals.CBTP2.Checked = contcal(13) And 16
                Fcals.CBTP1.Checked = contcal(13) And 8
                ' High byte first. For example, bytes 3 and 232 give 3*256 + 232 = 1000.
                Conf(Fcals.TBTcal1, contcal(14) * 256 + contcal(15))
                Conf(Fcals.TBTcal2, contcal(16) * 256 + contcal(17))
                ' Any exception from building or storing these four-byte tares is swallowed, and
                ' T1Tare or T2Tare keeps its earlier value.
                Try
                    T1Tare = ((256 * contcal(18) + contcal(19)) * 256 + contcal(20)) * 256 + contcal(21)
                    T2Tare = ((256 * contcal(22) + contcal(23)) * 256 + contcal(24)) * 256 + contcal(25)
                Catch ex As Exception
                End Try
                T1a = contcal(26)
                T2a = contcal(27)
                DutyCfg = contcal(28)
                D1Max = contcal(29) * 256 + contcal(30)
                D1Min = contcal(31) * 256 + contcal(32)
                D2Max = contcal(33) * 256 + contcal(34)
                D2Min = contcal(35) * 256 + contcal(36)
                TPSMax = contcal(37) * 256 + contcal(38)
                TPSMin = contcal(39) * 256 + contcal(40)
                Conf(Fcals.TBALR1, contcal(42) + 256 * contcal(41))
                Conf(Fcals.TBMaxR2, contcal(44) + 256 * contcal(43))
                RPM3Al = contcal(46) + 256 * contcal(45)
                Conf(Fcals.TBALT1, ((256 * contcal(47) + contcal(48)) * 256 + contcal(49)) * 256 + contcal(50))
                Conf(Fcals.TBMaxT2, ((256 * contcal(51) + contcal(52)) * 256 + contcal(53)) * 256 + contcal(54))
                StalLd = contcal(55)
                StalT = contcal(56)
                AlCfg = contcal(57)
                Conf(Fcals.TBMAXR1, contcal(58) * 256 + contcal(59))
                ' Each gain is a mantissa byte divided by 10 to the power of an exponent byte, and
                ' an exponent of 4 is read as 0. For example, 25 with exponent 2 gives 0.25, and
                ' 25 with exponent 4 gives 25. The rewrite changes contcal in place.
                If contcal(63) = 4 Then contcal(63) = 0
                Conf(Fcals.TBSKP1, contcal(60) / (10 ^ contcal(63)))
                If contcal(64) = 4 Then contcal(64) = 0
                Conf(Fcals.TBSKI1, contcal(61) / (10 ^ contcal(64)))
                If contcal(65) = 4 Then contcal(65) = 0
                Conf(Fcals.TBSKD1, contcal(62) / (10 ^ contcal(65)))
                If contcal(69) = 4 Then contcal(69) = 0
                Conf(Fcals.TBKPT, contcal(66) / (10 ^ contcal(69)))
                If contcal(70) = 4 Then contcal(70) = 0
                Conf(Fcals.TBKIT, contcal(67) / (10 ^ contcal(70)))
                If contcal(71) = 4 Then contcal(71) = 0
                Conf(Fcals.TBKDT, contcal(68) / (10 ^ contcal(71)))

                Conf(Fcals.TBMaxT1, ((256 * contcal(72) + contcal(73)) * 256 + contcal(74)) * 256 + contcal(75))

                If contcal(79) = 4 Then contcal(79) = 0
                Conf(Fcals.TBTKP1, contcal(76) / (10 ^ contcal(79)))
                If contcal(80) = 4 Then contcal(80) = 0
                Conf(Fcals.TBTKI1, contcal(77) / (10 ^ contcal(80)))
                If contcal(81) = 4 Then contcal(81) = 0
                Conf(Fcals.TBTKD1, contcal(78) / (10 ^ contcal(81)))


                If contcal(85) = 4 Then contcal(85) = 0
                Conf(Fcals.TBTTTkP, contcal(82) / (10 ^ contcal(85)))
                If contcal(86) = 4 Then contcal(86) = 0
                Conf(Fcals.TBTTTkI, contcal(83) / (10 ^ contcal(86)))
                If contcal(87) = 4 Then contcal(87) = 0
                Conf(Fcals.TBTTTkd, contcal(84) / (10 ^ contcal(87)))

                Fcals.CBPS.BackColor = Color.Transparent
                Fcals.CBTS.BackColor = Color.Transparent
                Fcals.CBTP1.BackColor = Color.Transparent
                Fcals.CBTP2.BackColor = Color.Transparent
                Dim test As Boolean
                ' CBTS and CBPS are compared with bits 1 and 2 of byte 34, the same byte used as
                ' the low half of D2Max above.
                test = (contcal(34) And 1) = 1
                If Fcals.CBTS.Checked <> test Then Fcals.CBTS.BackColor = Color.Pink
                test = (contcal(34) And 2) = 2
                If Fcals.CBPS.Checked <> test Then Fcals.CBPS.BackColor = Color.Pink
                test = (contcal(13) And 8) = 8
                If Fcals.CBTP1.Checked <> test Then Fcals.CBTP1.BackColor = Color.Pink
                test = (contcal(13) And 16) = 16
                If Fcals.CBTP2.Checked <> test Then Fcals.CBTP2.BackColor = Color.Pink

                ' As in case 0, the checksum is compared only when the top bit of the checksum
                ' byte is set. Bytes 89 and 90 in the message are not filled by this read, so they
                ' show what an earlier read left there.
                If contcal(88) > 127 Then
                    DataSum = DataSum And 127
                    Console.WriteLine("Read Data Checksum: " & Str(DataSum And 127) & "  Controller Reported: " & Str(contcal(88) And 127))
                    If (DataSum And 127) <> (contcal(88) And 127) Then
                        MsgBox("Data Checksum: " & Str(DataSum And 127) & "   Controller Checksum: " & Str(contcal(88) And 127) & vbCr & "87:" & Str(contcal(87)) & "  88:" & Str(contcal(88)) & "  89:" & Str(contcal(89)) & "  90:" & Str(contcal(90)) & vbCr & "Please ABORT and Reload", vbOKOnly, "Bad Controller Calibrations Read")
                    End If
                End If
                SEREnab = True
                If COMport.IsOpen = True Then
                    COMport.Write("V")
                End If
        End Select
        newTip.Dispose()
    End Sub
    ''' <summary>
    ''' Sets PaGr to 2's sibling value 1 before either branch. A right-click empties series 0 to 3
    ''' and resets the axis auto values; any other button toggles the parameter graph form.
    ''' </summary>
    Private Sub p1(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Chart2.Click
        PaGr = 1
        If e.Button = Windows.Forms.MouseButtons.Right Then
            For i = 1 To 4
                Chart2.Series(i - 1).Points.Clear()
                Chart2.ResetAutoValues()
            Next
        Else
            ParaClick()
        End If
    End Sub
    ''' <summary>
    ''' The same as p1 but for Chart3, with PaGr set to 2 so ParaClick loads the second graph's
    ''' settings.
    ''' </summary>
    Private Sub p2(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Chart3.Click
        PaGr = 2
        If e.Button = Windows.Forms.MouseButtons.Right Then
            For i = 1 To 4
                Chart3.Series(i - 1).Points.Clear()
                Chart3.ResetAutoValues()
            Next
        Else
            ParaClick()
        End If
    End Sub

    ''' <summary>
    ''' When Fgrafcal is hidden, it fills the form from the settings of graph PaGr and shows it;
    ''' otherwise it hides the form. Calling it twice therefore toggles the form.
    ''' </summary>
    Private Sub ParaClick()

        If Fgrafcal.Visible = False Then

            Fgrafcal.ComboBox1.Items.Clear()
            Fgrafcal.ComboBox1.Items.Add("NONE")
            Fgrafcal.ComboBox2.Items.Clear()
            Fgrafcal.ComboBox2.Items.Add("NONE")
            Fgrafcal.ComboBox3.Items.Clear()
            Fgrafcal.ComboBox3.Items.Add("NONE")
            Fgrafcal.ComboBox4.Items.Clear()
            Fgrafcal.ComboBox4.Items.Add("NONE")
            Fgrafcal.ComboBox5.Items.Clear()
            Fgrafcal.ComboBox5.Items.Add("NONE")
            ' "NONE" sits at index 0 and channel k at index k. A stored Para value is therefore
            ' used directly as SelectedIndex, and it must lie within 0..Nch or setting
            ' SelectedIndex throws.
            For i = 1 To Nch
                Fgrafcal.ComboBox1.Items.Add(Alab(i))
                Fgrafcal.ComboBox2.Items.Add(Alab(i))
                Fgrafcal.ComboBox3.Items.Add(Alab(i))
                Fgrafcal.ComboBox4.Items.Add(Alab(i))
                Fgrafcal.ComboBox5.Items.Add(Alab(i))
            Next

            Fgrafcal.ComboBox1.SelectedIndex = Para(PaGr, 1)
            Fgrafcal.ComboBox2.SelectedIndex = Para(PaGr, 2)
            Fgrafcal.ComboBox3.SelectedIndex = Para(PaGr, 3)
            Fgrafcal.ComboBox4.SelectedIndex = Para(PaGr, 4)
            Fgrafcal.ComboBox5.SelectedIndex = Para(PaGr, 5)

            Fgrafcal.TBN1.Text = GrMn(PaGr, 1)
            Fgrafcal.TBX1.Text = GRMx(PaGr, 1)
            Fgrafcal.TBN2.Text = GrMn(PaGr, 2)
            Fgrafcal.TBX2.Text = GRMx(PaGr, 2)
            Fgrafcal.TBN3.Text = GrMn(PaGr, 3)
            Fgrafcal.TBX3.Text = GRMx(PaGr, 3)
            Fgrafcal.TBN4.Text = GrMn(PaGr, 4)
            Fgrafcal.TBX4.Text = GRMx(PaGr, 4)
            Fgrafcal.TBN5.Text = GrMn(PaGr, 5)
            Fgrafcal.TBX5.Text = GRMx(PaGr, 5)
            Fgrafcal.CBA1.Checked = GrAuto(PaGr, 1)
            Fgrafcal.CBA2.Checked = GrAuto(PaGr, 2)
            ' The CBP boxes are numbered one lower than the series they reflect: CBP1 shows
            ' GRPt(PaGr, 2), and series 1 has no CBP box.
            Fgrafcal.CBP1.Checked = GRPt(PaGr, 2)
            Fgrafcal.CBA3.Checked = GrAuto(PaGr, 3)
            Fgrafcal.CBP2.Checked = GRPt(PaGr, 3)
            Fgrafcal.CBA4.Checked = GrAuto(PaGr, 4)
            Fgrafcal.CBP3.Checked = GRPt(PaGr, 4)
            Fgrafcal.CBA5.Checked = GrAuto(PaGr, 5)
            Fgrafcal.CBP4.Checked = GRPt(PaGr, 5)
            Fgrafcal.CBGrid.Checked = GrGrid(PaGr)
            ' Str puts a leading space before positive numbers, so graph 1 shows as "PARAMETER
            ' GRAF  1" with two spaces.
            Fgrafcal.LPG.Text = "PARAMETER GRAF " & Str(PaGr)
            Fgrafcal.TBUP.Text = PUP(PaGr)
            Fgrafcal.Show()
        Else
            Fgrafcal.Hide()
        End If
    End Sub
    ''' <summary>
    ''' HGR records which chart was clicked. HistClick fills its form from the single shared GH
    ''' settings, so Chart1, Chart4 and Chart5 all open the same content.
    ''' </summary>
    Private Sub Chart1_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Chart1.Click
        HGR = 1
        If e.Button = Windows.Forms.MouseButtons.Right Then
            For i = 1 To 4
                Chart1.Series(i - 1).Points.Clear()
                Chart1.ResetAutoValues()
            Next
        Else
            HistClick()
        End If
    End Sub
    Private Sub Chart4_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Chart4.Click
        HGR = 4
        If e.Button = Windows.Forms.MouseButtons.Right Then
            For i = 1 To 4
                Chart4.Series(i - 1).Points.Clear()
                Chart4.ResetAutoValues()
            Next
        Else
            HistClick()
        End If
    End Sub

    Private Sub Chart5_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Chart5.Click
        HGR = 5
        If e.Button = Windows.Forms.MouseButtons.Right Then
            For i = 1 To 4
                Chart5.Series(i - 1).Points.Clear()
                Chart5.ResetAutoValues()
            Next
        Else
            HistClick()
        End If
    End Sub

    ''' <summary>
    ''' Toggles Fhist the same way ParaClick toggles Fgrafcal. It uses eight selectors with "NONE"
    ''' at index 0, so each GH(n) must lie within 0..Nch.
    ''' </summary>
    Private Sub HistClick()

        If Fhist.Visible = False Then
            Fhist.CB1.Items.Clear()
            Fhist.CB1.Items.Add("NONE")
            Fhist.CB2.Items.Clear()
            Fhist.CB2.Items.Add("NONE")
            Fhist.CB3.Items.Clear()
            Fhist.CB3.Items.Add("NONE")
            Fhist.CB4.Items.Clear()
            Fhist.CB4.Items.Add("NONE")
            Fhist.CB5.Items.Clear()
            Fhist.CB5.Items.Add("NONE")
            Fhist.CB6.Items.Clear()
            Fhist.CB6.Items.Add("NONE")
            Fhist.CB7.Items.Clear()
            Fhist.CB7.Items.Add("NONE")
            Fhist.CB8.Items.Clear()
            Fhist.CB8.Items.Add("NONE")
            For i = 1 To Nch
                Fhist.CB1.Items.Add(Alab(i))
                Fhist.CB2.Items.Add(Alab(i))
                Fhist.CB3.Items.Add(Alab(i))
                Fhist.CB4.Items.Add(Alab(i))
                Fhist.CB5.Items.Add(Alab(i))
                Fhist.CB6.Items.Add(Alab(i))
                Fhist.CB7.Items.Add(Alab(i))
                Fhist.CB8.Items.Add(Alab(i))
            Next

            Fhist.CB1.SelectedIndex = GH(1)
            Fhist.CB2.SelectedIndex = GH(2)
            Fhist.CB3.SelectedIndex = GH(3)
            Fhist.CB4.SelectedIndex = GH(4)
            Fhist.CB5.SelectedIndex = GH(5)
            Fhist.CB6.SelectedIndex = GH(6)
            Fhist.CB7.SelectedIndex = GH(7)
            Fhist.CB8.SelectedIndex = GH(8)

            ' The two title boxes and the grid and separate options come from shared scalar
            ' settings rather than per-chart arrays.
            Fhist.TBT1.Text = GHT1
            Fhist.TBT2.Text = GHT2
            Fhist.CBGrid1.Checked = GHG1
            Fhist.CBGrid2.Checked = GHG2
            Fhist.CBSep.Checked = GHSep
            Fhist.Show()
        Else
            Fhist.Hide()
        End If
    End Sub


End Class
