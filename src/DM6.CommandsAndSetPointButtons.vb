' Handles the form's command buttons: exiting with a calibration save, restarting the chart time
' base, taring and reading tare values back from the controller, choosing load and TTL control
' modes, and stepping or presetting their setpoints. Every setpoint change goes through ComOut,
' which rewrites the text command into the wire form for the active protocol (Prot 0 or 1),
' appends it to SC, forwards it when online and, while recording, stores it with timing in Drec.
' The load and TTL mode groups refuse to hold the same speed or torque mode at once. CalTare
' clears SEREnab around its direct serial read of a 51-byte block and sets it again afterwards.
Imports System.IO.Ports
Imports System.Management
Imports System.Threading
Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class DM6
    Inherits System.Windows.Forms.Form

    Private Sub Exit_Click(sender As System.Object, e As System.EventArgs) Handles BC16.Click
        ' Shutdown order: close file number 2, save calibrations to the file named in CalFileO,
        ' close any open ports 1 to 10, then End, which stops the process at once without raising
        ' further form events.
        FileClose(2)
        Console.Write("Saving Calibrations... ")
        CalFile = CalFileO
        savecals()
        Console.WriteLine("ENDING")
        For i = 1 To 10
            If PRFport(i).IsOpen Then PRFport(i).Close()
        Next
        End
    End Sub
    Private Sub BUTime_Click(sender As System.Object, e As System.EventArgs) Handles BUTime.Click
        ' Makes the current time the new zero so the cleared charts restart at the left edge;
        ' Chart1 and Chart4 span GHT1 and Chart5 spans GHT2.
        Tzero = time
        Chart1.ChartAreas(0).AxisX.Minimum = 0
        Chart1.ChartAreas(0).AxisX.Maximum = GHT1
        Chart4.ChartAreas(0).AxisX.Minimum = 0
        Chart4.ChartAreas(0).AxisX.Maximum = GHT1
        Chart5.ChartAreas(0).AxisX.Minimum = 0
        Chart5.ChartAreas(0).AxisX.Maximum = GHT2
        ' Chart1's eight series 0-7 are cleared.
        For i = 1 To 4
            Chart1.Series(i - 1).Points.Clear()
            Chart1.Series(3 + i).Points.Clear()
            ' ResetAutoValues after clearing lets the autoscaled axes recompute from the now empty
            ' series.
            Chart1.ResetAutoValues()
            Chart4.Series(i - 1).Points.Clear()
            Chart4.ResetAutoValues()
            Chart5.Series(i - 1).Points.Clear()
            Chart5.ResetAutoValues()
        Next i
    End Sub
    Private Sub DM6_Load(sender As System.Object, e As System.EventArgs) Handles Me.FormClosing
        ' MsgBox returns 6 for Yes. Any other answer ends the program.
        tempstr = MsgBox("Save Calibrations?", MsgBoxStyle.YesNo, "Save Calibrations Check")
        ' On Yes the exit button is clicked programmatically, so saving and port closing follow
        ' the same path as the Exit button.
        If tempstr = 6 Then
            BC16.PerformClick()
        Else
            End
        End If
    End Sub
    ''' <summary>
    ''' Translates a text command (two-letter code plus a number) into the controller's format and
    ''' sends it. Prot 0 sends decimal tenths, so "TM50" without ttlscale becomes "P500" and "LM25"
    ''' becomes "M250". Prot 1 sends hex, so "LR100" becomes "R64" and "TS1500" becomes "s3A98".
    ''' Codes not listed in a Select pass through unchanged, so "Z" and "X" go out as typed.
    ''' </summary>
    Private Sub ComOut(ByVal SendCmd As String)
        Dim myc, nc, Gins3, ar As String
        Dim temps As Single
        ar = SendCmd
        myc = Mid(SendCmd, 1, 1)
        nc = ""
        If Len(SendCmd) > 1 Then nc = Mid(SendCmd, 1, 2)
        ' The mode tag is taken from the untranslated text, so recording later keys on the
        ' original letter even when the sent form differs.
        If Prot = 0 Then
            Select Case nc
                Case "TM"
                    ' With ttlscale the 0-100 percent is mapped between TtlVmin and TTLvMax, each
                    ' times 20. Example: TtlVmin 1, TTLvMax 4 and 50 percent give 20 + 50*3*20/100
                    ' = 50, sent as "P500".
                    If ttlscale Then
                        temps = TtlVmin * 20 + Val(Mid(SendCmd, 3)) * (TTLvMax - TtlVmin) * 20 / 100
                        SendCmd = "P" & (temps * 10).ToString("F0").Trim
                        Console.WriteLine("   Sent as: [" & SendCmd & "]")
                    Else
                        SendCmd = "P" & (Val(Mid(SendCmd, 3)) * 10).ToString("F0").Trim
                        Console.WriteLine("   Sent as: [" & SendCmd & "]")
                    End If
                Case "LM"
                    SendCmd = "M" & (Val(Mid(SendCmd, 3)) * 10).ToString("F0").Trim
                    Console.WriteLine("   Sent as: [" & SendCmd & "]")
                Case "LS", "LT", "LR"
                    ' Drops the leading "L" and any spaces, so "LS 1500" goes out as "S1500".
                    SendCmd = Mid(SendCmd, 2).Replace(" ", "")
                    Console.WriteLine("   Sent as: [" & SendCmd & "]")
            End Select
        Else    ' protocol 1
            Gins3 = Val(Mid(nc, 3))
            Select Case nc
                Case "TM"
                    If ttlscale Then
                        temps = TtlVmin * 20 + Val(Mid(SendCmd, 3)) * (TTLvMax - TtlVmin) * 20 / 100
                        ' Scaled value is truncated with Int and multiplied by 653 before hex
                        ' conversion.
                        SendCmd = "m" + Hex(Int(temps * 653))
                    Else
                        SendCmd = "m" + Hex(Int(Mid(SendCmd, 3).Replace(" ", "")) * 653)
                    End If
                Case "TS"
                    SendCmd = "s" + Hex(10 * Val(Mid(SendCmd, 3).Replace(" ", "")))
                Case "TT"
                    SendCmd = "t" + Hex(Val(Mid(SendCmd, 3)) * 10)
                Case "LM"
                    SendCmd = "M" + Hex(Val(Mid(SendCmd, 3)) * 10)
                Case "LS"
                    SendCmd = "S" + Hex(Val(Mid(SendCmd, 3).Replace(" ", "")))
                Case "LT"
                    SendCmd = "T" + Hex(Val(Mid(SendCmd, 3)) * 10)
                Case "LR"
                    SendCmd = "R" + Hex(Val(Mid(SendCmd, 3)))
            End Select
            SC = SendCmd
        End If
        ' SC collects outgoing commands separated by commas; an empty SC just takes the command.
        If SC <> "" Then SC = SC & "," & SendCmd Else SC = SendCmd
        ' Sends only when Online is set and IPTrx is not.
        If Online And Not (IPTrx) Then SendInter(SendCmd)
        If Rec Then
            ' The first recorded command sets the time origin RecT0 and is stored at Drec(1)
            ' regardless of its letter.
            If Reci = 1 Then
                RecT0 = time.TotalSeconds
                RecTlast = RecT0
                RecTC = 0
                RecInT = 1
                Drec(1) = ar.Trim
                Console.WriteLine("1St Recording: " & Reci.ToString & " " & ar.Trim)
                Reci = 2
            End If
            ' Later commands are recorded only if at least AvDT seconds have passed since the last
            ' recorded one and the original command starts with L, T, Z or X.
            If time.TotalSeconds - RecTlast >= AvDT Then
                If myc = "L" Or myc = "T" Or myc = "Z" Or myc = "X" Then
                    ' gd is the gap between now and the recording time accounted so far. Example:
                    ' AvDT 1, RecT0 0, RecTC 3 and now 10 give gd 7, which exceeds 2.5, so ",7.0"
                    ' is appended to the previous entry and RecTC becomes 10.
                    Dim gd As Single = time.TotalSeconds - (RecT0 + RecTC)
                    If gd > AvDT * 2.5 Then
                        Drec(RecInT) = Drec(RecInT) + "," & gd.ToString("F1")
                        RecTC += gd
                    Else
                        ' Short gaps only advance the accounted time by the actual interval since
                        ' the last recording, with no pause marker written.
                        RecTC += (time.TotalSeconds - RecTlast)
                    End If
                    ' Pending ANOs text is attached to the previous entry, not the new one, and
                    ' then cleared so it is written only once.
                    If ANOs <> "" Then Drec(RecInT) = Drec(RecInT) & ANOs : ANOs = ""
                    RecTlast = time.TotalSeconds
                    RecInT = Reci
                    Drec(Reci) = ar.Trim
                    RecLast = ar.Trim
                    Console.WriteLine("Recording: " & Reci.ToString & " " & ar.Trim)
                    Reci += 1
                End If
            End If
            ' At 2000 entries the user is told and Brec_Click is invoked with no sender, the same
            ' as pressing that button.
            If Reci > 1999 Then MsgBox("Maximum # of Recorded Commands (2000) reached." & vbCr & "We'll save these, but next time use fewer comands.") : Brec_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub Balarm_Click(sender As System.Object, e As System.EventArgs) Handles Balarm.Click
        ' Sends upper-case "X" when alarm is 0, otherwise lower-case "x".
        If alarm = 0 Then ComOut("X") Else ComOut("x")
    End Sub
    Private Sub Cal1() Handles Fcals.CalT1
        Dim newcal As Single
        ' Rescales the calibration so the current reading A(3) would show the target. Example: cal
        ' 1000, target 5 and reading 4 give 1250. When A(3) is 0, newcal stays 0 and the box shows
        ' "0".
        If A(3) <> 0 Then newcal = Val(Fcals.TBTcal1.Text) * Val(Fcals.TBTargT.Text) / A(3)
        Fcals.TBTcal1.Text = newcal.ToString("F0")
    End Sub
    Private Sub CalTare() Handles Fcals.Tare1
        Dim ar() As Byte = New Byte(100) {}
        Dim chkn As Integer
        Dim ex As TimeoutException
        ' Tares first and waits 100 ms so the controller's stored tare reflects the new zero
        ' before the block is read.
        BTare_Click(Nothing, Nothing)
        Thread.Sleep(100)
        For i = 1 To 100
            contcal(i) = 0
        Next
        Select Case Prot
            Case 0
                If COMport.IsOpen Then
                    ' "v" is written before the read and "V" after it, with a 350 ms wait so the
                    ' controller can settle before the input buffer is discarded.
                    COMport.Write("v")
                    Thread.Sleep(350)
                    ' SEREnab is cleared so the bytes read here are not also consumed elsewhere;
                    ' it is set again on both the success and the timeout path.
                    SEREnab = False
                    COMport.DiscardInBuffer()
                    ' Each byte may wait up to 100 ms; a missing byte raises TimeoutException and
                    ' lands in the Catch.
                    COMport.ReadTimeout = 100
                    Try : COMport.DiscardNull = False : Catch nx As NotImplementedException : End Try ' Mono lacks DiscardNull and never drops zeros
                    COMport.Write("D")
                    Try
                        For i = 1 To 51
                            contcal(i) = COMport.ReadByte
                            testb(i) = contcal(i)
                        Next i
                        Thread.Sleep(20)
                        COMport.DiscardInBuffer()
                        ' Tare values are two 16-bit little-endian words: bytes 44 (low) and 45
                        ' (high), then 46 and 47. Example: 10 and 2 give 522.
                        trqtare1 = contcal(44) + contcal(45) * 256
                        trqtare2 = contcal(46) + contcal(47) * 256
                        Console.WriteLine("READ Tare: " & Str(contcal(44)) & "," & Str(contcal(45)) & "," & Str(contcal(46)) & "," & Str(contcal(47)) & ",")
                        ' A checksum is checked only when byte 43 has its high bit set. The sum of
                        ' the other 50 bytes, masked to 7 bits, must equal byte 43's low 7 bits.
                        If contcal(43) > 128 - 1 Then
                            chkn = 0
                            For i = 1 To 51
                                testb(i) = contcal(i)
                                If i <> 43 Then chkn += contcal(i)
                            Next i
                            Console.WriteLine("Controller Read Checksum: " & Str(chkn And 127))
                            If (chkn And 127) <> (contcal(43) And 127) Then
                                MsgBox("Bad Read from Controller: Checksum: " & Str(chkn And 127) & " Sent CS: " & Str(contcal(43) And 127) & vbCr & "Please Exit and Reload")
                            End If
                        End If
                    Catch ex
                        ' i here is the loop index at the failing read, so the message tells how
                        ' far the block got.
                        MsgBox("Not Fully Loaded: " & Str(i) & " Bytes of 51" & vbCr & "First Bytes:" & Str(contcal(1)) & Str(contcal(2)) & Str(contcal(3)) & vbCr & "Retry Getting Calibrations.")
                        COMport.DiscardInBuffer()
                    End Try
                    SEREnab = True
                    COMport.Write("V")
                End If
            Case 1
                MsgBox("Not Implemented for Protocol 1")
        End Select
    End Sub
    Private Sub BTare_Click(sender As System.Object, e As System.EventArgs) Handles BTare.Click
        ComOut("Z")
        Console.WriteLine("Tare at " & Str(time.TotalSeconds))
        ' Two presses within 0.4 s toggle AutoTare; a single press only tares and records the
        ' press time.
        If time.TotalSeconds - TareTime < 0.4 Then AutoTare = Not AutoTare
        If AutoTare Then BTare.BackColor = butcol1 Else BTare.BackColor = butcol0
        TareTime = time.TotalSeconds
    End Sub
    Private Sub loadchange() Handles RBL1.CheckedChanged, RBL2.CheckedChanged, RBL3.CheckedChanged, RBL4.CheckedChanged, RBL5.CheckedChanged
        ' With BATon off, the setpoint box is blanked so no stale value is shown.
        If BATon = False Then TBLOAD.Text = ""       ' emergency stop button in effect, override COM out
        Select Case True
            Case RBL1.Checked       ' percent road positon select
                LLoad.Text = "% Load"
                BPreLoad.Text = "Zero"
            Case RBL2.Checked       ' Speed select
                ' Speed cannot be chosen for load while TTL already uses speed; the choice is
                ' refused with a beep and load falls back to RBL1. Setting RBL1 raises
                ' CheckedChanged again, so this handler reruns through the RBL1 case.
                If Not RBT2.Checked Then
                    LLoad.Text = "Speed"
                    BPreLoad.Text = "Clamp"
                Else
                    Beep() : RBL1.Checked = True
                End If
            Case RBL3.Checked       ' Torquw select
                If Not RBT3.Checked Then
                    LLoad.Text = "Torque"
                    BPreLoad.Text = "Clamp"
                Else
                    RBL1.Checked = True : Beep()
                End If
            Case RBL4.Checked       ' %Road select
                LLoad.Text = "% Road"
                BPreLoad.Text = "100%"
            Case RBL5.Checked       ' Other load is selected
                ' The label for the other mode comes from Acod indexed by CHload, and the preset
                ' button shows PRELoad.
                LLoad.Text = Acod(CHload)         ' load other name
                BPreLoad.Text = PRELoad.ToString
        End Select
    End Sub
    Private Sub TTLchange() Handles RBT1.CheckedChanged, RBT2.CheckedChanged, RBT3.CheckedChanged, RBT4.CheckedChanged, RBT5.CheckedChanged
        ' Mirrors loadchange for the TTL group and writes the same LLoad label. A mode refused
        ' here falls back to RBT1.
        If BATon = False Then TBTTL.Text = ""       ' emergency stop button in effect, override COM out
        Select Case True
            Case RBT1.Checked       ' percent road positon select
                LLoad.Text = "% Load"
                BPreTtl.Text = "Zero"
            Case RBT2.Checked       ' Speed select
                If Not RBL2.Checked Then
                    LLoad.Text = "Speed"
                    BPreTtl.Text = "Clamp"
                Else
                    Beep() : RBT1.Checked = True
                End If
            Case RBT3.Checked       ' Torquw select
                If Not RBL3.Checked Then
                    LLoad.Text = "Torque"
                    BPreTtl.Text = "Zero"
                Else
                    Beep() : RBT1.Checked = True
                End If
            Case RBT4.Checked       ' %Road select
                LLoad.Text = "% Road"
                BPreTtl.Text = "100%"
            Case RBT5.Checked       ' Other load is selected
                BPreTtl.Text = PRETtl.ToString
        End Select
    End Sub
    ''' <summary>
    ''' Each mode steps by its own amount: 1 percent, 50 for speed, 0.5 for torque, or INCTtl for
    ''' the other mode. Results are clamped at the bottom and the trackbar is set as a percent of
    ''' the mode's range.
    ''' </summary>
    Private Sub TTLdn() Handles BTTLDn.Click
        Dim newload As Single
        ' 11/30/11 Send TtL command to Controller
        Select Case True
            Case RBT1.Checked       ' percent road positon select
                newload = Val(TBTTL.Text) - 1
                If newload < 0 Then newload = 0
                TBTTL.Text = newload.ToString
                TrkTtl.Value = newload
                ComOut("TM" & newload.ToString("F1").Trim)
            Case RBT2.Checked       ' Speed select
                ' Speed and torque steps act only under Prot 1. Under Prot 0 the button does
                ' nothing in these modes.
                If Prot = 1 Then
                    newload = Val(TBTTL.Text) - 50
                    If newload < 0 Then newload = 0
                    If RPMax1 > 0 Then TrkTtl.Value = newload * 100 / RPMax1
                    TBTTL.Text = newload.ToString
                    ComOut("TS" & Int(newload).ToString("F0").Trim)
                End If
            Case RBT3.Checked       ' Torquw select
                If Prot = 1 Then
                    newload = Val(TBTTL.Text) - 0.5
                    If newload < 0 Then newload = 0
                    If TorqMax1 > 0.1 Then TrkTtl.Value = newload * 100 / TorqMax1
                    TBTTL.Text = newload.ToString
                    ComOut("TT" & newload.ToString("F1").Trim)
                End If
            Case RBT4.Checked       ' %Road select
            Case RBT5.Checked       ' other load selected
                ' The other mode only updates SPttl and the trackbar and sends no command.
                ' Example: MINTtl 10, MAXTtl 50 and SPttl 30 put the trackbar at 50.
                newload = Val(TBTTL.Text) - INCTtl
                If newload < MINTtl Then newload = MINTtl
                TBTTL.Text = newload.ToString
                SPttl = Val(TBTTL.Text)
                If MAXTtl <> MINTtl Then TrkTtl.Value = (SPttl - MINTtl) * 100 / (MAXTtl - MINTtl)
        End Select
    End Sub
    Private Sub TTLup() Handles BTTLUp.Click
        Dim newload As Single
        Select Case True
            Case RBT1.Checked       ' percent road positon select
                newload = Val(TBTTL.Text) + 1
                ' The percent mode is clamped to 0 to 100 before the trackbar is set, so its value
                ' stays in trackbar percent range.
                If newload > 100 Then newload = 100 : TBTTL.Text = "100"
                If newload < 0 Then newload = 0 : TBTTL.Text = "0"
                TrkTtl.Value = newload
                TBTTL.Text = newload.ToString
                ComOut("TM" & newload.ToString("F1").Trim)
            Case RBT2.Checked       ' Speed select
                If Prot = 1 Then
                    newload = Val(TBTTL.Text) + 50
                    ' Speed is capped at RPMax1, and the trackbar position is skipped when RPMax1
                    ' is not positive so the division is never by zero.
                    If newload > RPMax1 Then newload = RPMax1
                    If RPMax1 > 0 Then TrkTtl.Value = newload * 100 / RPMax1
                    TBTTL.Text = newload.ToString
                    ComOut("TS" & Int(newload).ToString("F0").Trim)
                End If
            Case RBT3.Checked       ' Torquw select
                If Prot = 1 Then
                    newload = Val(TBTTL.Text) + 0.5
                    If newload > TorqMax1 Then newload = TorqMax1
                    TBTTL.Text = newload.ToString
                    If TorqMax1 > 0.1 Then TrkTtl.Value = newload * 100 / TorqMax1
                    ComOut("TT" & newload.ToString("F1").Trim)
                End If
            Case RBT4.Checked       ' %Road select
            Case RBT5.Checked       ' other load selected
                newload = Val(TBTTL.Text) + INCTtl
                If newload > MAXTtl Then newload = MAXTtl
                TBTTL.Text = newload.ToString
                SPttl = Val(TBTTL.Text)
                If MAXTtl <> MINTtl Then TrkTtl.Value = (SPttl - MINTtl) * 100 / (MAXTtl - MINTtl)
        End Select
    End Sub
    ''' <summary>
    ''' Load steps are 1 percent, 50 for speed, 0.2 for torque, 1 for percent road (cap 250), or
    ''' INCLoad for the other mode. Each step sends the matching L command except in the other mode.
    ''' </summary>
    Private Sub loadUP() Handles BLOADUp.Click
        Dim newload As Single
        Select Case True
            Case RBL1.Checked       ' percent road positon select
                newload = Val(TBLOAD.Text) + 1
                If newload > 100 Then newload = 100
                TBLOAD.Text = newload.ToString
                ComOut("LM" & newload.ToString("F1").Trim)
                TrkLoad.Value = newload
            Case RBL2.Checked       ' Speed select
                newload = Val(TBLOAD.Text) + 50
                If newload > RPMax1 Then newload = RPMax1
                TBLOAD.Text = newload.ToString
                ComOut("LS" & newload.ToString("F0").Trim)
                TrkLoad.Value = newload * 100 / RPMax1
            Case RBL3.Checked       ' Torque select
                newload = Val(TBLOAD.Text) + 0.2
                If newload > TorqMax1 Then newload = TorqMax1
                TBLOAD.Text = newload.ToString
                If TorqMax1 > 0.1 Then TrkLoad.Value = newload * 100 / TorqMax1
                ' Torque is sent truncated to one decimal from the box text. Example: 1.27 gives
                ' Int(12.7) = 12, so "LT1.2" is sent.
                ComOut("LT" & (Int(10 * Val(TBLOAD.Text)) / 10).ToString("F1").Trim)
            Case RBL4.Checked       ' %Road select
                newload = Val(TBLOAD.Text) + 1
                If newload > 250 Then newload = 250
                ' Percent road runs 0 to 250 and the trackbar shows value / 2.5, so 250 gives 100.
                TBLOAD.Text = newload.ToString : TrkLoad.Value = newload / 2.5
                ComOut("LR" & Int(newload).ToString("F0").Trim)
            Case RBL5.Checked       ' other load selected
                newload = Val(TBLOAD.Text) + INCLoad
                If newload > MAXLoad Then newload = MAXLoad
                TBLOAD.Text = newload.ToString
                SPload = Val(TBLOAD.Text)
                If MAXLoad <> MINLoad Then TrkLoad.Value = (SPload - MINLoad) * 100 / (MAXLoad - MINLoad)
        End Select
    End Sub
    ''' <summary>
    ''' Mirror of loadUP with the same steps, clamped at 0, or at MINLoad for the other mode.
    ''' </summary>
    Private Sub loaddn() Handles BLOADn.Click
        Dim newload As Single
        Select Case True
            Case RBL1.Checked       ' percent road positon select
                newload = Val(TBLOAD.Text) - 1
                If newload < 0 Then newload = 0
                TBLOAD.Text = newload.ToString
                ComOut("LM" & newload.ToString("F1").Trim)
                TrkLoad.Value = newload
            Case RBL2.Checked       ' Speed select
                newload = Val(TBLOAD.Text) - 50
                If newload < 0 Then newload = 0
                TBLOAD.Text = newload.ToString
                TrkLoad.Value = newload * 100 / RPMax1
                ComOut("LS" & newload.ToString("F0").Trim)
            Case RBL3.Checked       ' Torque adjustment
                newload = Val(TBLOAD.Text) - 0.2
                If newload < 0 Then newload = 0
                TBLOAD.Text = newload.ToString
                If TorqMax1 > 0.1 Then TrkLoad.Value = newload * 100 / TorqMax1
                ComOut("LT" & (Int(10 * Val(TBLOAD.Text)) / 10).ToString("F1").Trim)
            Case RBL4.Checked       ' %Road select
                newload = Val(TBLOAD.Text) - 1
                If newload < 0 Then newload = 0
                TBLOAD.Text = newload.ToString
                TrkLoad.Value = newload / 2.5
                ComOut("LR" & Int(newload).ToString("F0").Trim)
            Case RBL5.Checked       ' other load selected
                newload = Val(TBLOAD.Text) - INCLoad
                If newload < MINLoad Then newload = MINLoad
                TBLOAD.Text = newload.ToString
                SPload = Val(TBLOAD.Text)
                If MAXLoad <> MINLoad Then TrkLoad.Value = (SPload - MINLoad) * 100 / (MAXLoad - MINLoad)
        End Select
    End Sub
    ''' <summary>
    ''' Preset button per load mode: percent goes to zero, speed and torque clamp to the current
    ''' A(2) or A(3), percent road goes to 100, and the other mode restores PRELoad.
    ''' </summary>
    Private Sub presetload() Handles BPreLoad.Click
        Select Case True
            Case RBL1.Checked
                TBLOAD.Text = "0" : ComOut("LM0") : TrkLoad.Value = 0
            Case RBL2.Checked
                TBLOAD.Text = Str(A(2)) : ComOut("LS" & A(2).ToString("F0").Trim) : TrkLoad.Value = A(2) * 100 / RPMax1
            Case RBL3.Checked
                TBLOAD.Text = A(3) : ComOut("LT" & (Int(10 * A(3)) / 10).ToString("F1").Trim) : TrkLoad.Value = A(3) * 100 / TorqMax1
            Case RBL4.Checked
                ' Trackbar 40 matches the value / 2.5 scale used for percent road, so 100 gives
                ' 40.
                TBLOAD.Text = "100" : ComOut("LR100") : TrkLoad.Value = 40
            Case RBL5.Checked       ' Preset load wne clicked TTL, etc, reset LOAD (the COM port just told what it was) 5/30/12
                TBLOAD.Text = PRELoad.ToString
                SPload = PRELoad
                If MAXLoad <> MINLoad Then TrkLoad.Value = (SPload - MINLoad) * 100 / (MAXLoad - MINLoad)
        End Select
    End Sub
    ''' <summary>
    ''' TTL presets: percent and torque go to zero, speed takes A(2), and the other mode restores
    ''' PRETtl without sending. Percent road does nothing.
    ''' </summary>
    Private Sub presetTtl() Handles BPreTtl.Click
        Select Case True
            Case RBT1.Checked
                TBTTL.Text = "0" : TrkTtl.Value = 0 : ComOut("TM0")
            Case RBT2.Checked
                TBTTL.Text = Str(A(2)) : ComOut("TS" & A(2).ToString("F0").Trim) : TrkTtl.Value = 100 * (A(2) / RPMax1)
            Case RBT3.Checked
                ComOut("TT0") : TBTTL.Text = "0" : TrkTtl.Value = 0
            Case RBT4.Checked
            Case RBT5.Checked
                TBTTL.Text = PRETtl.ToString
                SPttl = PRETtl
                If MAXTtl <> MINTtl Then TrkTtl.Value = (SPttl - MINTtl) * 100 / (MAXTtl - MINTtl)
        End Select
    End Sub
End Class
