' Runs one step of a scripted test sequence on each call, moving through the BATcmd/BATarg command
' list by elapsed time and acting on each command's first letter. Commands drive load and throttle
' set points through ComOut, set speed limits and variables, branch on comparisons, loop, pause
' for the operator and write end-of-line test records to the EOLDB file. State is kept in
' form-level fields between calls: BATind is the current line, BATcmDur and BATcmdTime time it,
' BatWait pauses the sequence, and the loop counters in BATlpCnt persist across ticks. After that,
' every tick that is not paused also checks speed limits and, while Tcon is set, runs a software
' throttle loop that sends throttle commands from the speed error.
Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class DM6
    Inherits Form

    ''' <summary>
    ''' Meant to be called once per sample period: AvDT is the time step added to both the
    ''' whole-batch clock BATT and the current command's clock, so durations in BATarg use the same
    ''' units as AvDT.
    ''' </summary>
    Private Sub batch()

        Dim OpC As String, Com As String
        Dim Cnum As Integer
        Dim Loopn As Integer, Looptarg As Double
        Dim DigN As String, EOLCOMP As String, SS As String, CH As String, CK As String, CP As String
        Dim V1, V2 As Double, SkipCmd As Boolean
        Dim ci As Integer, Vn As Integer, chn As Integer, pn As Integer

        ' While paused by a W command nothing advances, and the speed limit and throttle servo
        ' code further down is skipped as well, until BatWait is cleared.
        If BatWait Then Exit Sub
        BATT = BATT + AvDT
        BATcmdTime = BATcmdTime + AvDT
        FBAT.Lnxt.Text = "NEXT (" + (BATcmDur - BATcmdTime).ToString("F1").Trim + ") :"
        FBAT.Ltime.Text = BATT.ToString("F1") + "/" + BATT1.ToString("F1")
        ' A command advances when its duration is used up or BatSkp asks for a skip; commands that
        ' set no duration leave BATcmDur at 0, so with a positive AvDT they last a single tick.
        If BATcmdTime > BATcmDur Or BatSkp Then
            BATcmDur = 0
            BATcmdTime = 0
            BATind += 1
            BatSkp = False
            ' Running one past the last line ends the batch the same way an E command does.
            If BATind = BATmax + 1 Then
                BATon = False : FBAT.BStart.Text = "START" : FBAT.Hide()
            Else
                ' Only the first character picks the command family; the rest of BATcmd and BATarg
                ' is parsed per case.
                OpC = Mid(BATcmd(BATind), 1, 1)
                Select Case OpC
                    ' Lines starting with a digit perform no action when reached.
                    Case "1", "2", "3", "4", "5", "6", "7", "8", "9"
                    Case "J"
                        ' Jn repeats: loop n's counter is bumped and, while it stays below the
                        ' count in BATarg, BATind returns to BATlpIndx(n) and the next advance
                        ' runs the line after it. E.g. J2 with argument 3 jumps back twice, then
                        ' on the third pass resets the counter to 0 and falls through, so the loop
                        ' can run again later.
                        Loopn = Val(Mid(BATcmd(BATind), 2, 1))
                        BATlpCnt(Loopn) += 1
                        If BATlpCnt(Loopn) < BATarg(BATind) Then
                            BATind = BATlpIndx(Loopn)
                        Else
                            BATlpCnt(Loopn) = 0
                        End If
                    Case "E" 'End of batch
                        BATon = False
                        FBAT.BStart.Text = "START"
                        FBAT.Hide()
                    Case "C" 'Comment to be annonced
                        ' Padding a bare C to two characters keeps the text after the letter
                        ' non-empty for the Mid below.
                        If Len(BATcmd(BATind)) = 1 Then BATcmd(BATind) += " "
                        SS = BATcmd(BATind)
                        If InStr(SS, "$V") <> 0 Then
                            ' Str puts a leading space before positive numbers, so the token is
                            ' rebuilt without it; Vn=1 gives "$V1", and with V(1)=3 "CSpeed $V1"
                            ' becomes "CSpeed  3" before the letter is dropped.
                            For Vn = 1 To 9
                                Dim VR As String = "$V" + Str(Vn)
                                VR = VR.Replace(" ", "")
                                SS = SS.Replace(VR, Str(V(Vn)))
                            Next
                        End If
                        ' Drops the command letter, with the added space keeping Mid valid; the
                        ' text is shown in the dialog and appended to ANNs.
                        SS = Mid(SS + " ", 2)
                        FBAT.TBDialog.Text = SS
                        ANNs += SS
                    Case "D" 'Add what is in TBdialog
                        If Len(BATcmd(BATind)) = 1 Then BATcmd(BATind) += " "
                    Case "P" 'EOL TEST
                        Select Case Mid(BATcmd(BATind), 1, 2)
                            Case "P1", "P2", "P3", "P4", "P5", "P6", "P7", "P8", "P9" ' set part
                                ' The phase number is read from two characters, so P12 selects
                                ' phase 12 even though only P1 to P9 match. Each of the four
                                ' condition indicators is coloured by its EOLC code: 1 or 2 green,
                                ' 3 or 4 red, other codes leave the colour as it was.
                                EOLph = Val(Mid(BATcmd(BATind), 2, 2))
                                FBAT.Lph.Text = EOLPn(EOLph)
                                For ci = 1 To 4
                                    Select Case EOLC(EOLph, ci)
                                        Case 1, 2 : EOLFPL(ci).ForeColor = Color.Green
                                        Case 3, 4 : EOLFPL(ci).ForeColor = Color.Red
                                    End Select
                                Next
                            Case "PC" '  Set continous mode to 1 for on 0 for off
                                If BATcmd(BATind) = "PC1" Then EOLCON = True
                                If BATcmd(BATind) = "PC0" Then EOLCON = False
                            Case "PW" ' EOL TEST WRITE NUMBERIC DATA
                                ' Builds one comma-terminated row of logged channel values, each
                                ' formatted by that channel's digit setting; the row is only
                                ' written when EOLDB already exists, so a PO line must come first
                                ' to create it.
                                For chn = 1 To Nch
                                    If Alog(chn) = False Then Continue For
                                    CH = CH + A(chn).ToString(f(Adig(chn))) + ","
                                Next
                                If IO.File.Exists(EOLDB) Then
                                    FileOpen(2, EOLDB, OpenMode.Append)
                                    WriteLine(2, CH) : FileClose(2)
                                End If
                            Case "PI" ' Input part
                                EOLU = InputBox("Enter or Scan Unit ID:", "SCAN ID#")
                            Case "PS" 'EOL TEST WRITE CONDITIONAL TEST SUMMERY DATA
                                FileOpen(2, EOLDB, OpenMode.Append)
                                ' One row per part from 0 to EOLNp: the part name, then for
                                ' conditions 1 to 4 five fields each: channel name, EOLVf value,
                                ' comparison text from EOLCs, EOLV value, and PASS or FAIL from
                                ' EOLF.
                                For i = 0 To EOLNp
                                    CP = EOLPn(i)
                                    For j = 0 To 3
                                        CP = CP + "," + Anam(EOLCh(i, j + 1))
                                        CP = CP + "," + Str(EOLVf(i, j + 1))
                                        CP = CP + "," + EOLCs(EOLC(i, j + 1))
                                        CP = CP + "," + Str(EOLV(i, j + 1))
                                        If EOLF(i, j + 1) Then CP += ",FAIL" Else CP += ",PASS"
                                    Next
                                    WriteLine(2, CP) ' write data to file
                                Next
                                FileClose(2)
                            Case "PO" 'EOL TEST OPEN FILE AND PRINT HEADER
                                ' The header lists the logged channels' names in the same order PW
                                ' writes their values.
                                For pn = 1 To Nch
                                    If Alog(pn) = False Then Continue For
                                    CK = CK + Anam(pn) + ","
                                Next
                                ' Both branches write the same run metadata and channel header;
                                ' Append keeps earlier runs, while Output starts a new file.
                                If IO.File.Exists(EOLDB) Then  ' add data to the existing file
                                    FileOpen(2, EOLDB, OpenMode.Append)
                                    WriteLine(2, "EOL TEST STARTING: " + Now.ToString + ", Part: " + EOLP + ", Unit: " + EOLU + ", Batch: " + EOLB + ", Other: " + EOLO + ", Data Base: " + EOLDB + ", Batch File: " + BATFile)
                                    WriteLine(2, CK)
                                    FileClose(2)
                                Else  'create a file and add the header
                                    FileOpen(2, EOLDB, OpenMode.Output)
                                    WriteLine(2, "EOL TEST STARTING: " + Now.ToString + ", Part:" + EOLP + ", Unit" + EOLU + ", Batch:" + EOLB + ", Other" + EOLO + ", Data Base: " + EOLDB + ", Batch File" + BATFile)
                                    WriteLine(2, CK)
                                    FileClose(2)
                                End If
                        End Select
                    Case "W" 'Wait
                        ' Pauses the batch: the early exit at the top of the method holds every
                        ' later tick until BatWait is cleared. The message gets the same $V
                        ' substitution as C.
                        BatWait = True
                        FBAT.Buser.Text = "CONTINUE"
                        FBAT.Buser.BackColor = butcol1
                        If Len(BATcmd(BATind)) = 1 Then BATcmd(BATind) += " "
                        SS = BATcmd(BATind)
                        If InStr(SS, "$V") <> 0 Then
                            For Vn = 1 To 9
                                Dim VR As String = "$V" + Str(Vn)
                                VR = VR.Replace(" ", "")
                                SS = SS.Replace(VR, Str(V(Vn)))
                            Next
                        End If
                        SS = Mid(SS + " ", 2)
                        FBAT.TBDialog.Text = SS
                        ANNs += SS
                    Case "I" 'conditionals
                        Try 'checks for variables that have no data
                            ' BATarg holds operand,comparison,operand,label. For "V2,>,10,3": DigN
                            ' becomes "V2," and V1=V(2); the comparison is ">"; DigN becomes "10,"
                            ' and Val gives V2=10; Cnum=3, so when V(2) exceeds 10 the batch jumps
                            ' to BATlpIndx(3).
                            SS = BATarg(BATind)
                            DigN = Mid(SS, 1, InStr(SS, ","))
                            Select Case Mid(DigN, 1, 1)
                                Case "C"
                                    ' Operand C1 reads elapsed seconds since Tzero instead of
                                    ' channel 1; other Cn read channel A(n).
                                    V1 = A(Val(Mid(DigN, 2)))
                                    If Val(Mid(DigN, 2)) = 1 Then V1 = (time - Tzero).TotalSeconds
                                Case "V" : V1 = V(Val(Mid(DigN, 2)))
                            End Select
                            'value 1
                            SS = Mid(SS, InStr(SS, ",") + 1)
                            EOLCOMP = Mid(SS, 1, 1)
                            SS = Mid(SS, InStr(SS, ",") + 1)
                            DigN = Mid(SS, 1, InStr(SS, ","))
                            Select Case Mid(DigN, 1, 1)
                                ' Only the second operand may be a numeric literal.
                                Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9" : V2 = Val(DigN)
                                Case "C"
                                    V2 = A(Val(Mid(DigN, 2)))
                                    If Val(Mid(DigN, 2)) = 1 Then V2 = (time - Tzero).TotalSeconds
                                Case "V" : V2 = V(Val(Mid(DigN, 2)))
                            End Select
                            'value 2
                            SS = Mid(SS, InStr(SS, ",") + 1)
                            Cnum = Val(SS)
                            Console.WriteLine(" Conditional: IF(" + Str(V1) + EOLCOMP + Str(V2) + ") Jmp " + Str(Cnum))
                            ' Only >, = and < are recognised, and any other comparison text never
                            ' jumps. As with J, a jump lands on BATlpIndx(Cnum) and the next
                            ' advance runs the line after it.
                            Select Case EOLCOMP
                                Case ">"
                                    If V1 > V2 Then BATind = BATlpIndx(Cnum)
                                Case "="
                                    If V1 = V2 Then BATind = BATlpIndx(Cnum)
                                Case "<"
                                    If V1 < V2 Then BATind = BATlpIndx(Cnum)
                            End Select
                        Catch ex As Exception
                            ' Bad operand indexes or a malformed argument end up here; the batch
                            ' carries on, and the dialog names the failing index.
                            Console.WriteLine("Error in IF statment of BATCH.")
                            FBAT.TBDialog.Text = "Error in IF statment line " + Str(BATind)
                        End Try
                    Case "V"
                        'define a variable Vs
                        Vind = Val(Mid(BATcmd(BATind), 2, 1))
                        Select Case Mid(BATarg(BATind), 1, 1)
                            Case "C"
                                V(Vind) = A(Val(Mid(BATarg(BATind), 2)))
                                Console.WriteLine("Variable Channel: V" + Str(Vind) + " = " + Str(V(Vind)) + " CH(" + Mid(BATarg(BATind), 2) + ")")
                            Case "="
                                V(Vind) = Val(Mid(BATarg(BATind), 2))
                                Console.WriteLine("Variable Assign: V" + Str(Vind) + " = " + Str(V(Vind)))
                            Case "+"
                                V(Vind) += Val(Mid(BATarg(BATind), 2))
                                Console.WriteLine("Variable Inc: V" + Str(Vind) + " = " + Str(V(Vind)))
                            Case "-"
                                V(Vind) -= Val(Mid(BATarg(BATind), 2))
                                Console.WriteLine("Variable Dec: V" + Str(Vind) + " = " + Str(V(Vind)))
                        End Select
                    Case "L" 'COMMANDS FOR LOAD
                        DigN = Mid(BATcmd(BATind), 2, 1)
                        ' The set point is absolute unless the third character is + or -, in which
                        ' case it is relative to TBLOAD; e.g. LM+5 with TBLOAD at 40 gives 45.
                        Looptarg = Val(Mid(BATcmd(BATind), 3))
                        'code to add a variable or constant to any load value
                        If Mid(BATcmd(BATind), 3, 1) = "+" Then Looptarg = Val(TBLOAD.Text) + Val(Mid(BATcmd(BATind), 4)) : Console.WriteLine("Load Adding " + Mid(BATcmd(BATind), 4))
                        If Mid(BATcmd(BATind), 3, 1) = "-" Then Looptarg = Val(TBLOAD.Text) - Val(Mid(BATcmd(BATind), 4)) : Console.WriteLine("Load Subtracting " + Mid(BATcmd(BATind), 4))
                        ' Each mode clamps its set point: LM to 0..100, LS and LT to at least 0,
                        ' LR to 0..255. Other letters select RBL5 and are sent unclamped.
                        Select Case Mid(BATcmd(BATind), 1, 2)
                            Case "LM" : RBL1.Checked = True : ModsD1 = "BM"
                                If Looptarg < 0 Then Looptarg = 0
                                If Looptarg > 100 Then Looptarg = 100
                            Case "LS" : RBL2.Checked = True : ModsD1 = "BS"
                                If Looptarg < 0 Then Looptarg = 0
                            Case "LT" : RBL3.Checked = True : ModsD1 = "BT"
                                If Looptarg < 0 Then Looptarg = 0
                            Case "LR" : RBL4.Checked = True : ModsD1 = "BR"
                                If Looptarg < 0 Then Looptarg = 0
                                If Looptarg > 255 Then Looptarg = 255
                            Case Else : RBL5.Checked = True
                        End Select
                        ' Str adds a leading space, so LM at 45 sends "LM 45"; the line's argument
                        ' becomes its duration.
                        Com = Mid(BATcmd(BATind), 1, 2) + Str(Looptarg)
                        SS = Str(Looptarg)
                        BATcmDur = Val(BATarg(BATind))
                        Console.WriteLine(BATarg(BATind) + " Gives SP: " + SS + "  Dur: " + BATcmDur.ToString)
                        ComOut(Com)
                        TBLOAD.Text = Str(SS)
                    Case "T"
                        DigN = Mid(BATcmd(BATind), 2, 1)
                        SS = Mid(BATcmd(BATind), 3)
                        BATcmDur = Val(BATarg(BATind))
                        SkipCmd = False

                        ' With Prot = 0, TS sends no command. It turns on the software servo
                        ' below, sets SPT absolutely or by a +/- offset, clears the integral and
                        ' derivative terms and starts the output from raw(7). Every other T line
                        ' turns the servo off.
                        If Prot = 0 And Mid(BATcmd(BATind), 1, 2) = "TS" Then
                            Tcon = True
                            If Mid(SS, 1, 1) = "+" Then SPT += Val(Mid(SS, 2))
                            If Mid(SS, 1, 1) = "-" Then SPT -= Val(Mid(SS, 2))
                            If Mid(SS, 1, 1) <> "+" And Mid(SS, 1, 1) <> "-" Then SPT = Val(SS)
                            EIT = 0 : EDT = 0 : SkipCmd = True : TTLcon = raw(7) : TBTTL.Text = Str(SPT)
                        Else : Tcon = False
                        End If
                        If SkipCmd = False Then
                            Console.Write("Throtte Set Cmd:" + BATcmd(BATind) + " ")
                            Looptarg = Val(Mid(BATcmd(BATind), 3))
                            'code to add a variable or constant to any TTL value
                            If Mid(BATcmd(BATind), 3, 1) = "+" Then Looptarg = Val(TBTTL.Text) + Val(Mid(BATcmd(BATind), 4)) : Console.WriteLine("Adding " + Mid(BATcmd(BATind), 4))
                            If Mid(BATcmd(BATind), 3, 1) = "-" Then Looptarg = Val(TBTTL.Text) - Val(Mid(BATcmd(BATind), 4)) : Console.WriteLine("Subtracting " + Mid(BATcmd(BATind), 4))
                            ' Clamp ranges match the load modes: TM 0..100, TS and TT at least 0,
                            ' TR 0..255.
                            Select Case Mid(BATcmd(BATind), 1, 2)
                                Case "TM" : RBT1.Checked = True : ModsT1 = "BM"
                                    If Looptarg < 0 Then Looptarg = 0
                                    If Looptarg > 100 Then Looptarg = 100
                                Case "TS" : RBT2.Checked = True : ModsT1 = "BS"
                                    If Looptarg < 0 Then Looptarg = 0
                                Case "TT" : RBT3.Checked = True : ModsT1 = "BT"
                                    If Looptarg < 0 Then Looptarg = 0
                                Case "TR" : RBT4.Checked = True : ModsT1 = "BR"
                                    If Looptarg < 0 Then Looptarg = 0
                                    If Looptarg > 255 Then Looptarg = 255
                                Case Else : RBT5.Checked = True
                            End Select
                            Com = Mid(BATcmd(BATind), 1, 2) + Str(Looptarg)
                            SS = Str(Looptarg)
                            TBTTL.Text = Str(SS)
                            ComOut(Com)
                        End If
                    Case "U" 'UNDER SPEED COMMANDS
                        Select Case Mid(BATcmd(BATind) + " ", 2, 1)
                            ' Un sets the minimum speed for input n from the argument; for inputs
                            ' 1 and 2, a speed below it sends X on every tick further down.
                            Case "1" : BArpm1U = BATarg(BATind) : Console.WriteLine("Set UNDER SPEED1 to " + Str(BArpm1U) + " From: " + BATcmd(BATind))
                            Case "2" : BArpm2U = BATarg(BATind)
                            Case "3" : BArpm3U = BATarg(BATind)
                        End Select
                    Case "O" 'OVER SPEED COMMANDS
                        Select Case Mid(BATcmd(BATind) + " ", 2, 1)
                            Case "1"
                                ' An empty argument stores 0, which turns off this over-speed
                                ' check, because the checks below require a positive limit.
                                If BATarg(BATind) = "" Then
                                    BArpm1O = 0.0
                                Else
                                    BArpm1O = BATarg(BATind)
                                End If
                                Console.WriteLine("Set OVER SPEED1 to " + Str(BArpm1O) + " From: " + BATcmd(BATind))
                            Case "2"
                                If BATarg(BATind) = "" Then
                                    BArpm2O = 0.0
                                Else
                                    BArpm2O = BATarg(BATind)
                                End If
                            Case "3" : BArpm3O = BATarg(BATind)
                        End Select
                    Case "X" 'CANCEL COMMAND
                        ' X1 and X0 send upper- and lower-case X; other X lines do nothing.
                        If BATcmd(BATind) = "X1" Then ComOut("X")
                        If BATcmd(BATind) = "X0" Then ComOut("x")
                    Case "Z" 'RESET COMMANDS
                        If BATcmd(BATind) = "Z" Then ComOut("Z")
                        If BATcmd(BATind) = "Z1" Then ComOut("Z1")
                        If BATcmd(BATind) = "Z2" Then ComOut("Z2")
                        If BATcmd(BATind) = "ZT" Then BUTime_Click(Nothing, Nothing) 'reset total distance while running
                        If BATcmd(BATind) = "ZO" Then dist1 = 0 'reset odometer
                End Select

                ' Stops the batch if a jump has moved BATind past the last line.
                If BATind > BATmax Then FBAT.BStart.Text = "START" : BATon = False
                FBAT.LPo.Text = FBAT.LPc.Text
                ' The previous, current and next labels read BATcmd and BATarg at BATind+1, so
                ' both arrays need an entry one past the last line.
                FBAT.LPc.Text = BATind.ToString + ": " + BATcmd(BATind) + " " + BATarg(BATind)
                FBAT.LPn.Text = (BATind + 1).ToString + ": " + BATcmd(BATind + 1) + " " + BATarg(BATind + 1)
            End If
        End If

        'OVERSPEED COMMANDS
        If speed1 < BArpm1U Then ComOut("X")
        ' These checks run on every unpaused tick, not only when a command advances; going below
        ' an under-speed limit, or above a positive over-speed limit, sends X repeatedly while the
        ' condition lasts.
        If Speed2 < BArpm2U Then ComOut("X")
        If BArpm1O > 0 And speed1 > BArpm1O Then ComOut("X")
        If BArpm2O > 0 And Speed2 > BArpm2O Then ComOut("X")

        'THROTTLE SERVO
        If Tcon = True Then 'calculate throttle output if we are in throttle mode
            ' Closed loop on speed1 toward SPT; it only runs after a TS line with Prot = 0.
            APT = speed1  'read the speed into APT Actual Position Value
            EPT = SPT - APT  'calculate error in Position 
            ' The integral adds the error divided by AvDT, and the derivative is the change in
            ' error since the last tick over AvDT.
            EIT += EPT / AvDT ' integrate error
            EDT = (EPT - EPTo) / AvDT 'derivative of the Error in Position
            ' A setpoint change of more than 0.01 zeroes the integral before it is used, so that
            ' tick has no integral term.
            If Math.Abs(SPT - SPTo) > 0.01 Then EIT = 0 ' clear integral when we change setpoint
            TTLcon = TTLcon + EPT * KpT * AvDT / 40000 + EDT * KdT / 10000 + EIT * KiT / 1000000  'Calculate new TTLcontrol 
            ' Checked after the update, so a flip in the error's sign, or an error of exactly
            ' zero, clears the integral for the next tick.
            If Math.Sign(EPT) <> Math.Sign(EPTo) Then EIT = 0 ' stops integral windup
            Console.WriteLine("SW Throttle Servo: SP:" + Str(SPT) + "  AP:" + Str(APT) + "   DRespon:" + Str(EDT * KdT / 10000))
            ' Clamped to 0..100, the same range a TM command accepts.
            If TTLcon > 100 Then TTLcon = 100
            If TTLcon < 0 Then TTLcon = 0
            'define servo movement threshold by time and change
            If Math.Abs(TTLcon - TTLcono) > 0.01 AndAlso Math.Abs(time.TotalSeconds - TlastSWServo) > 0.1 Then
                SWServo = "TM" + TTLcon.ToString("N1").Trim
                If SWServo <> LastCom Then ComOut(SWServo)
                LastCom = SWServo : TlastSWServo = time.TotalSeconds 'set timer to determine threshhold
            End If
            ' Saved for the next tick's setpoint-change test and derivative.
            SPTo = SPT
            EPTo = EPT
        End If
    End Sub

End Class
