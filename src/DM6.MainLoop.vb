' Runs one pass of the main cycle. It restarts Timer1, parses what the controller sent according
' to Prot, and shows the controller's load and throttle modes on screen. It then works through a
' fixed order: air correction, math channels, scaling of raw into A, alarms, analog outputs, timed
' screen and chart refresh, software load and throttle loops, CAN reads, logging and peripheral
' checks. Math channels write raw(37..40) before scaling, so they use A from the previous pass,
' while alarms, outputs, charts and both loops use A scaled in this pass. Analog-output commands
' are appended to SC, software-loop commands go through ComOut, and the form-specific sections run
' only while their forms are visible.
Partial Public Class DM6
    Inherits Form

    ''' <summary>
    ''' AvDT is the step time for every rate in the pass: math-channel derivatives, PID terms,
    ''' distance, software loops and CAN send timers. The wall-clock value time is used only for
    ''' scheduling: refresh, logging, auto-tare, servo send spacing and the peripheral checks.
    ''' </summary>
    Private Sub main(sender As Object, e As EventArgs) 'MAIN cycle procedure....
        Timer1.Stop() 'stop and restart timer for better timing control...
        Timer1.Start()
        ' Cleared before the protocol parse, so the BCom colour set near the end reflects only
        ' this pass; main itself never sets it back to True.
        COMok = False 'flag indicating that full command is not received yet from controller
        time = Now - StartTime 'Check current time
        TBDate.Text = Now.ToString
        ' When the debugger form is hidden its box is emptied on every pass, so it only collects
        ' text while visible.
        If Fcom.Visible Then Fcom.TBRead.AppendText(vbCrLf & RXraw) Else Fcom.TBRead.Text = "" 'update VB COM debugger if visible (working slow on CRT)
        BUTime.Text = (time - Tzero).ToString 'update time since start on MAIN screen.
        ' Only 0 and 1 mirror the controller's modes; 2 calls parsDAQ and shows N/A; 3 parses
        ' nothing; any other value does none of this.
        Select Case Prot 'Protocol select
            Case 0 'old one (prior to 1/31/2013)
                parsold() 'parse data recieved if new command complete and ok
                LmodeT.Text = ModsT1 'update screen modes
                LmodeL.Text = ModsD1
                If Mid(ModsD1, 1, 1) = "C" Then ' Load is controller - write command
                    TBLOAD.BackColor = Color.White
                    TBTTL.BackColor = Color.White
                    LLoadTitle.Text = "Load Control"
                Else ' load is manual/remote ...
                    ' Set after LmodeT was already written this pass, so the label shows MAN only
                    ' from the next pass on.
                    ModsT1 = "MAN"
                    TBLOAD.BackColor = Color.LightGray
                    TBTTL.BackColor = Color.LightGray
                    TBTTL.Text = Str(A(7))
                    ' A mode starting with N selects its radio button, loads the setpoint once and
                    ' is rewritten to the matching L code. If ModsD1 still holds that L code on a
                    ' later pass, it falls to Case Else and RBL5 is selected.
                    Select Case ModsD1 ' update speed and control mode
                        Case "NM"
                            RBL1.Checked = True
                            ModsD1 = "LM"
                            ' Only the M mode divides SPD1 by 10, so 455 is shown as 45.5; the
                            ' other modes show SPD1 unscaled.
                            TBLOAD.Text = Str(SPD1 / 10)
                        Case "NS"
                            RBL2.Checked = True
                            ModsD1 = "LS"
                            TBLOAD.Text = Str(SPD1)
                        Case "NT"
                            RBL3.Checked = True
                            ModsD1 = "LT"
                            TBLOAD.Text = Str(SPD1)
                        Case "NR"
                            RBL4.Checked = True
                            ModsD1 = "LR"
                            TBLOAD.Text = Str(SPD1)
                        Case Else
                            RBL5.Checked = True
                    End Select
                    LLoadTitle.Text = "Controller Mode"
                End If
            Case 1
                ParsNew() ' parse data
                If Mid(ModsD1, 1, 1) = "C" Then ' Load is controller - write command
                    TBLOAD.BackColor = Color.White
                    LLoadTitle.Text = "Load Control"
                Else ' load is manual/remote ...
                    TBLOAD.BackColor = Color.LightGray
                    Select Case ModsD1 ' update speed and control mode
                        Case "NM"
                            RBL1.Checked = True
                            ModsD1 = "LM"
                            TBLOAD.Text = Str(SPD1 / 10)
                        Case "NS"
                            RBL2.Checked = True
                            ModsD1 = "LS"
                            TBLOAD.Text = Str(SPD1)
                        Case "NT"
                            RBL3.Checked = True
                            ModsD1 = "LT"
                            TBLOAD.Text = Str(SPD1)
                        Case "NR"
                            RBL4.Checked = True
                            ModsD1 = "LR"
                            TBLOAD.Text = Str(SPD1)
                        ' Under protocol 1, NN selects the same button and code as NM but shows
                        ' SPD1 without the division by 10.
                        Case "NN"
                            RBL1.Checked = True
                            ModsD1 = "LM"
                            TBLOAD.Text = Str(SPD1)
                        Case Else
                            RBL5.Checked = True
                    End Select
                    LLoadTitle.Text = "Controller Mode"
                End If

                If Mid(ModsT1, 1, 1) = "C" Then ' Throttle is controller - write command
                    TBTTL.BackColor = Color.White
                    LabTtl.Text = "Throttle Control"
                Else ' load is manual/remote ...
                    TBTTL.BackColor = Color.LightGray
                    ' This channel-7 reading is only a default; the NM, NS, NT and NN cases below
                    ' overwrite it with the setpoint.
                    TBTTL.Text = A(7).ToString(Adig(7))
                    Select Case ModsT1 ' update speed and control mode
                        Case "NM"
                            RBT1.Checked = True
                            ModsT1 = "LM"
                            ' SPT1 is divided by 100, so 4550 gives 45.5 before formatting with
                            ' channel 7's digit setting.
                            TBTTL.Text = (SPT1 / 100).ToString(f(Adig(7)))
                        Case "NS"
                            RBT2.Checked = True
                            ModsT1 = "LS"
                            TBTTL.Text = Str(SPT1)
                        Case "NT"
                            RBT3.Checked = True
                            ModsT1 = "LT"
                            TBTTL.Text = Str(SPT1)
                        ' For the throttle, NN maps to RBT4 and LR; there is no NR case, so NR
                        ' falls to Case Else.
                        Case "NN"
                            RBT4.Checked = True
                            ModsT1 = "LR"
                            TBTTL.Text = Str(SPT1)
                        Case Else
                            RBT5.Checked = True
                    End Select
                    LabTtl.Text = "Controller Mode"
                End If
                LmodeL.Text = ModsD1
                LmodeT.Text = ModsT1
            Case 2
                parsDAQ()
                LmodeL.Text = "N/A"
                LmodeT.Text = "N/A"
            Case 3
                LmodeL.Text = "N/A"
                LmodeT.Text = "N/A"
        End Select
        ' Cleared for every protocol after the parse, so received text that no parser consumed
        ' this pass is not kept.
        RXraw = "" ' reset incoming RS232 string
        Fcals.Lcomp.Text = "Fact: N/A"

        ' Example: A(24) 99 and A(23) 25 make both ratios 1, so the factor is 1.176 - 0.176 =
        ' 1.000. A(24) of zero gives an infinite factor, which the clamp turns into 1.1.
        If CompSAE Then 'handle air compencation...
            CompFact = 1.176 * ((99 / A(24)) * (((A(23) + 273) / 298) ^ 0.5)) - 0.176
            If CompFact > 1.1 Then CompFact = 1.1
            If CompFact < 0.9 Then CompFact = 0.9
            Fcals.Lcomp.Text = "Fact: " & CompFact.ToString("f3")
        End If
        ' Runs after the block above, so when both flags are set the result of this block replaces
        ' the other one.
        If CompISO Then
            ' Example: A(23) 25 and A(25) 50 give (0.6 + 0.0027*25^2.13)*50/100, about 1.58.
            ' Below 0 degrees the 0 degree value is used: a negative base to the power 2.13 is NaN.
            PvH2O = ((0.6 + 0.0027 * Math.Max(A(23), 0) ^ 2.13) * A(25)) / 100  'm-bar
            ' Example: with A(24) 100 and the PvH2O of 1.58 from the note above, Pdry is 98.42,
            ' and with A(23) 25 the factor is (99/98.42)^1.2, about 1.007.
            Pdry = A(24) - PvH2O
            CompFact = ((99 / Pdry) ^ 1.2) * (((A(23) + 273) / 298) ^ 0.6)
            If CompFact > 1.1 Then CompFact = 1.1
            If CompFact < 0.9 Then CompFact = 0.9
            Fcals.Lcomp.Text = "Fact: " & CompFact.ToString("f3")
        End If

        ' Each of the four math channels takes two operands, either a constant from Mcon or, when
        ' Mch is above zero, a channel value from A. The result goes into raw(37..40) and is
        ' scaled into A by the loop further down.
        For i = 1 To 4 'Math Channels
            tmpMat = raw(36 + i) ' so a result not computed below keeps this channel's last value
            mi1 = (Mcon1(i))
            If Mch1(i) > 0 Then mi1 = A(Mch1(i))
            mi2 = (Mcon2(i))
            If Mch2(i) > 0 Then mi2 = A(Mch2(i))
            If MDif2(i) Then
                ' Replaces the second operand with its change per AvDT and keeps the current value
                ' in OMDC for the next pass. Example: A 12, OMDC 10, AvDT 0.5 gives 4.
                mi2 = (A(Mch2(i)) - OMDC(i)) / AvDT
                OMDC(i) = A(Mch2(i))
            End If

            ' The first operand is always raised to Mexp first. Example: mi1 2, Mexp 2, mi2 3
            ' gives 7 for MOP 1 and 12 for MOP 3. An MOP outside 1 to 4 leaves the channel
            ' unchanged.
            Select Case MOP(i)
                Case 1
                    tmpMat = (mi1 ^ Mexp(i)) + mi2
                Case 2
                    tmpMat = (mi1 ^ Mexp(i)) - mi2
                Case 3
                    tmpMat = (mi1 ^ Mexp(i)) * mi2
                Case 4
                    ' When the divisor is within MinNum of zero or the quotient reaches 1E+20,
                    ' the channel keeps its last value.
                    If Math.Abs(mi2) > MinNum And ((mi1 ^ Mexp(i)) / mi2) < 1E+20 Then tmpMat = (mi1 ^ Mexp(i)) / mi2
            End Select
            ' A NaN result, such as a negative base with a fractional exponent, is dropped. An
            ' infinite result from cases 1 to 3 is not caught here.
            If Not Double.IsNaN(tmpMat) Then raw(36 + i) = tmpMat
        Next i
        If COMok Then BCom.BackColor = butcol1 Else BCom.BackColor = butcol2
        If RemON Then Brem.BackColor = butcol1 Else Brem.BackColor = butcol0
        ' Fires when more than 60 s have passed since TareTime while Speed1o and raw(6) are both
        ' zero. It repeats on every pass while this holds unless TareTime is advanced.
        If AutoTare AndAlso (time.TotalSeconds - TareTime > 60 And Speed1o = 0 And raw(6) = 0) Then BTare_Click(Nothing, Nothing)

        For i = 1 To Nch 'create array of scaled values 
            ' Scaling with a first-order filter, where Aflt is the weight kept from the previous
            ' A. Example: raw 100, Afkt 0.5, Aof 2 gives 52; with Aflt 0.75 and a previous A of 40
            ' the result is 13 + 30 = 43. Aflt 0 means no filtering, and Aflt 1 holds the old
            ' value.
            A(i) = (raw(i) * Afkt(i) + Aof(i)) * (1 - Aflt(i)) + Aflt(i) * A(i)
        Next i
        ' ALs is rebuilt on every pass, but alarm is only ORed with 128 in this loop and never
        ' cleared here. The bit therefore stays set after a channel returns to range.
        ALs = ""
        For i = 1 To Nch ' process alarms....
            ' Alarms use AA1 as the low limit and aa3 as the high limit; the LEDs and digital
            ' displays further down use AA1 and AA2.
            If Alo(i) And A(i) < AA1(i) Then
                alarm = alarm Or 128
                ALs = " " & ALs & Anam(i) & " LOW"
            End If '...low
            If Ahi(i) And A(i) > aa3(i) Then
                alarm = alarm Or 128
                ALs = " " & ALs & Anam(i) & " HI"
            End If '...high
        Next i
        If alarm = 0 Then Balarm.Text = "ALARM" : Balarm.BackColor = butcol1 Else Balarm.Text = "ALARM" + Str(alarm).Trim + vbCr + ALs : Balarm.BackColor = butcol2 : Console.WriteLine("Alarm: " & Str(alarm) & "    Coms: " & rxtxt)

        ' Totals grow only while speed1 is positive. Example: speed1 600, diam1 0.5 and AvDT 0.1
        ' add 600*pi*0.5*0.1/60/1000, about 0.00157, to TotKm, and add about 0.0000278 to TotTime.
        If speed1 > 0 Then TotTime += AvDT / 3600 : TotKm += (speed1 * Math.PI * diam1 * AvDT) / 60 / 1000
        If ttlscale Then LabTtl.BackColor = Color.LightPink Else LabTtl.BackColor = Color.LightGray 'throttle control source
        TBSTAT.Text = STATs
        If FACon Then autofrict()
        autodig()

        ' Modes 1 and 4 send the fixed setpoint AOSP, mode 2 copies channel AOCf, and mode 3 runs
        ' a PID on channel AOCc. Any other mode reuses AOTmp from the previous pass. Each result
        ' is then stored in A(17..20).
        For i = 1 To 4 'Analog channels output control
            Select Case AOMode(i) ' Select source:
                Case 1 ' fixed value send
                    AOTmp(i) = AOSP(i)
                Case 2 ' Analog channel out channel
                    AOTmp(i) = A(AOCf(i))
                Case 3 ' PID control
                    ' The error is measured value minus setpoint, so it is positive above the
                    ' setpoint. The integral is a plain sum that is not multiplied by AvDT.
                    ' Example: A 52, setpoint 50 and AOP 2 give a proportional part of 4.
                    AOE(i) = A(AOCc(i)) - AOCsp(i)
                    AOEd(i) = (AOE(i) - AOEo(i)) / AvDT
                    AOEi(i) = AOEi(i) + AOE(i)
                    AOEo(i) = AOE(i)
                    Dim aoPid As Single = AOE(i) * AOP(i) + AOEd(i) * AOD(i) + AOEi(i) * AOI(i)
                    ' The PID term is added to A(16+i) as scaled this pass from raw. Through Aflt,
                    ' that value still carries part of the output stored at the end of the
                    ' previous pass.
                    AOTmp(i) = A(16 + i) + aoPid
                Case 4
                    AOTmp(i) = AOSP(i)
            End Select
            ' Only output 1 is clamped to 0..1000 and sent; outputs 2 to 4 only go into A. A
            ' command is built only when the value differs from AOTmpo, so an unchanged output is
            ' not resent.
            If i = 1 Then 'channel 1 only: clamp and send AOut to controller
                If AOTmp(i) > 1000 Then AOTmp(i) = 1000
                If AOTmp(i) < 0 Then AOTmp(i) = 0
                If AOTmp(i) <> AOTmpo(i) Then
                    AOTmpo(i) = AOTmp(i)
                    Select Case Prot
                        Case 0
                            ' When SC already holds text, the new command is joined to it with a
                            ' comma instead of replacing it.
                            If SC = "" Then SC = "O" & Str(AOTmp(i)).Trim : Console.WriteLine("AO Sending: " & SC) Else SC = SC & ",O" & Str(AOTmp(i)).Trim
                        Case 1
                            ' Sent as four hex digits scaled by 655.35, so 100 becomes FFFF;
                            ' outputs above 100 are sent as 100, as five digits would not fit.
                            Dim aoHex As String = Hex(655.35 * Math.Min(AOTmp(i), 100))
                            ' Padded to four digits. Example: AOTmp 1 gives 655.35, hex 28F, sent
                            ' as 028F; AOTmp 20 gives 13107, sent as 3333.
                            If SC = "" Then SC = "O" & ACH(i) & New String("0", 4 - Len(aoHex)) & aoHex : Console.WriteLine("AO Sending: " & SC) Else SC = SC & ",O" & ACH(i) & New String("0", 4 - Len(aoHex)) & aoHex
                    End Select
                End If
            End If
            A(16 + i) = AOTmp(i)
        Next i

        ' Abs makes the refresh also run when LastREF is ahead of the current time, so it restarts
        ' if StartTime is moved.
        If Math.Abs(LastREF - time.TotalSeconds) > REFTime Then 'Screen refresh ONLY
            LastREF = time.TotalSeconds
            For i = 1 To 5 'Leds controls 
                ' Below AA1 is green, above AA2 is red, and anything from AA1 to AA2 is yellow.
                LedLab(i).Text = Acod(Lch(i))
                Select Case A(Lch(i))
                    Case Is < AA1(Lch(i)) : leds(i).Image = My.Resources.GREEN_LED
                    Case Is > AA2(Lch(i)) : leds(i).Image = My.Resources.RED_LED
                    Case Else : leds(i).Image = My.Resources.YELLO_LED
                End Select
            Next i
            ' Thins chart points when the span holds more than maxPts samples. Example: GHT1 60,
            ' AvDT 0.1 and maxPts 300 give 600 samples, so the skip is Int(2.5) = 2. The counters
            ' below advance once per refresh, not once per pass.
            If GHT1 / AvDT > maxPts Then HGSkip1 = Int(GHT1 / AvDT / maxPts + 0.5) Else HGSkip1 = 0
            If GHT2 / AvDT > maxPts Then HGSkip2 = Int(GHT2 / AvDT / maxPts + 0.5) Else HGSkip2 = 0
            HGSc1 += 1
            HGSc2 += 1
            If GHSep Then '4+4
                For i = 1 To 4
                    If HGSc1 >= HGSkip1 Then
                        ' Plotted as a percentage of the Amn..Amx range, so Amn 0, Amx 200 and A
                        ' 50 plot at 25. A series whose Amx equals Amn is skipped, which avoids
                        ' dividing by zero.
                        If Amx(GH(i)) <> Amn(GH(i)) Then Chart4.Series(i - 1).Points.AddXY(A(1), 100 * (A(GH(i)) - Amn(GH(i))) / (Amx(GH(i)) - Amn(GH(i))))
                        If i = 4 Then HGSc1 = 0
                    End If
                    If HGSc2 >= HGSkip2 Then
                        If Amx(GH(i + 4)) <> Amn(GH(i + 4)) Then Chart5.Series(i - 1).Points.AddXY(A(1), 100 * (A(GH(i + 4)) - Amn(GH(i + 4))) / (Amx(GH(i + 4)) - Amn(GH(i + 4))))
                        If i = 4 Then HGSc2 = 0
                    End If
                    ' Up to two of the oldest points are dropped per refresh, so a series above
                    ' maxPts shrinks back to it.
                    If Chart4.Series(i - 1).Points.Count > maxPts Then Chart4.Series(i - 1).Points.RemoveAt(0)
                    If Chart5.Series(i - 1).Points.Count > maxPts Then Chart5.Series(i - 1).Points.RemoveAt(0)
                    If Chart4.Series(i - 1).Points.Count > maxPts Then Chart4.Series(i - 1).Points.RemoveAt(0)
                    If Chart5.Series(i - 1).Points.Count > maxPts Then Chart5.Series(i - 1).Points.RemoveAt(0)
                    ' The x axis ends just past A(1); the minimum moves only once A(1) exceeds the
                    ' span. Example: A(1) 125.3 and GHT1 60 give a maximum of 126 and a minimum of
                    ' 66.
                    Chart4.ChartAreas(0).AxisX.Maximum = Int(A(1) + 1)
                    If A(1) > GHT1 Then Chart4.ChartAreas(0).AxisX.Minimum = Int(A(1) + 1) - GHT1
                    Chart5.ChartAreas(0).AxisX.Maximum = Int(A(1) + 1)
                    If A(1) > GHT2 Then Chart5.ChartAreas(0).AxisX.Minimum = Int(A(1) + 1) - GHT2
                    Chart4.Show()
                    Chart5.Show()
                Next i
            Else 'one graph
                For i = 1 To 8
                    If HGSc1 >= HGSkip1 Then
                        If Amx(GH(i)) <> Amn(GH(i)) Then Chart1.Series(i - 1).Points.AddXY(A(1), 100 * (A(GH(i)) - Amn(GH(i))) / (Amx(GH(i)) - Amn(GH(i))))
                        If i = 8 Then HGSc1 = 0
                    End If
                    If Chart1.Series(i - 1).Points.Count > maxPts Then Chart1.Series(i - 1).Points.RemoveAt(0)
                    If Chart1.Series(i - 1).Points.Count > maxPts Then Chart1.Series(i - 1).Points.RemoveAt(0)
                    Chart1.ChartAreas(0).AxisX.Maximum = Int(A(1) + 1)
                    If A(1) > GHT1 Then Chart1.ChartAreas(0).AxisX.Minimum = Int(A(1) + 1) - GHT1
                    Chart1.Show()
                Next i
            End If
            ' Each of the two plots updates on its own period PUP(k). Para(k,1) picks the X
            ' channel, Para(k,2..5) pick up to four Y channels, and a Y entry of 0 leaves that
            ' series unused.
            For k = 1 To 2  'process Parametric Graphs 
                If Math.Abs(time.TotalSeconds - PUT(k)) > PUP(k) Then
                    PUT(k) = time.TotalSeconds
                    For i = 1 To 4 'process up to 4 X-Y plots:
                        If Para(k, i + 1) > 0 Then
                            ' A point is added only when both X and Y are numbers.
                            If Not Double.IsNaN(A(Para(k, 1))) And Not Double.IsNaN(A(Para(k, i + 1))) Then
                                PG(k).Series(i - 1).Points.AddXY(A(Para(k, 1)), A(Para(k, i + 1)))
                                If PG(k).Series(i - 1).Points.Count > maxPts Then PG(k).Series(i - 1).Points.RemoveAt(0)
                                If PG(k).Series(i - 1).Points.Count > maxPts Then PG(k).Series(i - 1).Points.RemoveAt(0)
                            End If
                        End If
                    Next
                    PG(k).Margin = PadZ
                    PG(k).ResetAutoValues()
                End If
            Next k

            ' Uses the same AA1 and AA2 limits as the LEDs.
            For i = 1 To 8 'screen digital values update
                Ldisp(i).Text = Anam(Tch(i))
                disp(i).Text = A(Tch(i)).ToString(f(Adig(Tch(i))))
                Select Case A(Tch(i))
                    Case Is < AA1(Tch(i)) : disp(i).ForeColor = Color.LimeGreen
                    Case Is > AA2(Tch(i)) : disp(i).ForeColor = Color.Red
                    Case Else : disp(i).ForeColor = Color.Yellow
                End Select
            Next i
            For vi = 1 To 2 'vertical bars update
                Vert(vi).Refresh()
                lv(vi).Text = Acod(Vch(vi))
                lv(vi).BringToFront()
            Next
            For gi = 1 To 3 'Gauge update
                ' Gauge types 2 and 3 show the unit after the value; all other types show the
                ' number only.
                If Gtype(gi) = 2 Or Gtype(gi) = 3 Then
                    gage(gi).Refresh()
                    GLN(gi).Text = A(Gch(gi)).ToString(f(Adig(Gch(gi)))) & " " & Aunt(Gch(gi))
                Else
                    gage(gi).Refresh()
                    GLN(gi).Text = A(Gch(gi)).ToString(f(Adig(Gch(gi))))
                End If
            Next
        End If '... Screen refresh ONLY END

        If Fcals.Visible Then Fcals.LTorque.Text = A(3).ToString(f(Adig(3)))

        ' RBL5 is set by Case Else in the mode handling above. The output changes by a step each
        ' pass rather than being recomputed, and it stays within 0..100. Example: SP 100, AP 90,
        ' KPLoad 400 and AvDT 0.1 give a proportional step of 10*400*0.1/40000 = 0.01.
        If RBL5.Checked Then 'Loader control cycle:
            APload = A(CHload)
            EPload = SPload - APload
            EIload += EPload / AvDT
            EDload = (EPload - EPloado) / AvDT
            ' The integral is zeroed when the setpoint moves by more than 0.01, and again below
            ' when the error changes sign.
            If Math.Abs(SPload - SPloado) > 0.01 Then EIload = 0
            Loadcont += (EPload * KPLoad * AvDT) / 40000 + (EDload * KDLoad) / 10000 + (EIload * KILoad) / 1000000
            If Loadcont > 100 Then Loadcont = 100
            If Loadcont < 0 Then Loadcont = 0
            If Math.Sign(EPload) <> Math.Sign(EPloado) Then EIload = 0
            Console.WriteLine("SW LOAD Servo SP:" & Str(SPload) & "  AP:" & Str(APload) & "  Presp:" & Str(EPload * KPLoad * AvDT / 40000) & "   DRespon:" & Str(EDload * KDLoad / 10000) & "  Load:" & Str(Loadcont) & " Last:" & Str(load1))
            If Math.Abs(Loadcont - load1) > 0.01 AndAlso Math.Abs(time.TotalSeconds - tlastswservoT) > 0.1 Then 'if load changed more than 0.01 then send control
                ' Loadcont is at most 100, so N1 gives no thousands separator; 45.26 becomes
                ' LM45.3.
                SWservot = "LM" + Loadcont.ToString("N1").Trim '1 digit after decimal point is good
                ' lastcomt and tlastswservoT are shared with the throttle loop, so the two loops
                ' share the 0.1 s spacing and the check for identical commands.
                If SWservot <> lastcomt Then ComOut(SWservot) ' avoid sending 2 identical commands in a row
                lastcomt = SWservot
                tlastswservoT = time.TotalSeconds
            End If
            SPloado = SPload
            EPloado = EPload
        End If
        If RBT5.Checked Then 'Throttle control cycle: 
            APttl = A(CHttl)
            EPttl = SPttl - APttl
            EIttl += EPttl / AvDT
            EDttl = (EPttl - EPttlo) / AvDT
            If Math.Abs(SPttl - SPttlo) > 0.01 Then EIttl = 0
            ttlcont += (EPttl * KPTtl * AvDT) / 40000 + (EDttl * KDTtl) / 10000 + (EIttl * KITtl) / 1000000
            If Math.Sign(EPttl) <> Math.Sign(EPttlo) Then EIttl = 0
            Console.WriteLine("SW Throttle Servo: SP:" & Str(SPttl) & "  AP:" & Str(APttl) & "  Presp:" & Str(EPttl * KPTtl * AvDT / 40000) & "   DRespon:" & Str(EDttl * KDTtl / 10000) & "  Throttle:" & Str(ttlcont))
            ' The clamp comes after the console line, so the logged value can be outside 0..100
            ' even though the sent value never is.
            If ttlcont > 100 Then ttlcont = 100
            If ttlcont < 0 Then ttlcont = 0
            If Math.Abs(ttlcont - throttle1) > 0.01 AndAlso Math.Abs(time.TotalSeconds - tlastswservoT) > 0.1 Then 'if throttle changed more than 0.01 then send control
                SWservot = "TM" + ttlcont.ToString("N1").Trim '1 digit after decimal point is good
                If SWservot <> lastcomt Then ComOut(SWservot)
                lastcomt = SWservot
                tlastswservoT = time.TotalSeconds
            End If
            SPttlo = SPttl
            EPttlo = EPttl
        End If

        ' za becomes the first device index that uses the same CANprt. Devices on one port
        ' therefore share CANport(za), and a later device that finds nothing to read reuses the
        ' text already read for za.
        For k = 1 To 4 'CAN Bus active devices read only
            CANread(k) = "" ' make sure that read variable is empty
            CRT = ""
            Dim za As Integer = k
            If k > 1 Then
                For L = 1 To k - 1
                    If CANprt(L) = CANprt(k) Then za = L
                Next L
            End If

            If CANport(za).IsOpen Then
                If CANrep(k) Then 'timed send from VB requested - send currend DAQ value
                    CanDT(k) += AvDT
                    ' CANtime is in milliseconds and is compared with accumulated AvDT. Example:
                    ' 500 sends once CanDT passes 0.5 s.
                    If CanDT(k) > CANtime(k) / 1000 Then
                        CanDT(k) = 0
                        ' The length digit is half the hex data length, so CANdat DEADBEEF is sent
                        ' with a length of 4.
                        CANport(za).Write("T" & CANad(k) & Str(Len(CANdat(k)) / 2).Trim & CANdat(k) & Chr(13)) 'Default extender req: "T12345678\0DEADBEEF"(CrLf later add if needed)
                    End If
                End If
                If CANport(za).BytesToRead > 0 Then CANread(k) = CANport(za).ReadExisting ' Read incoming string (Mono's ReadExisting waits when none is buffered)
                If CANread(k) = "" And k > 1 Then CANread(k) = CANread(za)
                If Fcan.SHOWall.Checked Then Fcan.Ltmp.Text = CANread(k)

                'process canloop to figure out matching string and address
                CANSOA = CANread(k).IndexOf("T" & CANad(k))
                If CANSOA >= 0 Then CRT = CANread(k).Substring(CANSOA)
                If CANread(k) <> "" Then Console.WriteLine("Converted " & CANread(k) & " Into: " & CRT)
                ' Takes the eight characters after the T, padded with zeros, so only an
                ' eight-character CANad can match.
                CRAdd = Mid(CRT & "000000000", 2, 8)

                ' Example: CRT T12345678 4 DEADBEEF, written without spaces, gives CRAdd 12345678,
                ' x 4 and CRDat DEADBEEF followed by whatever came after it.
                If CANad(k) = CRAdd Then
                    Dim x As Integer
                    x = Val(Mid(CRT & "00000000000", 10, 1)) 'how many bytes: (>8 crash!!!)

                    CRDat = (Mid(CRT & "00000000000", 11))
                    If Fcan.Visible And Fcan.CBCH.SelectedIndex + 1 = k And Fcan.TBadd.Text = CANad(k) Then
                        Fcan.Lcanread.Text = CRT
                        Fcan.Ldat.Text = Mid(CRDat, 1, x * 2)
                    End If
                    For L = 1 To 5
                        If CANdch(k, L) Then
                            ' CANbyte is a 1-based byte position and CANbits a width in bits, read
                            ' as CANbits/4 hex digits. Example: CANbyte 3 and CANbits 16 on
                            ' DEADBEEF give BEEF, which is 48879.
                            Dim tmp As String = Mid(CRDat, CANbyte(k, L) * 2 - 1, CANbits(k, L) / 4)
                            If CANREV(k) Then
                                CANsr = ""
                                ' Reverses the order of the byte pairs, so BEEF becomes EFBE.
                                For by = 1 To Len(tmp) / 2
                                    CANsr = CANsr + Mid(tmp, Len(tmp) + 1 - 2 * by, 2)
                                Next by
                                tmp = CANsr
                            End If
                            tmp = tmp.Trim(vbCr, " ")
                            ' Convert.ToInt64 throws on any character that is not hex (a CR, the
                            ' next frame, noise); the channel then keeps its last value. A nonzero
                            ' CANdch is the target offset above raw(56).
                            Try
                                If Len(tmp) > 0 Then raw(CANdch(k, L) + 56) = Convert.ToInt64(tmp, 16)
                                If Fcan.Visible And Fcan.CBCH.SelectedIndex + 1 = k And Fcan.TBadd.Text = CANad(k) Then
                                    If tmp = "" Then tmp = "0"
                                    CLD(L).Text = Convert.ToInt64(tmp, 16)
                                End If
                            Catch ex As Exception
                            End Try
                        End If
                    Next L
                End If
            End If ' CAN bus read
        Next k
        ' logdata runs each time logint seconds have passed. Intervals under 2.1 s show butcol1 on
        ' the button, longer ones butcol3.
        If LOG Then
            If time.TotalSeconds - tlastlog > logint Then logdata() : tlastlog = time.TotalSeconds
            If logint < 2.1 Then ButLog.BackColor = butcol1 Else ButLog.BackColor = butcol3
        Else
            ButLog.BackColor = butcol2
        End If
        If Fcals.Visible Then Fcals.Lping.Text = "Ping: " & AvDT.ToString("F3")
        ' Shows only the selected peripheral PRFd. It runs before the peripheral loop below clears
        ' PRtxt, so the text appears once.
        If Fusb.Visible And PRFOn(PRFd) Then ' update VB COM debugger if visible (working slow on CRT)
            If PRtxt(PRFd) <> "" Then Fusb.TBRead.AppendText(PRtxt(PRFd) & vbCrLf)
        Else
            Fusb.TBRead.Text = ""
        End If
        If OBD And PRFport(4).IsOpen Then obdprocess()

        For i = 1 To 10 'process Periferals
            If PRFOn(i) Then
                ' A peripheral counts as stalled after five of its periods without a new PRFTlast.
                ' main never updates PRFTlast, so the recovery repeats on every pass until it is
                ' refreshed.
                If time.TotalSeconds - PRFTlast(i) > PRFrate(i) * 5 Then
                    PRFbuts(i).BackColor = butcol2
                    Console.WriteLine("Periferal " & Str(PRFd) & " is open: " & PRFport(i).IsOpen.ToString & " and Hung... Trying to fix... Ping Rate: " & Str(PRFrate(i)))
                    ' An open port only has its buffers emptied; a closed port is closed and
                    ' reopened. Any failure is logged and adds PORT ERROR to ANNs.
                    If PRFport(i).IsOpen Then 'if port is stuck in OPEN loop - try to release it..
                        Try 'close and open port - it looks like is not working well....
                            PRFport(i).DiscardInBuffer()
                            PRFport(i).DiscardOutBuffer()
                        Catch ex As Exception
                            Console.WriteLine("Got error while trying to fix OPEN stuck port +" & Str(PRFd))
                            ANNs += " PORT ERROR! "
                        End Try
                    Else
                        Try 'close and open port - it looks like is not working well....
                            PRFport(i).Close()
                            PRFport(i).Open()
                        Catch ex As Exception
                            Console.WriteLine("Got error while trying to fix CLOSED stuck port +" & Str(PRFd))
                            ANNs += " PORT ERROR! "
                        End Try
                    End If
                End If
                ' PRtxt is cleared for every enabled peripheral on each pass.
                If PRtxt(i) <> "" Then PRtxt(i) = ""
            End If
        Next i

        '--- FDIO update
        If FDIO.Visible Then
            ' Bit i-1 of raw(21) lights input i and bit i-1 of raw(22) lights output i; raw(21) 5
            ' lights inputs 1 and 3.
            For i = 1 To 8
                If (raw(21) And 2 ^ (i - 1)) <> 0 Then bDI(i).BackColor = butcol1 Else bDI(i).BackColor = butcol0
                If (raw(22) And 2 ^ (i - 1)) <> 0 Then bDO(i).BackColor = butcol1 Else bDO(i).BackColor = butcol0
            Next
        End If


        '--- Update Channel Scale screen:
        If Fchan.Visible Then
            ' The preview uses the factor and offset held on Fchan, without Aflt filtering. Its
            ' position is normalised to TBMin..TBMax and held to -0.01..1.01, so 75 on 0..100
            ' plots at 0.75. Only the last 100 points are kept.
            Fchan.Lraw.Text = raw(iCh).ToString(f(Adig(iCh)))
            Fchan.Lvalue.Text = (raw(iCh) * Fchan.Afkt(iCh) + Fchan.Aof(iCh)).ToString(f(Adig(iCh)))
            tempsngl = (Val(Fchan.Lvalue.Text) - Val(Fchan.TBMin.Text)) / (Val(Fchan.TBMax.Text) - Val(Fchan.TBMin.Text))
            If tempsngl > 1 Then tempsngl = 1.01
            If tempsngl < 0 Then tempsngl = -0.01
            Fchan.CHRT.Series(0).Points.AddXY(Val(T1.Text), tempsngl)
            If Fchan.CHRT.Series(0).Points.Count > 100 Then Fchan.CHRT.Series(0).Points.RemoveAt(0)
            Fchan.PB1.Refresh()
        End If

        '--- Update Math screen:
        If Fmath.Visible Then
            ' An index below 1 means the operand is the constant typed on the form. Mtempo holds
            ' the previous value for the derivative preview.
            FSI1 = Fmath.CB1.SelectedIndex
            FSI2 = Fmath.CB2.SelectedIndex
            If FSI1 < 1 Then Fmath.LV1.Text = Val(Fmath.TBC1.Text) : Fmath.TBC1.BackColor = Color.White Else Fmath.LV1.Text = A(FSI1).ToString(f(Adig(FSI1))) : Fmath.TBC1.BackColor = Color.Gray
            If FSI2 < 1 Then
                Fmath.LV2.Text = Val(Fmath.TBC2.Text)
                Fmath.TBC2.BackColor = Color.White
            Else
                Fmath.TBC2.BackColor = Color.Gray
                If Fmath.CBDif2.Checked Then
                    Mtemp = A(FSI2)
                    If Fmath.CBDif2.Checked Then Mtemp = (Mtemp - Mtempo) / AvDT
                    Fmath.LV2.Text = Mtemp.ToString(f(Adig(FSI2)))
                    Mtempo = A(FSI2)
                Else
                    Fmath.LV2.Text = A(FSI2).ToString(f(Adig(FSI2)))
                    Mtemp = A(FSI2)
                End If
            End If
            Fmath.LE1.Text = Val(Fmath.TBExp.Text)
            Fmath.LOP.Text = MOs(Fmath.CBO.SelectedIndex + 1)
            Select Case Fmath.LOP.Text
                Case "+" : Fmath.LV3.Text = ((Val(Fmath.LV1.Text) ^ Val(Fmath.TBExp.Text)) + Val(Fmath.LV2.Text)).ToString(f(Adig(Mch)))
                Case "-" : Fmath.LV3.Text = ((Val(Fmath.LV1.Text) ^ Val(Fmath.TBExp.Text)) - Val(Fmath.LV2.Text)).ToString(f(Adig(Mch)))
                Case "x" : Fmath.LV3.Text = ((Val(Fmath.LV1.Text) ^ Val(Fmath.TBExp.Text)) * Val(Fmath.LV2.Text)).ToString(f(Adig(Mch)))
                ' When the divisor is zero the result label keeps its previous text.
                Case "/" : If Val(Fmath.LV2.Text) <> 0 Then Fmath.LV3.Text = ((Val(Fmath.LV1.Text) ^ Val(Fmath.TBExp.Text)) / Val(Fmath.LV2.Text)).ToString(f(Adig(Mch)))
            End Select
        End If

        '--- Update Power screen:
        If Fpow.Visible Then
            ' Combo index 0 is channel 1. The power figure is the product of the two channels
            ' times the typed factor, rounded to a whole number.
            Fpow.LLCH1.Text = Anam(Fpow.CB1.SelectedIndex + 1)
            Fpow.LVCH1.Text = A(Fpow.CB1.SelectedIndex + 1)
            Fpow.LLCH2.Text = Anam(Fpow.CB2.SelectedIndex + 1)
            Fpow.LVCH2.Text = A(Fpow.CB2.SelectedIndex + 1)
            Fpow.LVFact.Text = Fpow.TBFact.Text
            Fpow.LVPE.Text = (A(Fpow.CB1.SelectedIndex + 1) * A(Fpow.CB2.SelectedIndex + 1) * Val(Fpow.LVFact.Text)).ToString("F0")
        End If

        '--- Update Improved Remote screen:
        If Frem.Visible Then
            ' A button turns blue when the channel is within 10 percent of its VR level; VR 5
            ' lights it for readings between 4.5 and 5.5.
            Frem.Lv.Text = A(Frem.Cbox.SelectedIndex + 1).ToString("F2") + " V"
            For i = 1 To 8
                If Math.Abs(Frem.VR(i) - A(Frem.Cbox.SelectedIndex + 1)) < 0.1 * Frem.VR(i) Then br(i).BackColor = Color.Blue Else br(i).BackColor = Color.LightGray
            Next
        End If

        '----------- Process Remote operation ONLY on main timer
        If RemON Then remote()

        '----------- Process Drive control ONLY on main timer
        If DrvOn Then drive()

        ' Called on every pass while gon is set.
        If gon Then Graf3D() 'open 3d form....

        If BATon Then ' Process Batch operation 
            ' Pausing stops batch only; EOLBat still runs while BATon is set.
            If Not BATpause Then batch()
            If EOLCON Then EOLBat()
        End If

    End Sub

End Class
