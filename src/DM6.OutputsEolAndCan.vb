' Handlers on the main form that move settings between its module-level arrays and several helper
' dialogs: the two auxiliary loops, the analog outputs, the end-of-line test table and its
' pass/fail grid, and the CAN serial channels. Each helper form raises an event that the main form
' handles. A show routine copies the stored values into the controls, and a set routine reads the
' edited controls back into the arrays and hides the dialog. The DAT logger also lives here: its
' first use asks for a file and writes the header, and each later click appends one row of channel
' readings under file number 4.
Partial Public Class DM6
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The same dialog edits both loops, and its label text picks which set is written. The combo
    ''' index plus one becomes a 1-based channel number, so the first entry gives channel 1.
    ''' </summary>
    Private Sub OtherSet() Handles Fother.SetOther
        If Fother.LLT.Text = "LOAD" Then
            CHload = Fother.Cbox.SelectedIndex + 1
            MINLoad = Val(Fother.TBmin.Text)
            MAXLoad = Val(Fother.TBmax.Text)
            INCLoad = Val(Fother.TBinc.Text)
            PRELoad = Val(Fother.TBpre.Text)
            KPLoad = Val(Fother.TBkp.Text)
            KILoad = Val(Fother.TBki.Text)
            KDLoad = Val(Fother.TBkd.Text)
        Else
            CHttl = Fother.Cbox.SelectedIndex + 1
            MINTtl = Val(Fother.TBmin.Text)
            MAXTtl = Val(Fother.TBmax.Text)
            INCTtl = Val(Fother.TBinc.Text)
            PRETtl = Val(Fother.TBpre.Text)
            KPTtl = Val(Fother.TBkp.Text)
            KITtl = Val(Fother.TBki.Text)
            KDTtl = Val(Fother.TBkd.Text)
        End If
        ' Both button captions are refreshed whichever loop was edited, but the preset text is
        ' shown only when that loop's fifth mode radio is checked.
        BLother.Text = Acod(CHload)
        If RBL5.Checked Then
            LLoad.Text = Acod(CHload)
            BPreLoad.Text = PRELoad.ToString
        End If

        BTother.Text = Acod(CHttl)
        If RBT5.Checked Then

            BPreTtl.Text = PRETtl.ToString
        End If


    End Sub
    ''' <summary>
    ''' On the first click, SaveDat is False, so it asks for a file and writes three header lines: a
    ''' description line, a row of channel names ending with "Annotation", and a row of units ending
    ''' with "Text". If the header fails, SaveDat stays False and the next click prompts again.
    ''' Every click with SaveDat True appends one data row.
    ''' </summary>
    Private Sub BiSav_Click(sender As System.Object, e As System.EventArgs) Handles BiSav.Click
        If SaveDat = False Then
            Dim savefile As New SaveFileDialog


            With savefile
                ' Me. is required here because the local dialog variable has the same name as the
                ' field holding the CSV path; the extension is swapped so that "run.csv" suggests
                ' "run.DAT".
                DataFile = Me.savefile.Replace("CSV", "DAT")
                DataFile = Me.DataFile.Replace("csv", "DAT")
                .FileName = DataFile
                .DefaultExt = "DAT"
                .Filter = "DAT|*.dat"
                .Title = "Save Data File"
                Dim resl As DialogResult = .ShowDialog

                If resl = DialogResult.OK Then
                    DataFile = .FileName
                    ' File number 4 is shared by every open in this routine, so any handle still
                    ' held under it is released before reuse.
                    FileClose(4)
                    Try
                        FileOpen(4, DataFile, OpenMode.Output)
                        WriteLine(4, "Example Instruments Dyno 6 Log Version: " + Ver.ToString + "    Dyno1: " + dynotype1 + "    Dyno2:" + dynotype2 + "    User: " + Uname + "    Opened: " + Now.ToString + "    Coms: " + COMs + "    CalFile: " + CalFile)
                        WriteLine(4, "")
                        For i = 1 To Nch
                            Write(4, Anam(i))
                        Next
                        WriteLine(4, "Annotation")
                        For i = 1 To Nch
                            Write(4, Aunt(i))
                        Next
                        WriteLine(4, "Text")

                        FileClose(4)
                        SaveDat = True
                    Catch ex As Exception
                        MsgBox("Had trouble Writing Data Log File." + vbCr + "Probably it is OPEN. Please CLOSE it and try again.")
                    End Try
                End If
            End With
        End If
        If SaveDat Then
            Try
                FileOpen(4, DataFile, OpenMode.Append)
                Try
                    ' The first column is channel 1 less the Tzero offset in seconds, which gives
                    ' a time relative to the zero point. The remaining columns hold channels 2 to
                    ' Nch, and ANNs ends the line.
                    Write(4, A(1) - Tzero.TotalSeconds)
                    For i = 2 To Nch
                        Write(4, A(i))
                    Next
                    WriteLine(4, ANNs)
                    Beep()
                Catch ex As Exception
                    MsgBox("Had trouble Writing Data Log File " + DataFile + "." + vbCr + "This reading was not saved.")
                End Try

                ' A write error in the inner Try is reported with no beep, and the close still
                ' happens.
                FileClose(4)
            Catch ex As Exception
                MsgBox("Cant open the datafile file " + DataFile + "." + vbCr + "Make sure you havn't opened or removed it and let me try again.")
            End Try
        End If
    End Sub
    Private Sub BAO_Click(sender As System.Object, e As System.EventArgs) Handles BAO.Click
        If FAO.Visible Then
            FAO.Hide()
        Else
            AOref()
        End If

    End Sub
    ''' <summary>
    ''' This routine runs both from the button and when FAO raises RefAO. It fills the source combo
    ''' with channel labels and then selects and shades it according to the current output's mode.
    ''' </summary>
    Private Sub AOref() Handles FAO.RefAO

        FAO.CB1.Items.Clear()
        For i = 1 To Nch
            FAO.CB1.Items.Add(Alab(i))
        Next
        ' Modes 2 and 3 each keep their own 1-based source channel, so the stored value minus one
        ' is the combo index. Modes 1 and 4 use no source, so the combo is greyed and reset to the
        ' first entry.
        Select Case AOMode(AOC)
            Case 1
                FAO.CB1.SelectedIndex = 0
                FAO.CB1.BackColor = Color.Gray
                FAO.RBA1.Checked = True
            Case 2
                FAO.CB1.SelectedIndex = AOCf(AOC) - 1
                FAO.RBA2.Checked = True
                FAO.CB1.BackColor = Color.White
            Case 3
                FAO.CB1.SelectedIndex = AOCc(AOC) - 1
                FAO.RBA3.Checked = True
                FAO.CB1.BackColor = Color.White
            Case 4
                FAO.CB1.SelectedIndex = 0
                FAO.RBA4.Checked = True
                FAO.CB1.BackColor = Color.Gray
        End Select
        FAO.Show()

        ' The output's name comes from the channel-name slot 16 past the output index, so output 2
        ' reads Anam(18).
        FAO.LAO.Text = Anam(16 + AOC)
        FAO.LAOn.Text = "ANALOG OUTPUT CHANNEL:" + Str(AOC)
        FAO.TBKp.Text = AOP(AOC)
        FAO.TBKi.Text = AOI(AOC)
        FAO.TBKd.Text = AOD(AOC)
    End Sub
    ''' <summary>
    ''' This is the reverse of AOref. A source channel is stored only for modes 2 and 3, so picking
    ''' mode 1 or 4 leaves the earlier AOCf and AOCc values in place for when that mode is chosen
    ''' again. The three gain boxes are saved in every mode.
    ''' </summary>
    Private Sub SetAOut() Handles FAO.SetAO
        If FAO.RBA1.Checked Then AOMode(AOC) = 1
        If FAO.RBA2.Checked Then
            AOMode(AOC) = 2
            AOCf(AOC) = FAO.CB1.SelectedIndex + 1
        End If

        If FAO.RBA3.Checked Then
            AOCc(AOC) = FAO.CB1.SelectedIndex + 1
            AOMode(AOC) = 3
        End If
        If FAO.RBA4.Checked Then AOMode(AOC) = 4

        AOP(AOC) = Val(FAO.TBKp.Text)
        AOI(AOC) = Val(FAO.TBKi.Text)
        AOD(AOC) = Val(FAO.TBKd.Text)
        FAO.Hide()
    End Sub
    ''' <summary>
    ''' Select Case True runs the branch of the first checked radio. Modes 1 and 4 cap the set point
    ''' at 100, mode 3 stores its value in AOCsp without a cap, and mode 2 takes no set point here.
    ''' </summary>
    Private Sub AOspnew() Handles FAO.NewAOSP
        Select Case True
            Case FAO.RBA1.Checked
                Dim X As Single = Val(FAO.TBA.Text)
                If X > 100 Then X = 100
                AOSP(AOC) = X
                ' With protocol 1, the percentage scales to 0–65535 and is sent as "O", the output
                ' code and four hex digits left-padded with zeros. For example, 100 gives FFFF and
                ' 0 gives 0000.
                If Prot = 1 Then SC = "O" + ACH(AOC) + New String("0"c, 4 - Len(Hex(655.35 * AOSP(AOC)))) + Hex(655.35 * AOSP(AOC))
            Case FAO.RBA2.Checked
            Case FAO.RBA3.Checked
                AOCsp(AOC) = Val(FAO.TBA.Text)
            Case FAO.RBA4.Checked
                Dim X As Single = Val(FAO.TBA.Text)
                If X > 100 Then X = 100
                AOSP(AOC) = X
        End Select
    End Sub
    ''' <summary>PRESET puts the output's preset (7th field of its AnaOut line) in as a new set point.</summary>
    Private Sub AOpreset() Handles FAO.PreAO
        ' The text box is filled before AOspnew is called because AOspnew reads its set point from
        ' TBA.Text.
        FAO.TBA.Text = AOPre(AOC) : FAO.TrkAna.Value = AOPre(AOC) : AOspnew()
    End Sub
    ''' <summary>
    ''' The pass/fail form can also raise EOL, which opens or closes the test setup in the same way
    ''' as the button.
    ''' </summary>
    Private Sub BEOL_Click() Handles BEOL.Click, FPF.EOL
        If FEOL.Visible Then
            FEOL.Hide()
        Else
            ShowEOL()
        End If
    End Sub
    ''' <summary>
    ''' Point names are read for rows 1 to 12, while values and both combos are read for rows 0 to
    ''' 12, four columns each. The combo selections are stored 1-based.
    ''' </summary>
    Private Sub SetEOL() Handles FEOL.SetEol
        EOLDB = FEOL.TBDB.Text
        EOLU = FEOL.TBU.Text
        EOLP = FEOL.TBP.Text
        EOLB = FEOL.TBB.Text
        EOLO = FEOL.TBO.Text
        EOLNp = Val(FEOL.TBNP.Text)
        For i = 1 To 12
            EOLPn(i) = EOLTP(i).Text
        Next
        For i = 0 To 12
            For j = 1 To 4
                EOLV(i, j) = Val(EOLTBV(i, j).Text)
                EOLC(i, j) = EOLCBcr(i, j).SelectedIndex + 1
                EOLCh(i, j) = EOLCBch(i, j).SelectedIndex + 1
            Next
        Next
        FEOL.Hide()
    End Sub
    ''' <summary>
    ''' The form is shown first and then filled. Rows past EOLNp are greyed but still loaded, so
    ''' with EOLNp = 3 rows 4 to 12 keep their data in grey.
    ''' </summary>
    Private Sub ShowEOL()
        FEOL.Show()
        FEOL.TBDB.Text = EOLDB
        FEOL.TBU.Text = EOLU
        FEOL.TBP.Text = EOLP
        FEOL.TBB.Text = EOLB
        FEOL.TBO.Text = EOLO
        FEOL.TBNP.Text = Str(EOLNp)
        For i = 1 To 12
            EOLTP(i).Text = EOLPn(i)
            If i > EOLNp Then
                For j = 1 To 4
                    EOLTBV(i, j).BackColor = Color.LightGray
                    EOLCBch(i, j).BackColor = Color.LightGray
                    EOLCBcr(i, j).BackColor = Color.LightGray
                Next
                EOLTP(i).BackColor = Color.LightGray
            Else
                For j = 1 To 4
                    EOLTBV(i, j).BackColor = Color.White
                    EOLCBch(i, j).BackColor = Color.White
                    EOLCBcr(i, j).BackColor = Color.White
                Next
                EOLTP(i).BackColor = Color.White
            End If
        Next
        For i = 0 To 12
            For j = 1 To 4

                EOLTBV(i, j).Text = EOLV(i, j)
                EOLCBcr(i, j).SelectedIndex = EOLC(i, j) - 1
                EOLCBch(i, j).SelectedIndex = EOLCh(i, j) - 1

            Next
        Next

    End Sub
    ''' <summary>
    ''' The grid has 18 columns: column 1 holds the point name, each of the four checks uses four
    ''' columns, and column 18 holds the row verdict.
    ''' </summary>
    Private Sub RefPF()

        FPF.TBDB.Text = EOLDB
        FPF.TBU.Text = EOLU
        FPF.TBP.Text = EOLP
        FPF.TBB.Text = EOLB
        FPF.TBO.Text = EOLO
        For i = 0 To 12
            FPF.Gpf(1, i).Value = EOLPn(i)
        Next
        ' Rows 0 to EOLNp are evaluated. A row shows FAIL as soon as any of its four EOLF flags is
        ' set, and the cell of each flagged check is marked red.
        For i = 0 To EOLNp
            Dim FailRow As Boolean = False
            For j = 1 To 18
                FPF.Gpf(j, i).Style.BackColor = Color.White
            Next

            For j = 0 To 3
                ' Check j fills columns j*4+2 to j*4+5 with channel name, measured value,
                ' criterion text and limit. Check 0 uses columns 2–5 and check 3 uses columns
                ' 14–17.
                FPF.Gpf(j * 4 + 2, i).Value = Anam(EOLCh(i, j + 1))
                FPF.Gpf(j * 4 + 3, i).Value = EOLVf(i, j + 1)
                FPF.Gpf(j * 4 + 4, i).Value = EOLCs(EOLC(i, j + 1))
                FPF.Gpf(j * 4 + 5, i).Value = EOLV(i, j + 1)
                If EOLF(i, j + 1) Then
                    FPF.Gpf(j * 4 + 3, i).Style.BackColor = Color.Red
                    FailRow = True
                Else
                    FPF.Gpf(j * 4 + 3, i).Style.BackColor = Color.LightGreen

                End If
            Next
            If FailRow Then
                FPF.Gpf(18, i).Value = "FAIL"
                FPF.Gpf(18, i).Style.BackColor = Color.Red
            Else
                FPF.Gpf(18, i).Value = "PASS"
                FPF.Gpf(18, i).Style.BackColor = Color.LightGreen
            End If
        Next
        ' Rows past EOLNp still show their stored contents, greyed out and with "-" in place of a
        ' verdict.
        For i = EOLNp + 1 To 12
            For j = 1 To 18

                FPF.Gpf(j, i).Style.BackColor = Color.Gray
            Next
            For j = 0 To 3
                FPF.Gpf(j * 4 + 2, i).Value = Anam(EOLCh(i, j + 1))
                FPF.Gpf(j * 4 + 3, i).Value = EOLVf(i, j + 1)
                FPF.Gpf(j * 4 + 4, i).Value = EOLCs(EOLC(i, j + 1))
                FPF.Gpf(j * 4 + 5, i).Value = EOLV(i, j + 1)
            Next
            FPF.Gpf(18, i).Value = "-"
        Next


    End Sub
    ''' <summary>
    ''' The grid is rebuilt each time before it is shown, so it reflects the current EOLF flags.
    ''' </summary>
    Private Sub ShowPF() Handles FEOL.PFEval
        If FPF.Visible Then
            FPF.Hide()
        Else
            RefPF()
            FPF.Show()
        End If
    End Sub
    ''' <summary>
    ''' The send happens only while the button reads "CLOSE", which means the port is open. The
    ''' frame is "T", the address, the byte count as half the hex-digit count, the data and a
    ''' carriage return, so data "0102AB" with address "123" sends "T12330102AB".
    ''' </summary>
    Private Sub SendCan() Handles Fcan.SendCAN
        If Fcan.BOC.Text = "CLOSE" Then
            CANport(CANi).Write("T" & Fcan.TBadd.Text & Str(Len(Fcan.TBCmdi.Text) / 2).Trim & Fcan.TBCmdi.Text & vbCr)
            Fcan.Lout.Text = "T" & Fcan.TBadd.Text & Str(Len(Fcan.TBCmdi.Text) / 2).Trim & Fcan.TBCmdi.Text

        End If

    End Sub
    ''' <summary>
    ''' The button caption stands in for the port state. It is switched to "CLOSE" before the open
    ''' is tried, and on failure it goes back to "OPEN" only if the port did not open.
    ''' </summary>
    Private Sub CanOpnCls() Handles Fcan.CANO_C
        CANi = 1 + Fcan.CBCH.SelectedIndex
        If Fcan.BOC.Text = "CLOSE" Then
            Fcan.BOC.Text = "OPEN"
            CANport(CANi).Close()
        Else
            Fcan.BOC.Text = "CLOSE"

            Try
                Console.Write("OPENING CAN... ")
                ' Str adds a leading space to positive numbers, so Trim is needed to turn 5 into
                ' "COM5".
                CANport(CANi).PortName = "COM" & Str(CANprt(CANi)).Trim
                CANport(CANi).BaudRate = CANbaud(CANi)
                CANport(CANi).Open()
                Console.WriteLine("CAN Port OPEN ")
                If CANstrt(CANi) <> "" Then
                    Console.WriteLine("Writing CAN Start Up Sequence: " & CANad(CANi) & Str(Len(CANstrt(CANi)) / 2).Trim & CANstrt(CANi))
                    Dim seq As String = CANstrt(CANi)
                    ' Each "[n]" that has a closing bracket is replaced by the character with
                    ' decimal code n. For "AB[13]C", s1 is "AB", s2 is "C", and the Mid call
                    ' returns "13]C". Val reads only the leading digits, so the result is 13, and
                    ' the sequence becomes "AB" + CR + "C".
                    While InStr(seq, "[") > 0 AndAlso InStr(InStr(seq, "["), seq, "]") > 0
                        Dim s1 As String = Mid(seq, 1, InStr(seq, "[") - 1)
                        Dim s2 As String = Mid(seq, InStr(InStr(seq, "["), seq, "]") + 1)
                        Dim s3 As String = Chr(Val(Mid(seq, InStr(seq, "[") + 1, Len(seq) - Len(s1) + Len(s2) - 2)))
                        seq = s1 & s3 & s2
                    End While
                    Console.WriteLine("Converted to: ..." & seq & "...")
                    CANport(CANi).Write(seq & vbCr)
                End If

            Catch ex As Exception
                MsgBox("Sorry, had a problem opening CAN port " & CANport(CANi).PortName)
                If Not CANport(CANi).IsOpen Then Fcan.BOC.Text = "OPEN"
            End Try
        End If

    End Sub
    ''' <summary>
    ''' The dialog values are copied into the arrays of the channel selected in CBCH, along with the
    ''' five decoded-data rows for that channel.
    ''' </summary>
    Private Sub SetCan() Handles Fcan.SetCAN
        CANauto(CANi) = Fcan.CBAuto.Checked
        CANi = 1 + Fcan.CBCH.SelectedIndex
        CANprt(CANi) = Val(Fcan.TBP.Text)
        ' SerialPort does not allow PortName to change while the port is open, so the name is
        ' updated only when the port is closed.
        If Not CANport(CANi).IsOpen Then CANport(CANi).PortName = "COM" & Str(CANprt(CANi)).Trim
        CANbaud(CANi) = Val(Fcan.TBB.Text)
        CANad(CANi) = Fcan.TBadd.Text
        CANdati(CANi) = Fcan.TBCmdi.Text
        CANstrt(CANi) = Fcan.TBStrt.Text
        CANdat(CANi) = Fcan.TBCmd.Text
        CANrep(CANi) = Fcan.CBRep.Checked

        CANtime(CANi) = Val(Fcan.TBint.Text)

        CANREV(CANi) = Fcan.CBrev.Checked
        For i = 1 To 5
            CANdch(CANi, i) = CACH(i).SelectedIndex
            CANbyte(CANi, i) = Str(CBYo(i).Text)
            CANbit(CANi, i) = Str(CBIo(i).Text)
            CANbits(CANi, i) = Str(CBIn(i).Text)
        Next
        Fcan.Hide()
    End Sub
    Private Sub Bcan_Click(sender As System.Object, e As System.EventArgs) Handles Bcan.Click

        If Fcan.Visible Then
            Fcan.Hide()
        Else
            Fcan.TBP.Items.Clear()
            ' The first three characters of each system port name are dropped, so "COM7" is listed
            ' as "7", matching the numbers stored in CANprt.
            For Each p As String In My.Computer.Ports.SerialPortNames
                Fcan.TBP.Items.Add(Mid(p, 4))
            Next

            Fcan.Show()
            Fcan.CBAuto.Checked = CANauto(CANi)
            Fcan.CBCH.SelectedIndex = CANi - 1
            Fcan.TBP.Text = CANprt(CANi).ToString
            If Not CANport(CANi).IsOpen Then CANport(CANi).PortName = "COM" & Str(CANprt(CANi)).Trim
            Fcan.TBB.Text = CANbaud(CANi).ToString
            Fcan.TBadd.Text = CANad(CANi)
            Fcan.TBCmdi.Text = CANdati(CANi)
            Fcan.TBStrt.Text = CANstrt(CANi)
            Fcan.TBCmd.Text = CANdat(CANi)
            Fcan.CBRep.Checked = CANrep(CANi)

            Fcan.TBint.Text = CANtime(CANi).ToString

            Fcan.CBrev.Checked = CANREV(CANi)

            Fcan.Ldat.Text = "NO RETURN"
            Dim ia As Boolean = False
            ' Any of the four channels set to the same port number counts. If one of them has that
            ' port open, the button reads "CLOSE", even when it is not the selected channel.
            For i = 1 To 4
                Dim S As String = "NOT CHECKED"
                If CANprt(i) = Val(Fcan.TBP.Text) Then
                    Try
                        If CANport(i).IsOpen Then
                            ia = True
                            S = "Open " & CANport(i).PortName
                        End If
                    Catch ex As Exception
                        S = "ERROR"
                    End Try
                End If
                Console.WriteLine("CH: " & i.ToString & " Port " & CANprt(i).ToString & " Is Open: " & S)
            Next
            If ia Then
                Fcan.BOC.Text = "CLOSE"
                Console.WriteLine("OPEN")
            Else
                Fcan.BOC.Text = "OPEN"
                Console.WriteLine("CLOSED")
            End If
            ia = False
            For i = 1 To 5
                CACH(i).SelectedIndex = CANdch(CANi, i)
                CBYo(i).Text = CANbyte(CANi, i)
                CBIo(i).Text = CANbit(CANi, i)
                CBIn(i).Text = CANbits(CANi, i)
                CLD(i).Text = "VALUE"
            Next
        End If
    End Sub
    ''' <summary>
    ''' This runs when the channel combo changes. It does the same refresh as Bcan_Click for the
    ''' newly chosen channel, without rebuilding the port list or toggling the form.
    ''' </summary>
    Private Sub CanChanged() Handles Fcan.CanCH
        CANi = 1 + Fcan.CBCH.SelectedIndex
        Fcan.CBAuto.Checked = CANauto(CANi)
        Fcan.CBCH.SelectedIndex = CANi - 1
        Fcan.TBP.Text = CANprt(CANi).ToString
        If Not CANport(CANi).IsOpen Then CANport(CANi).PortName = "COM" & Str(CANprt(CANi)).Trim
        Fcan.TBB.Text = CANbaud(CANi).ToString
        Fcan.TBadd.Text = CANad(CANi)
        Fcan.TBCmdi.Text = CANdati(CANi)
        Fcan.TBStrt.Text = CANstrt(CANi)
        Fcan.TBCmd.Text = CANdat(CANi)
        Fcan.CBRep.Checked = CANrep(CANi)

        Fcan.TBint.Text = CANtime(CANi).ToString

        Fcan.CBrev.Checked = CANREV(CANi)

        Fcan.Ldat.Text = "NO RETURN"
        Dim ia As Boolean = False
        For i = 1 To 4
            Dim S As String = "NOT CHECKED"
            If CANprt(i) = Val(Fcan.TBP.Text) Then
                Try
                    If CANport(i).IsOpen Then
                        ia = True
                        S = "Open " & CANport(i).PortName
                    End If
                Catch ex As Exception
                    S = "ERROR"
                End Try
            End If
            Console.WriteLine("CH: " & i.ToString & " Port " & CANprt(i).ToString & " Is Open: " & S)
        Next
        If ia Then
            Fcan.BOC.Text = "CLOSE"
            Console.WriteLine("OPEN")
        Else
            Fcan.BOC.Text = "OPEN"
            Console.WriteLine("CLOSED")
        End If
        ia = False
        For i = 1 To 5
            CACH(i).SelectedIndex = CANdch(CANi, i)
            CBYo(i).Text = CANbyte(CANi, i)
            CBIo(i).Text = CANbit(CANi, i)
            CBIn(i).Text = CANbits(CANi, i)
            CLD(i).Text = "VALUE"
        Next
    End Sub
    ''' <summary>
    ''' Only the port number is stored here. The port name is applied later by SetCan, by the
    ''' refresh routines, or when the port is opened.
    ''' </summary>
    Private Sub CanPortCh() Handles Fcan.CanportChange
        CANprt(CANi) = Val(Fcan.TBP.Text)
    End Sub

End Class
