' Reads serial data from peripheral instruments on ports 1, 2, 3, 5 and 6. For each port it parses
' either a carriage-return-terminated text line or a fixed-size binary frame, chosen by that
' port's PRFProt value, and stores the results in the shared raw() array. Every handler stamps
' PRFTlast and colours PRFbuts when data arrives. Port 5 also reports the digital output word in
' raw(22). TogDO and DOWrite change that word, and the P5ON flag keeps their writes from landing
' in the middle of a read. The other routines drive the digital output, remote and other-loop
' setup boxes, convert load and throttle track positions into ComOut command strings, save
' recorded commands to a file, and build a tone in memory.
Option Strict Off
Option Explicit On
Imports System.IO.Ports
Imports System.Threading.Thread
Imports System.Math
Imports System.IO
Partial Public Class DM6
    Inherits System.Windows.Forms.Form


    Private Sub PerifRecData() 'Peripheral Devices RS232 In
        Try
        Catch ex As Exception
        End Try
    End Sub

    Private Sub PD1(sender As Object, e As SerialDataReceivedEventArgs) 'Port 1 = Free Comp
        ' The arrival time is recorded and the button is coloured before any parsing, so both are
        ' updated even when the read or parse fails.
        PRFTlast(1) = Time.TotalSeconds
        PRFbuts(1).BackColor = butcol1
        Try
            If PRFOn(1) Then
                PRtxt(1) = PRFport(1).ReadTo(vbCr)
            End If
            ' The time between arrivals is smoothed with a 5% exponential average. For example, if
            ' fctav is 1.0 and a reading comes 2.0 s after the last one, fctav becomes 0.95 + 0.10
            ' = 1.05.
            FCto = FCt : FCt = Time.TotalSeconds
            fctav = fctav * 0.95 + (FCt - FCto) * 0.05
            If PRFProt(1) = 0 Then
                PRtxt(1) = PRtxt(1).Replace("g", "")
                raw(41) = Val(PRtxt(1).Trim)
                ' On the first reading the whole 100-entry history is filled with that value, so
                ' the slope starts at zero instead of being skewed by empty slots.
                If FCfirst Then
                    FCfirst = False
                    For i As Integer = 1 To 100
                        FC(i) = raw(41)
                    Next
                End If
                ' Shifts the history so that FC(1) is always the newest reading and FC(100) the
                ' oldest.
                For i As Integer = 100 To 2 Step -1
                    FC(i) = FC(i - 1)
                Next
                FC(1) = raw(41)
                ' Subtracts the sum of the five newest readings from the sum of readings 11 to 15,
                ' then divides by 5 samples times a 10-sample gap times the average interval. The
                ' result is the drop per second, which is positive while the value falls. For
                ' example, a fall of 1 per sample at 0.5 s intervals gives a sum difference of 50,
                ' and 50 / (50 * 0.5) = 2.
                Dim FCF As Single = (FC(11) + FC(12) + FC(13) + FC(14) + FC(15) - FC(1) - FC(2) - FC(3) - FC(4) - FC(5)) / (50 * fctav)
                raw(42) = FCF
            End If
        Catch ex As Exception
            System.Console.WriteLine("Got error in FC Slope Calc.")
        End Try
    End Sub
    Private Sub PD2(sender As Object, e As SerialDataReceivedEventArgs) 'Port 2 = Horiba Serial Data
        Dim bt(99) As Byte
        System.Console.Write("Port 2 Ping: ")
        PRFTlast(2) = Time.TotalSeconds
        PRFbuts(2).BackColor = butcol1
        Try
            Select Case PRFProt(2) 'Depends on PCU type see Desc vs PRProt() Select PRFProt(2)
                Case 0 'Mexa 720 Class Tailpipe Analyzer
                    Try
                        System.Console.Write("Prot 0, ")
                        ' Nothing is read until a full 36-byte frame is buffered, so a partial
                        ' frame waits for a later DataReceived event. Bytes are stored from bt(1),
                        ' so indexes match frame positions counting from 1.
                        If PRFport(2).BytesToRead >= 36 Then
                            System.Console.Write(">=36 Bytes, ")
                            For i As Integer = 1 To 36
                                bt(i) = PRFport(2).ReadByte
                            Next
                            System.Console.Write("First byte:" + Str(bt(1)))
                            ' Only frames whose first byte is 6 are decoded. Each value is a
                            ' 16-bit number with the low byte first, scaled by its divisor. For
                            ' example, bt(8) = 44 and bt(9) = 1 give 300 / 100 = 3.00.
                            If bt(1) = 6 Then
                                raw(44) = (bt(8) + 256 * bt(9)) / 100  'Measured CO % Dry
                                raw(45) = (bt(10) + 256 * bt(11)) / 1000 'Measured CO2 % Dry
                                raw(46) = bt(12) + 256 * bt(13) 'Measured O2 % Dry
                                raw(43) = (bt(16) + 256 * bt(17)) / 100   'Measured NOx ppm Dry
                                raw(47) = (bt(18) + 256 * bt(19))    'Measured SO2 ppm Dry
                                raw(48) = (bt(20) + 256 * bt(21)) / 100   'Measured CH4 ppm
                                raw(49) = (bt(28) + 256 * bt(29)) / 10    'Measured Exhaust Gas Flow rate (CFM)
                            End If
                            ' Any bytes left after the frame are discarded so that the next read
                            ' starts at the beginning of a fresh frame.
                            PRFport(2).DiscardInBuffer()
                            For i As Integer = 1 To 36
                                tempstr = tempstr + "," + Str(bt(i))
                            Next
                        End If 'Byte count >=36
                    Catch ex As Exception
                        STATs = "SerCom Error Emissions"
                    End Try
                Case 1 'Cal Gas CO2 Ref Standard
                    Dim rx As String
                    Try
                        System.Console.Write("Protocall 1, ")
                        ' A text line is read only after 36 bytes are available, and it is then
                        ' read up to the carriage return.
                        If PRFport(2).BytesToRead >= 36 Then
                            System.Console.Write(">=36 Bytes, ")
                            rx = PRFport(2).ReadTo(vbCr)
                            ' If "Gas" appears somewhere other than the start, the leading text is
                            ' cut off so the fixed column positions used below line up.
                            If Mid(rx, 1, 3) <> "Gas" And InStr(rx, "Gas") <> 0 Then
                                rx = Mid(rx, InStr(rx, "Gas"))
                            End If
                            System.Console.Write("Gas, ")
                            ' The six current values are saved so they can be restored if the new
                            ' line fails the range check.
                            Dim rs21, rs11, rs01, rs31, rs41, rs51 As Single
                            rs21 = raw(43)
                            rs11 = raw(44)
                            rs01 = raw(45)
                            rs31 = raw(46)
                            rs41 = raw(47)
                            rs51 = raw(48)
                            ' Fields are five-character columns counted from 1, starting at
                            ' columns 4, 9, 14, 19, 24 and 34. Val returns 0 for a blank or
                            ' non-numeric column.
                            raw(43) = Val(Mid(rx, 19, 5)) 'NO
                            raw(44) = Val(Mid(rx, 9, 5)) 'CO
                            raw(45) = Val(Mid(rx, 4, 5)) 'CO2
                            raw(46) = Val(Mid(rx, 14, 5)) 'O2
                            raw(47) = Val(Mid(rx, 24, 5)) 'THC
                            raw(48) = Val(Mid(rx, 34, 5))  'Pressure
                            ' A line whose NO or CO value is above 22 is treated as misread. All
                            ' six values are put back and the line is logged.
                            If raw(43) > 22 Or raw(44) > 22 Then
                                raw(43) = rs21
                                raw(44) = rs11
                                raw(45) = rs01
                                raw(46) = rs31
                                raw(47) = rs41
                                raw(48) = rs51
                                Console.WriteLine("Apparent Emissions Error. Raw Ping: " & rx)
                            End If
                            PRFport(2).DiscardInBuffer()
                            For i As Integer = 1 To 36
                                tempstr = tempstr + "," + Str(bt(i))
                            Next
                        End If
                    Catch ex As Exception
                        rxtxt = "SerCom Error Emissions"
                    End Try
            End Select 'End Prot Select
            System.Console.Write("done. ")
        Catch ex As Exception
        End Try
        ' Runs after every port 2 event whenever COMok is False, even if no frame was read. It runs
        ' on the UI thread, as Receiver runs it, and Invoke waits for it.
        If Not COMok Then
            Invoke(New MethodInvoker(Sub() Main(Nothing, Nothing)))
        End If
    End Sub

    Private Sub PD3(sender As Object, e As SerialDataReceivedEventArgs) 'Port 3 = O2A2MX
        Dim q(20) As String
        PRFTlast(3) = Time.TotalSeconds
        PRFbuts(3).BackColor = butcol1 'Flash RX Square Red
        Try
            If PRFOn(3) Then
                PRtxt(3) = PRFport(3).ReadTo(vbCr)
            End If
            Select Case PRFProt(3)
                Case 0   '8500
                    If Len(PRtxt(3)) > 0 Then
                        ' This protocol expects at least 16 comma-separated fields. With fewer,
                        ' indexing throws, the empty Catch swallows it, and any raw entries
                        ' already assigned keep their new values.
                        q = PRtxt(3).Split(",")
                        raw(13) = Val(q(11)) ' O2 #1 Vol %
                        raw(14) = Val(q(12)) ' O2 #2 Vol %
                        raw(15) = Val(q(13)) ' O2 #3 Vol %
                        raw(16) = Val(q(14)) ' O2 Avg Vol %
                        ' Fields 0 to 10 go to raw(57) through raw(67), and field 15 then goes to
                        ' raw(68).
                        For i As Integer = 0 To 10 'Puts all data in q into Instruments PRaw() Array as Raw Unscalded Data Variable. BE SURE TO COUNT VARIABLES!!!
                            raw(57 + i) = Val(q(i))
                        Next
                        raw(68) = Val(q(15))
                    End If
                Case 1 'ROSEMNT EP5000
                    If Len(PRtxt(3)) > 0 Then
                        '    ssp...ars.. --> {Fill, M$, AvgInt, TP(3),TP(4),TP(5),TP(15),GP(5),GP(6),GP(7),GP(11),GP(12),GP(36),GP(134),GP(135),GP(139),GP(140),O2Phi
                        q = PRtxt(3).Split(",")
                        For i As Integer = 0 To 8 'Puts all data in Q
                            raw(57 + i) = Val(q(4 + i)) 'Puts Latest O2 Temps. in raw()
                        Next
                        raw(23) = Val(q(19)) 'T4 Exhaust Temp
                        raw(24) = Val(q(18)) 'T3 Sensor Block Temp
                        raw(25) = Val(q(20)) 'T5 (Remote)
                        raw(26) = Val(q(0)) 'T14 Flue Gas Temp
                        raw(27) = Val(q(13)) 'T15 Air Temp
                        raw(66) = Val(q(1)) 'Phi
                        For i As Integer = 0 To 3
                            raw(67 + i) = Val(q(14 + i))
                        Next
                    End If
            End Select
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PD5(sender As Object, e As SerialDataReceivedEventArgs) 'Port 5 = Digital IO from NI DAC. Only Talks at above SC timed rate.
        Dim q(20) As String
        PRFTlast(5) = Time.TotalSeconds
        PRFbuts(5).BackColor = butcol1
        Try
            If PRFOn(5) Then
                ' P5ON is False only while this read is in progress. DOWrite checks it so that an
                ' output command is not written to port 5 during the read.
                P5ON = False
                PRtxt(5) = PRFport(5).ReadTo(vbCr)
                P5ON = True
            End If
            If PRFProt(5) = 0 Then
                If Len(PRtxt(5)) > 0 Then
                    ' The line is split on spaces. Field 0 holds the digital input word and field
                    ' 1 the output word. TogDO uses raw(22) as the current output state.
                    q = PRtxt(5).Split(" ")
                    raw(22) = Val(q(1)) 'Digital OUT refresh
                    raw(21) = Val(q(0)) 'Digital IN refresh 
                    ' The log line reads field 10. If the line has fewer than 11 fields, indexing
                    ' throws after raw(21) and raw(22) are already set, and the exception is
                    ' swallowed.
                    System.Console.WriteLine("Port 5 Got Ping: " + q(10))
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PD6(sender As Object, e As SerialDataReceivedEventArgs)
        System.Console.WriteLine("Port 6 Got Ping: ")
        PRFTlast(6) = Time.TotalSeconds
        PRFbuts(6).BackColor = butcol1
        Try
            If PRFOn(6) Then
                ' Port 6 text is only stored in PRtxt(6). It is not parsed here.
                PRtxt(6) = PRFport(6).ReadTo(vbCr)
            End If
        Catch ex As Exception
        End Try
    End Sub


    Private Sub BDIO_Click_1(sender As System.Object, e As System.EventArgs) Handles BDIO.Click
        ' Clicking the button toggles the box. Before showing it, the labels for all 8 output and
        ' input channels are refreshed, and the auto button of each output with automation enabled
        ' is highlighted.
        If FDIO.Visible Then 'Put up a new Digital IO Input Config Box
            FDIO.Hide()
            Exit Sub
        Else
            For i = 1 To 8
                bDO(i).Text = DONam(i)
                bDI(i).Text = DINam(i)
                BDA(i).BackColor = butcol0
                If DOAuto(i) Then BDA(i).BackColor = butcol1
            Next
            FDIO.Show()
        End If
    End Sub

    Private Sub DOWrite(DOInt As Integer)
        System.Console.WriteLine("SET DO: " + Str(DOInt))
        ' With protocol 0 the output word is sent as decimal text plus a carriage return on port
        ' 5, and only while the port is open and not being read. Otherwise the command is stored
        ' in SC as "o" plus the hex value, so 10 becomes "oA".
        If Prot = 0 Then
            If PRFport(5).IsOpen And P5ON Then
                PRFport(5).Write(Str(DOInt).Trim + vbCr)
            End If
        Else
            SC = "o" + Hex(DOInt)
        End If
    End Sub
    Private Sub TogDO(DCH As Integer) Handles FDIO.DOT
        ' Masks the bit for output DCH, where channel 1 is bit value 1 and channel 3 is bit value
        ' 4. Adding or subtracting that bit flips only this output. For example, raw(22) = 5 with
        ' DCH = 3 sees the bit set and sends 1.
        Dim tempDODash As Int32 = raw(22) And Math.Pow(2, DCH - 1)
        If tempDODash = 0 Then
            DIGO = raw(22) + Math.Pow(2, DCH - 1)
        Else
            DIGO = raw(22) - Math.Pow(2, DCH - 1)
        End If
        DOWrite(DIGO)
    End Sub
    Private Sub DOEdit(DECHi As Integer) Handles FDIO.DOA 'Edit Digital Output Assignments
        ' The chosen output index is kept in dech so that setDOA, when the box reports back,
        ' updates the same output.
        dech = DECHi
        If FDOA.Visible Then
            FDOA.Hide()
            Exit Sub
        Else
            FDOA.CB1.Items.Clear()
            ' "NONE" takes list index 0, so channel i sits at index i and DOCH can be used
            ' directly as SelectedIndex.
            FDOA.CB1.Items.Add("NONE")
            For i = 1 To Nch
                FDOA.CB1.Items.Add(Alab(i))
            Next
            If DOAuto(dech) Then
                FDOA.BAutoOn.Text = "ON"
            Else
                FDOA.BAutoOn.Text = "OFF"
            End If
            FDOA.CB1.SelectedIndex = DOCH(dech)
            FDOA.TBName.Text = DONam(dech)
            FDOA.Lnum.Text = "Output" & Str(dech)
            FDOA.TBHi.Text = DOGT(dech)
            FDOA.TBLo.Text = DOLT(dech)
            FDOA.TBTime.Text = DOAT(dech)
            ' ONs is indexed by the 0/1 flags that setDOA stores for these three buttons.
            FDOA.BATO.Text = ONs(DOAO(dech))
            FDOA.Bhi.Text = ONs(DOGO(dech))
            FDOA.Blo.Text = ONs(DOLO(dech))
            FDOA.Show()
        End If
    End Sub
    Private Sub setDOA() Handles FDOA.ComSet 'Sets Digital Output and Automation Assignments
        DOCH(dech) = FDOA.CB1.SelectedIndex
        DONam(dech) = FDOA.TBName.Text
        ' Settings are read back from the box's button captions. Any caption other than "ON"
        ' counts as off, or 0.
        If FDOA.BAutoOn.Text = "ON" Then
            DOAuto(dech) = True
            BDA(dech).BackColor = butcol1
        Else
            DOAuto(dech) = False
            BDA(dech).BackColor = butcol0
        End If
        DOGT(dech) = FDOA.TBHi.Text
        DOLT(dech) = FDOA.TBLo.Text
        DOAT(dech) = FDOA.TBTime.Text
        DOAO(dech) = 0 : If FDOA.BATO.Text = "ON" Then DOAO(dech) = 1
        DOGO(dech) = 0 : If FDOA.Bhi.Text = "ON" Then DOGO(dech) = 1
        DOLO(dech) = 0 : If FDOA.Blo.Text = "ON" Then DOLO(dech) = 1
        FDOA.Hide()
    End Sub
    Private Sub DIName(DCH As Integer) Handles FDIO.DI 'Change Digital Input Name
        ' InputBox returns an empty string on Cancel or when the field is cleared, so the existing
        ' name is kept in both cases.
        tempstr = InputBox("Enter Name for Digital Input" & Str(DCH), "Digital Input Name Change", DINam(DCH))
        If tempstr <> "" Then
            DINam(DCH) = tempstr
        End If
    End Sub

    Public Shared Sub sound(ByVal Amplitude As Integer, ByVal Frequency As Integer, ByVal Duration As Integer)
        ' NMax scales Amplitude from 0 to 1000 onto the 16-bit sample range, so 1000 gives 32767.
        ' Larger amplitudes make Convert.ToInt16 throw an OverflowException.
        Dim NMax As Double = Amplitude * Math.Pow(2, 15) / 1000 - 1.0F
        Dim T1 As Double = 2 * Math.PI * Frequency / 44100.0F
        ' At 44100 samples per second, 441 * Duration / 10 gives the number of samples for
        ' Duration in milliseconds. For example, 500 gives 22050 samples and DS = 88200 bytes,
        ' because each sample is written twice as 2-byte values.
        Dim FCH As Int32 = 441 * Duration / 10
        Dim DS As Int32 = CInt(FCH * 4)
        Dim byteStream() As Integer = {1179011410, 36 + DS, 1163280727, 544501094, 16, 131073, 44100, 176400, 1048580, 1635017060, DS}
        ' The capacity is the 11 header integers of 4 bytes each (44 bytes) plus the sample data.
        Using MemStream As New MemoryStream(44 + DS)
            Using BinStream As New BinaryWriter(MemStream)
                For I As Integer = 0 To byteStream.Length - 1
                    BinStream.Write(byteStream(I))
                Next
                For J As Integer = 0 To (FCH - 1)
                    Dim Smp As Short = System.Convert.ToInt16(NMax * System.Math.Sin((T1 * J)))
                    BinStream.Write(Smp)
                    BinStream.Write(Smp)
                Next
                BinStream.Flush()
                ' The stream is rewound to the start so the player reads from the header. PlaySync
                ' blocks the caller until playback ends.
                MemStream.Seek(0, SeekOrigin.Begin)
                Using player As New System.Media.SoundPlayer(MemStream)
                    player.PlaySync()
                End Using ' Auto disposal of player.
            End Using ' Auto disposal of BinStream.
        End Using  ' Auto disposal of MemStream.
    End Sub 'New Integrated Sound Subrt (Trial)

    Private Sub Brec_Click(sender As System.Object, e As System.EventArgs) Handles Brec.Click
        ' The first click starts recording from index 1. The second click stops recording and
        ' writes Drec(1) through Drec(Reci - 1), so Reci is treated as one past the last recorded
        ' line.
        If Not Rec Then
            Brec.Text = "RECing"
            Brec.BackColor = butcol2
            Reci = 1
            Rec = True
            STATs = "RECORDING OUTGOING COMMANDS, LOAD & THROTTLE"
            Exit Sub
        Else
            STATs = ""
            Dim tempd As Single
            Rec = False : Brec.Text = "REC" : Brec.BackColor = butcol0
            Dim recfile As String
            Dim FSAV As New SaveFileDialog
            Dim PCSAV As DialogResult
            recfile = savefile
            ' The text after the first dot is replaced with BAT, so "run1.csv" becomes "run1.BAT".
            ' If the dialog is cancelled, the file is still written under this default name.
            If InStr(recfile, ".") <> 0 Then
                recfile = Mid(recfile, 1, InStr(recfile, ".")) & "BAT"
            End If
            With FSAV
                .FileName = recfile
                .DefaultExt = "BAT"
                .Filter = "BAT|*.bat"
                .Title = "Command Recording File to SAVE"
                PCSAV = .ShowDialog() : If PCSAV = Windows.Forms.DialogResult.OK Then recfile = .FileName
            End With
            Dim fn As Integer = FreeFile()
            FileOpen(fn, recfile, OpenMode.Output)
            PrintLine(fn, Drec(1) & "          'Automatically Recorded at " & Now.ToString)
            For i = 2 To Reci - 2
                PrintLine(fn, Drec(i))
            Next
            ' The time since RecT0 + RecTC is added to the last line only when it exceeds 2.5
            ' average sample intervals, so very short holds are not recorded.
            tempd = Time.TotalSeconds - (RecT0 + RecTC) 'First Hold Time (For HiLow Reps)
            If tempd > 2.5 * AvDT Then Drec(Reci - 1) = Drec(Reci - 1) & "," & tempd.ToString("F1") 'appends time to last line (Highest Throt) after "," for the load box
            PrintLine(fn, Drec(Reci - 1))
            PrintLine(fn, "END")
            FileClose(fn)
        End If
    End Sub
    Private Sub TrkLoad_Scroll(sender As System.Object, e As System.EventArgs) Handles TrkLoad.MouseUp
        Dim tt As Single
        ' The checked radio button selects the command form. Mode 1 sends a percentage capped at
        ' 100. Mode 2 scales by RPMax1, so 50 with 3000 sends "LS1500". Mode 3 scales by TorqMax1
        ' and truncates to one decimal. Mode 4 multiplies by 2.5 and caps at 250.
        Select Case True 'PCU Type Determines what commands are issued to FOR Load Scroll Track Box!
            Case RBL1.Checked
                tt = Val(TrkLoad.Value)
                If tt > 100 Then tt = 100
                TBLOAD.Text = tt.ToString
                ComOut("LM" & tt.ToString("F1").Trim)
            Case RBL2.Checked
                tt = Val(TrkLoad.Value) * RPMax1 / 100
                TBLOAD.Text = tt.ToString
                ComOut("LS" & tt.ToString("F0").Trim)
            Case RBL3.Checked
                tt = Val(TrkLoad.Value) * TorqMax1 / 100
                TBLOAD.Text = tt.ToString
                ComOut("LT" & (Int(10 * Val(TBLOAD.Text)) / 10).ToString("F1").Trim)
            Case RBL4.Checked
                tt = Val(TrkLoad.Value) * 2.5
                If tt > 250 Then tt = 250
                TBLOAD.Text = tt.ToString
                ComOut("LR" & Int(tt).ToString("F0").Trim)
            Case RBL5.Checked
                tt = Val(TrkLoad.Value)
                If tt > 100 Then
                    tt = 100
                    TBLOAD.Text = MAXLoad.ToString
                End If
                If tt < 0 Then
                    tt = 0
                    TBLOAD.Text = MINLoad.ToString
                End If
                ' Mode 5 sends no command. It maps 0 to 100 onto MINLoad to MAXLoad and stores the
                ' result in SPload. For example, MINLoad 10, MAXLoad 50 and a track value of 25
                ' give 20.0.
                TBLOAD.Text = (MINLoad + tt * (MAXLoad - MINLoad) / 100).ToString("F1")
                SPload = Val(TBLOAD.Text)
        End Select
    End Sub
    Private Sub TrkTtl_Scroll(sender As System.Object, e As System.EventArgs) Handles TrkTtl.MouseUp
        Dim tt As Single
        Select Case True
            ' These follow the load modes with T commands. Speed and torque are capped at RPMax1
            ' and TorqMax1, and torque is sent with two decimals.
            Case RBT1.Checked
                tt = Val(TrkTtl.Value)
                If tt > 100 Then
                    tt = 100 : TBTTL.Text = "100"
                End If
                If tt < 0 Then
                    tt = 0 : TBTTL.Text = "0"
                End If
                TBTTL.Text = tt.ToString
                ComOut("TM" & tt.ToString("F1").Trim)
            Case RBT2.Checked
                tt = Val(TrkTtl.Value) * RPMax1 / 100
                If tt > RPMax1 Then tt = RPMax1
                If tt < 0 Then
                    tt = 0 : TBTTL.Text = "0"
                End If
                TBTTL.Text = tt.ToString
                ComOut("TS" & tt.ToString("F0").Trim)
            Case RBT3.Checked
                tt = Val(TrkTtl.Value) * TorqMax1 / 100
                If tt > TorqMax1 Then tt = TorqMax1
                If tt < 0 Then
                    tt = 0 : TBTTL.Text = "0"
                End If
                TBTTL.Text = tt.ToString
                ComOut("TT" & tt.ToString("F2").Trim)
            Case RBT4.Checked

            Case RBT5.Checked
                tt = Val(TrkTtl.Value)
                If tt > 100 Then
                    tt = 100
                    TBTTL.Text = MAXTtl.ToString
                End If
                If tt < 0 Then
                    tt = 0
                    TBTTL.Text = MINTtl.ToString
                End If
                ' Mode 5 maps the track onto MINTtl to MAXTtl as a local setpoint in SPttl, and
                ' sends no command.
                TBTTL.Text = (MINTtl + tt * (MAXTtl - MINTtl) / 100).ToString("F1")
                SPttl = Val(TBTTL.Text)
        End Select
    End Sub 'Command to move tHrottle to demand
    Private Sub SetRem() Handles Frem.Setrem 'Gets Remote choice, and setpoints from Remote Control Setup Box
        ' The list is 0-based and channels are 1-based, so 1 is added to the index. Setpoints are
        ' copied from the box's VR array, entries 1 to 10.
        Remch = Frem.Cbox.SelectedIndex + 1 : RemON = Frem.CBRon.Checked
        For i = 1 To 10
            Vrem(i) = Frem.VR(i)
        Next
    End Sub 'Gets Remote choice, and setpoints from Remote Control Setup Box
    Private Sub Brem_Click(sender As System.Object, e As System.EventArgs) Handles Brem.Click
        If Frem.Visible Then
            Frem.Hide()
            Exit Sub
        Else
            Frem.Cbox.Items.Clear()
            For i = 1 To Nch
                Frem.Cbox.Items.Add(Alab(i))
            Next
            ' Channel Remch appears at list index Remch - 1, matching the offset that SetRem
            ' applies.
            Frem.Cbox.SelectedIndex = Remch - 1
            Frem.CBRon.Checked = RemON
            Frem.Show()
        End If
    End Sub
    Private Sub remote()
        Dim t As Single = A(Remch)
        If Not Frem.Visible Then
            For i = 2 To 8
                ' A setpoint fires when the channel is within 10% of it, has moved less than 1% of
                ' it since the previous call, and the trigger is armed. Only setpoints 2 to 5
                ' click a button, but any match from 2 to 8 disarms. A negative setpoint gives a
                ' negative tolerance and never matches.
                If (Math.Abs(t - Vrem(i)) < (0.1 * Vrem(i))) And RemZero And (Math.Abs(Vremo - t) < (0.01 * Vrem(i))) Then
                    Select Case i
                        Case 2 : BLOADn.PerformClick()
                        Case 3 : BLOADUp.PerformClick()
                        Case 4 : BTTLDn.PerformClick()
                        Case 5 : BTTLUp.PerformClick()
                    End Select
                    ' Disarming inside the loop means only the first matching setpoint acts. Later
                    ' ones fail the RemZero test until the trigger is re-armed.
                    RemZero = False
                End If
            Next
            ' Re-arms the trigger when the channel comes within 10% of setpoint 1, so each action
            ' needs a return to that level in between.
            If Math.Abs(t - Vrem(1)) < (0.1 * Vrem(1)) Then
                RemZero = True
            End If
            Vremo = t
        End If
    End Sub 'Gets Current Channel Value, compares to setpoints and executes auto commands
    Private Sub BLother_Click(sender As System.Object, e As System.EventArgs) Handles BLother.Click
        If Fother.Visible Then
            Fother.Hide()
            Exit Sub
        Else
            Fother.Cbox.Items.Clear()
            For i = 1 To Nch
                Fother.Cbox.Items.Add(Alab(i))
            Next
            ' The shared other-loop box is filled with the load settings, and its label is set to
            ' "LOAD" to show which loop it currently holds.
            Fother.Cbox.SelectedIndex = CHload - 1
            Fother.TBmin.Text = MINLoad
            Fother.TBmax.Text = MAXLoad
            Fother.TBinc.Text = INCLoad
            Fother.TBpre.Text = PRELoad
            Fother.TBkp.Text = KPLoad
            Fother.TBki.Text = KILoad
            Fother.TBkd.Text = KDLoad
            Fother.LLT.Text = "LOAD"
            Fother.Show()
        End If
    End Sub 'Shows Other Load Box
    Private Sub BTother_Click(sender As System.Object, e As System.EventArgs) Handles BTother.Click
        If Fother.Visible Then
            Fother.Hide()
            Exit Sub
        Else
            Fother.Cbox.Items.Clear()
            For i = 1 To Nch
                Fother.Cbox.Items.Add(Alab(i))
            Next
            ' The same box is filled with the throttle settings instead, and its label is set to
            ' "THROTTLE".
            Fother.Cbox.SelectedIndex = CHttl - 1
            Fother.TBmin.Text = MINTtl
            Fother.TBmax.Text = MAXTtl
            Fother.TBinc.Text = INCTtl
            Fother.TBpre.Text = PRETtl
            Fother.TBkp.Text = KPTtl
            Fother.TBki.Text = KITtl
            Fother.TBkd.Text = KDTtl
            Fother.LLT.Text = "THROTTLE"
            Fother.Show()
        End If
    End Sub 'Shows Other Throttle Box
End Class
