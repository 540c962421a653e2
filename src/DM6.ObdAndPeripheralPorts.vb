' Drives an OBD-II adapter on peripheral serial slot 4 and provides a general dialog for
' configuring, opening and writing to any numbered peripheral port. setobd stores the chosen PIDs
' and port settings, and conobd opens and initialises the adapter before setting the shared OBD
' flag. obdprocess then reads each mode 01 reply, scales it into raw(49..56), and sends the next
' combined request once the ping interval has passed. The fault-code read and clear routines set
' OBD to False while they run so polling does not consume their replies, then restore it. The
' general port routines all act on the slot held in PRFd.
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Math
Imports System.Net.NetworkInformation
Imports System.Net.Sockets
Imports System.IO.Ports
Imports System.Management

Partial Public Class DM6
    Inherits System.Windows.Forms.Form

    Private Sub PD4(sender As Object, e As System.IO.Ports.SerialDataReceivedEventArgs)
        ' Runs on the serial port's event thread; it records when port 4 last received data, and
        ' the button is coloured on the UI thread.
        PRFTlast(4) = time.TotalSeconds
        ' BeginInvoke needs a window handle, so the colour change is skipped if a reading arrives
        ' before the form is created.
        If IsHandleCreated Then BeginInvoke(New MethodInvoker(Sub() PRFbuts(4).BackColor = butcol1))
    End Sub
    ''' <summary>
    ''' Each of the eight combo boxes maps to channel 48+i, so OBD values occupy slots 49 to 56. A
    ''' selection index of 0 means the channel is unused, and any other index selects the PID
    ''' tables' entry.
    ''' </summary>
    Private Sub setobd() Handles FOBD.OBDSet
        For i As Integer = 1 To 8
            If OCBox(i).SelectedIndex > 0 Then ' there is a choice selected, assume on
                OBDCHon(i) = True
                obdch(i) = OCBox(i).SelectedIndex
                Anam(48 + i) = obdL(obdch(i))
                Console.WriteLine("Assigning CH(" & Str(48 + i) & ") to " & obdL(obdch(i)))
            Else
                ' A zero in obdch marks the channel free, and the text box is cleared so no stale
                ' value stays on screen.
                obdch(i) = 0
                obdtb(i).Text = ""
            End If
        Next
        ' Val returns 0 for non-numeric text, so a blank port or rate field is stored as 0.
        PRFCom(4) = Val(FOBD.TBPort.Text)
        PRFBR(4) = Val(FOBD.CBBR.Text)
        PRFinit(4) = FOBD.TBinit.Text
        PRFrate(4) = Val(FOBD.TBPing.Text)
        FOBD.Hide()
    End Sub
    ''' <summary>
    ''' Acts as a toggle: an open port is closed, and a closed port is opened and initialised. OBD
    ''' is lowered first so polling stops while the port changes state.
    ''' </summary>
    Public Sub conobd() Handles FOBD.OBDCon
        OBD = False
        If (PRFport(4).IsOpen) Then ' then close
            Console.WriteLine("CLOSING OBD")
            PRFport(4).Close()
            FOBD.LSTAT.Text = "CLOSED"
            OBD = False
            PRFbuts(4).BackColor = Bhelp.BackColor
            FOBD.TBIn.Text = ""
        Else
            Try
                Console.Write("OPENING OBD... ")
                PRFCom(4) = Val(FOBD.TBPort.Text)
                ' Str adds a leading space for positive numbers, so Trim is needed to form names
                ' such as "COM3".
                PRFport(4).PortName = "COM" & Str(PRFCom(4)).Trim
                PRFport(4).BaudRate = PRFBR(4)
                PRFport(4).Open()
                FOBD.LSTAT.Text = "OPEN"
                Console.WriteLine("OBD Port OPEN ")
            Catch ex As Exception
                MsgBox("Sorry, had a problem opening OBD port " & PRFport(4).PortName)
                OBD = False
            End Try
            ' The port is opened, closed and opened again. A failure on the first attempt still
            ' falls through to the second attempt, and only the second one decides whether
            ' initialisation runs.
            Threading.Thread.Sleep(20)
            If PRFport(4).IsOpen Then PRFport(4).Close()
            Threading.Thread.Sleep(20)
            Try
                PRFport(4).Open()
                FOBD.LSTAT.Text = "OPEN"
                OBD = False
            Catch ex As Exception
                MsgBox("Apparently " & PRFport(4).PortName & " doesn't exist, or is being held by another program.")
                OBD = False
            End Try
            If (PRFport(4).IsOpen) Then
                ' Sends adapter AT commands for automatic protocol selection and then echo off.
                ' Without echo off, the echoed request would come before the "41" that obdprocess
                ' expects as the first token.
                PRFport(4).WriteLine(vbCr & "ATSP0")
                ' PRFrate is in seconds. For example, 0.5 gives a 500 ms pause before the next
                ' command.
                Threading.Thread.Sleep(CInt(PRFrate(4) * 1000))
                PRFport(4).WriteLine("ATE0")
                PRFinit(4) = FOBD.TBinit.Text
                If FOBD.TBinit.Text <> "" Then PRFport(4).Write(vbCr & FOBD.TBinit.Text & vbCr)
                ' OBD becomes True only after setup, so obdprocess never parses the replies to the
                ' setup commands.
                OBD = True
            End If
        End If
    End Sub
    Private Sub obdprocess()
        Dim pos, d, e, g, h As Integer
        If PRFport(4).BytesToRead > 0 And OBD Then ' Mono's ReadExisting waits for data when none is buffered
            FOBD.L1.Text = "DATA RECIEVED"
            OBDRecs = PRFport(4).ReadExisting()
            OBDRecs = OBDRecs.Replace(vbCr, "").Replace(vbLf, "")
            ' Multi-frame replies carry frame labels such as "0:". Two spaces are appended so the
            ' Substring cannot run past the end when ':' is the last character. InStr is 1-based,
            ' so Substring(InStr+1) also skips the space after the colon.
            If InStr(OBDRecs, ":") Then
                OBDRecs = OBDRecs & "  "
                OBDRecs = OBDRecs.Substring(InStr(OBDRecs, ":") + 1)
                OBDRecs = OBDRecs.Replace("1: ", "").Replace("2: ", "").Replace("3: ", "")
            End If
            FOBD.TBIn.AppendText(OBDRecs)
            ReDim OBDHex(20)
            For d = 1 To 20
                OBDHex(d) = ""
            Next
            ' Split returns a new array that replaces the one just allocated. Tokens are 0-based:
            ' token 0 is the mode byte, and each PID is followed by its data bytes.
            OBDHex = OBDRecs.Split(" ")

            Try
                ' "41" is the reply to a mode 01 request. pos points at the PID being checked and
                ' e at its first data byte, so e always equals pos+1.
                If OBDHex(0) = "41" Then ' this is a car receive, I hope
                    pos = 1 'where are we?
                    e = 2 ' start here
                    ' Channels are checked in order 1 to 8, the same order the request is built
                    ' in. If a PID is not found at pos, pos does not move, so later channels are
                    ' compared against the same token.
                    For h = 1 To 8
                        If OBDCHon(h) Then
                            If OBDHex(pos) = OBDStr(obdch(h)) Then 'this is one we have found
                                g = pos 'remember where to put it
                                ' For one-byte PIDs, "05 7B" stores 123 and moves to the token
                                ' after the data. For two-byte PIDs, "0C 1A F8" stores 26*256+248
                                ' = 6904 and skips three tokens.
                                If OBDBytes(obdch(h)) = 1 Then
                                    OBDat(pos) = CInt("&H" & OBDHex(e))
                                    e += 2 ' increment the state machine
                                    pos += 2
                                Else
                                    OBDat(pos) = CInt("&H" & OBDHex(e)) * 256 + CInt("&H" & OBDHex(e + 1)) 'combine hi byte lo byte
                                    e += 3 ' increment the state machine
                                    pos += 3
                                End If

                                ' Each PID has its own scaling. For example, coolant "05" with 123
                                ' gives 83, and RPM "0C" with 6904 gives 1726. The text box is
                                ' written only while the dialog is visible, but raw is always
                                ' updated.
                                Select Case OBDHex(g)
                                    Case "04"
                                        raw(48 + h) = OBDat(g) / 255
                                        If FOBD.Visible Then obdtb(h).Text = OBDat(g) / 255
                                    Case "05"
                                        raw(48 + h) = OBDat(g) - 40
                                        If FOBD.Visible Then obdtb(h).Text = OBDat(g) - 40
                                    Case "0A"
                                        raw(48 + h) = OBDat(g) * 3
                                        If FOBD.Visible Then obdtb(h).Text = OBDat(g) * 3
                                    Case "0B"
                                        raw(48 + h) = OBDat(g)
                                        If FOBD.Visible Then obdtb(h).Text = OBDat(g)
                                    Case "0C"
                                        raw(48 + h) = OBDat(g) / 4
                                        If FOBD.Visible Then obdtb(h).Text = OBDat(g) / 4
                                    Case "0D"
                                        raw(48 + h) = OBDat(g)
                                        If FOBD.Visible Then obdtb(h).Text = OBDat(g)
                                    Case "0E"
                                        raw(48 + h) = OBDat(g) / 2 - 64
                                        If FOBD.Visible Then obdtb(h).Text = OBDat(g) / 2 - 64
                                    Case "10"
                                        raw(48 + h) = (OBDat(g) / 100)
                                        If FOBD.Visible Then obdtb(h).Text = (OBDat(g) / 100)
                                    Case "11"
                                        raw(48 + h) = (OBDat(g) / 255)
                                        If FOBD.Visible Then obdtb(h).Text = (OBDat(g) / 255)
                                    Case "14"
                                        raw(48 + h) = Int((OBDat(g) / 255)) / 200
                                        If FOBD.Visible Then obdtb(h).Text = Int((OBDat(g) / 255)) / 200
                                    Case "15"
                                        raw(48 + h) = Int((OBDat(g) / 255)) / 200
                                        If FOBD.Visible Then obdtb(h).Text = Int((OBDat(g) / 255)) / 200
                                    Case "0F"
                                        raw(48 + h) = OBDat(g) - 40
                                        If FOBD.Visible Then obdtb(h).Text = OBDat(g) - 40
                                    Case "33" 'baro presure in KPa (0-255)
                                        raw(48 + h) = OBDat(g)
                                        If FOBD.Visible Then obdtb(h).Text = OBDat(g)
                                    Case "44"
                                        raw(48 + h) = 2 * (OBDat(g) / 65536)
                                        If FOBD.Visible Then obdtb(h).Text = 2 * (OBDat(g) / 65536)
                                    Case Else
                                        ' An enabled PID with no scaling rule is logged and leaves
                                        ' its raw slot unchanged.
                                        Console.WriteLine("Blown Comand: " & OBDHex(g))
                                End Select

                            Else ' <- didn't FIND
                            End If

                        End If
                    Next
                Else ' Not recognized (not 41)
                    'could be any thing!
                End If

            Catch ex As Exception
            End Try
        End If
        ' send the next Ping
        OBDSends = "01"
        ' The request is "01" followed by the PID of each selected channel. For example, channels
        ' on "0C" and "0D" give "010C0D". Len > 2 below means at least one PID was added.
        For pos = 1 To 8
            If OCBox(pos).SelectedIndex > 0 Then OBDSends = OBDSends & OBDStr(obdch(pos))
        Next
        ' A request goes out only when more than PRFrate seconds have passed since the last one.
        ' Abs keeps the gap positive if the time value has moved backwards.
        If Abs(OBDLast - time.TotalMilliseconds) > PRFrate(4) * 1000 And Len(OBDSends) > 2 And OBD Then
            PRFport(4).Write(OBDSends & vbCr)
            Console.WriteLine("OBD SEND: " & OBDSends & "  " & Str(Abs(OBDLast - time.TotalMilliseconds)) & " Ping Rate :" & Str(PRFrate(4)))
            OBDLast = time.TotalMilliseconds
        End If
    End Sub
    ''' <summary>
    ''' Sends the text typed into the OBD dialog and shows whatever comes back about a second later.
    ''' It blocks the UI thread for about 1.1 s.
    ''' </summary>
    Private Sub OBDSend() Handles FOBD.OBDSend ' does on a button
        If Not PRFport(4).IsOpen Then Exit Sub ' a closed port can't be written
        PRFport(4).Write(vbCr)
        Threading.Thread.Sleep(100) ''Clean up tasks


        ' Sending a bare CR and discarding the pending input ensures the reply read below belongs
        ' to this command.
        If PRFport(4).BytesToRead() > 0 Then OBDRecs = PRFport(4).ReadExisting() ' flush it.
        PRFport(4).Write(FOBD.TBOut.Text & vbCr)
        Threading.Thread.Sleep(1000) ''Clean up tasks
        If PRFport(4).BytesToRead() > 0 Then OBDRecs = PRFport(4).ReadExisting()
        FOBD.TBIn.Text = OBDRecs

    End Sub
    ''' <summary>
    ''' Reads the monitor status (mode 01 PID 01) and, if codes are stored, reads and decodes them
    ''' with mode 03. All of this runs synchronously on the UI thread.
    ''' </summary>
    Private Sub OBDCheckErr() Handles FOBD.OBDChkErr '(turn off other traffic)
        Dim recs As String, em As Integer, works As Integer, t1 As Boolean
        ' The previous OBD state is kept in eu and restored at the end, whether or not an
        ' exception occurred.
        Dim eu As Boolean = OBD
        Try
            OBD = False
            PRFport(4).Write(vbCr)
            ' Waits twice the ping interval so any reply to an earlier poll arrives and can be
            ' flushed.
            Threading.Thread.Sleep(CInt(PRFrate(4) * 1000 * 2)) ''Clean up tasks
            If PRFport(4).BytesToRead() > 0 Then OBDRecs = PRFport(4).ReadExisting() ' flush it.
            OBDSends = "0101"
            PRFport(4).Write(OBDSends & vbCr)
            Threading.Thread.Sleep(CInt(PRFrate(4) * 1000)) ''Clean up tasks
            If (PRFport(4).BytesToRead > 0) Then
                FOBD.L1.Text = "DATA RECIEVED"
                OBDRecs = PRFport(4).ReadExisting()
                recs = OBDRecs
                OBDRecs = OBDRecs.Replace(vbCr, "").Replace(vbLf, "")
                FOBD.TBIn.AppendText(OBDRecs)
                ' For a reply such as "41 01 83 07", InStr gives 1, and Mid from 6 for 3
                ' characters gives " 83". Removing the spaces leaves "83".
                If InStr(OBDRecs, "41") >= 1 Then OBDRecs = Mid(OBDRecs, InStr(OBDRecs, "41") + 5, 3)
                OBDRecs = OBDRecs & "  "
                OBDRecs = OBDRecs.Replace(" ", "")
                em = Val("&H" & OBDRecs)
                ' Bit 7 of that byte is the check-engine (MIL) flag, and the low bits are the code
                ' count. For example, 0x83 = 131 gives MIL 1 and 3 errors.
                If em > 127 Then
                    works = 1
                    em = em - 128 'clear MIL
                End If
                FOBD.TBIn.AppendText(vbCr & "MIL:" & Str(works) & " Errors:" & Str(em))
                ' em is non-zero when codes are stored. Only then are the codes requested with
                ' mode 03.
                If em Then ' Then there are some errors
                    OBDSends = "03"
                    PRFport(4).Write(OBDSends & vbCr)
                    FOBD.TBOut.Text = OBDSends
                    Threading.Thread.Sleep(1000) '' Wait for Response
                    If (PRFport(4).BytesToRead > 0) Then
                        OBDRecs = PRFport(4).ReadExisting()
                        OBDRecs = OBDRecs.Replace(vbCr, "").Replace(vbLf, "")
                        '43 C104 10: 0033
                        '41 00 00006   01 00 00

                        If InStr(OBDRecs, ":") Then
                            ' t1 records a multi-frame reply, which has one more two-character
                            ' field after "43" that is dropped below.
                            t1 = True
                            OBDRecs = OBDRecs & "  "
                            OBDRecs = OBDRecs.Substring(InStr(OBDRecs, ":") + 1)
                            ' Frame labels after the first one become single spaces, so the bytes
                            ' of later frames stay separated.
                            OBDRecs = OBDRecs.Replace("0: ", "").Replace("1: ", " ").Replace("2: ", " ").Replace("3: ", " ")
                        End If
                        OBDRecs = OBDRecs.Replace("  ", " ")
                        FOBD.TBIn.Text = "Err Hex: " & OBDRecs
                        ' "43" is the mode 03 reply header. Mid from its position plus 3 skips the
                        ' header and its space.
                        If InStr(OBDRecs, "43") > 0 Then OBDRecs = Mid(OBDRecs, InStr(OBDRecs, "43") + 3)
                        If t1 Then OBDRecs = Mid(OBDRecs, 3).TrimStart()
                        ReDim OBDHex(20)
                        For d = 1 To 20
                            OBDHex(d) = ""
                        Next
                        OBDHex = OBDRecs.Split(" ")
                        recs = ""

                        ' Each code takes two tokens, so em codes use tokens 0 to 2*em-1. A short
                        ' reply runs past the array and ends in the Catch below.
                        For p = 0 To em * 2 - 1 Step 2
                            Console.Write("Error #" & Str(p) & " (" & OBDHex(p) & "): " & Mid(OBDHex(p), 2, 1) & OBDHex(p + 1) & " =>")
                            ' The first hex digit of each code holds both the letter (in its top
                            ' two bits) and the code's first digit (in its low two bits). For
                            ' example, "01 33" becomes P0133.
                            Select Case Mid(OBDHex(p), 1, 1) 'first digit
                                Case "1", "2", "3", "0" ' Powertrain
                                    recs = recs & " P" & Mid(OBDHex(p), 1, 1) & Mid(OBDHex(p), 2, 1) & OBDHex(p + 1)
                                Case "4", "5", "6", "7" ' Chassis
                                    ' The ASCII arithmetic maps "4" to "7" onto "0" to "3". For
                                    ' example, "45 20" becomes C0520.
                                    recs = recs & " C" & Chr(Asc(Mid(OBDHex(p), 1, 1)) - 4) & Mid(OBDHex(p), 2, 1) & OBDHex(p + 1)
                                Case "8", "9"
                                    recs = recs & " B" & Chr(Asc(Mid(OBDHex(p), 1, 1)) - 8) & Mid(OBDHex(p), 2, 1) & OBDHex(p + 1)
                                Case "A"
                                    recs = recs & " B2" & Mid(OBDHex(p), 2, 1) & OBDHex(p + 1)
                                Case "B"
                                    recs = recs & " B3" & Mid(OBDHex(p), 2, 1) & OBDHex(p + 1)
                                Case "C"
                                    recs = recs & " U0" & Mid(OBDHex(p), 2, 1) & OBDHex(p + 1)
                                Case "D"
                                    recs = recs & " U1" & Mid(OBDHex(p), 2, 1) & OBDHex(p + 1)
                                Case "E"
                                    recs = recs & " U2" & Mid(OBDHex(p), 2, 1) & OBDHex(p + 1)
                                Case "F"
                                    recs = recs & " U3" & Mid(OBDHex(p), 2, 1) & OBDHex(p + 1)
                            End Select
                            Console.WriteLine(recs)
                        Next
                    Else

                    End If ' do nothing if we don't have any codes recorded
                    '     End Formating Error Blocks
                Else ' no saved fault codes

                End If

            End If
            ' When codes were found, the message also lists the decoded codes. Otherwise it shows
            ' only the MIL flag and the count.
            If em Then
                MsgBox("MIL:" & Str(works) & " Errors:" & Str(em) & vbCr & recs, vbOKOnly, "OBD ERRORS")
            Else
                MsgBox("MIL:" & Str(works) & " Errors:" & Str(em), vbOKOnly, "OBD ERRORS")
            End If

        Catch ex As Exception
            ' Any parse or port failure ends up here, and the screen shows whatever codes were
            ' decoded before the failure.
            FOBD.TBIn.Text = " ERROR READING CODES " & vbCr & recs
            Threading.Thread.Sleep(200)
        End Try
        ' Restores polling to the state saved at entry.
        OBD = eu
    End Sub
    Private Sub obdclearerr() Handles FOBD.OBDClrErr
        Dim newob As Boolean = OBD
        ' Nothing is sent unless the port is open and the user confirms. In both cases OBD ends
        ' unchanged.
        If PRFport(4).IsOpen AndAlso MsgBox("You sure you want to erase the Error codes, and other temporary info?", MsgBoxStyle.YesNo, "OBD CLEAR CODES") = MsgBoxResult.Yes Then
            ' OBD II Mode 04 (Clear Error & Code)
            OBD = False
            ' The bare CR clears any partial command in the adapter before mode 04, which requests
            ' that stored codes be cleared.
            PRFport(4).Write(vbCr)
            Threading.Thread.Sleep(500) '' time for eoc (16 bit level)
            ' Mode 04 is sent twice, with a pause before each, and the final pause gives the
            ' adapter time to finish.
            PRFport(4).Write("04" & vbCr)
            Threading.Thread.Sleep(500) '' time for eoc (16 bit level)
            PRFport(4).Write("04" & vbCr)
            Threading.Thread.Sleep(1000) '' time for eoc (16 bit)
        End If
        OBD = newob
    End Sub
    ''' <summary>
    ''' Selects peripheral slot 5 and toggles the shared port dialog for it.
    ''' </summary>
    Private Sub BDIO_Click(sender As Object, e As System.EventArgs) Handles BDIGX.Click
        PRFd = 5
        PRFcoms()
    End Sub
    ''' <summary>
    ''' Toggles the port dialog. When showing it, the dialog is filled with the available port names
    ''' and the stored settings for slot PRFd.
    ''' </summary>
    Private Sub PRFcoms()
        Dim buff As String
        If Fusb.Visible Then
            Fusb.Hide()
        Else

            Fusb.TBRead.Text = ""
            buff = ""
            ' The list keeps a trailing ", " after the last name.
            For Each sp As String In My.Computer.Ports.SerialPortNames
                buff &= (sp & ", ")
            Next
            Fusb.LCports.Text = buff
            Fusb.LPort.Text = PRFd.ToString & ":  " & PRFName(PRFd)
            Fusb.TBPort.Text = PRFCom(PRFd)
            ' The baud list is indexed from 1 in COMBaud but from 0 in the combo box. If no rate
            ' matches, the previous selection stays.
            For B = 1 To 10
                If COMBaud(B) = PRFBR(PRFd) Then Fusb.CBBR.SelectedIndex = B - 1
            Next
            Fusb.TBinit.Text = PRFinit(PRFd)
            Fusb.TBProt.Text = PRFProt(PRFd)
            Fusb.CBAuto.Checked = PRFAuto(PRFd)
            Fusb.CBCR.Checked = PRFCR(PRFd)
            Fusb.CBLF.Checked = PRFLF(PRFd)
            Fusb.TBPR.Text = PRFrate(PRFd)
            Fusb.LSTAT.Text = "CLOSED"
            If (PRFport(PRFd).IsOpen) Then Fusb.LSTAT.Text = "OPEN"
            Fusb.Show()
        End If
    End Sub

    ''' <summary>
    ''' Copies the dialog's fields back into slot PRFd's settings and hides the dialog.
    ''' </summary>
    Private Sub PRFset() Handles Fusb.ComSet
        PRFCom(PRFd) = Val(Fusb.TBPort.Text)
        ' SerialPort does not allow PortName to change while the port is open, so a new number
        ' takes effect only after the port is closed.
        If Not PRFport(PRFd).IsOpen Then PRFport(PRFd).PortName = "COM" & Str(PRFCom(PRFd)).Trim
        PRFBR(PRFd) = COMBaud(Fusb.CBBR.SelectedIndex + 1)
        PRFinit(PRFd) = Fusb.TBinit.Text
        PRFProt(PRFd) = Val(Fusb.TBProt.Text)
        PRFAuto(PRFd) = Fusb.CBAuto.Checked
        PRFCR(PRFd) = Fusb.CBCR.Checked
        PRFLF(PRFd) = Fusb.CBLF.Checked
        PRFrate(PRFd) = Val(Fusb.TBPR.Text)
        Fusb.Hide()
    End Sub
    ''' <summary>
    ''' Toggles slot PRFd open or closed, and shows the result in the status label and the slot's
    ''' button colour.
    ''' </summary>
    Private Sub PRFOpen() Handles Fusb.Com10
        If PRFport(PRFd).IsOpen Then
            PRFOn(PRFd) = False
            PRFport(PRFd).Close()
            Fusb.LSTAT.Text = "CLOSED"
            PRFbuts(PRFd).BackColor = butcol0

        Else
            ' Settings are taken from the dialog only when it is visible. Otherwise the stored
            ' values are used.
            If Fusb.Visible Then '' Grab from The form if I'm showing it
                PRFCom(PRFd) = Val(Fusb.TBPort.Text)
                If Not PRFport(PRFd).IsOpen Then PRFport(PRFd).PortName = "COM" & Str(PRFCom(PRFd)).Trim
                PRFBR(PRFd) = COMBaud(Fusb.CBBR.SelectedIndex + 1)
                PRFinit(PRFd) = Fusb.TBinit.Text
                PRFProt(PRFd) = Val(Fusb.TBProt.Text)
            End If
            PRFport(PRFd).BaudRate = PRFBR(PRFd)
            Try
                PRFport(PRFd).Open()
            Catch ex As Exception
                MsgBox("Had trouble trying to open " & PRFport(PRFd).PortName & " Please make sure it is connected. " & vbCr & ex.ToString)
            End Try
            If (PRFport(PRFd).IsOpen) Then
                Fusb.LSTAT.Text = "OPEN"
                PRFOn(PRFd) = True
                Console.WriteLine("Port " & Str(PRFd) & " is now open.")
                PRFbuts(PRFd).BackColor = butcol1
                ' The init string is written exactly as stored, with no CR or LF added.
                PRFport(PRFd).Write(PRFinit(PRFd)) ' send the intro
                ' Setting PRFTlast to the current time means the next ping interval starts now
                ' rather than immediately.
                PRFTlast(PRFd) = time.TotalSeconds ' reset so it doesn't send a ping right away.
            Else

                PRFbuts(PRFd).BackColor = butcol0
                Fusb.LSTAT.Text = "CLOSED"

            End If

        End If
    End Sub
    ''' <summary>
    ''' Writes the typed text to slot PRFd, adding CR and/or LF according to that slot's settings,
    ''' and does nothing if the port is closed.
    ''' </summary>
    Private Sub PRFsend() Handles Fusb.ComSend
        If (PRFport(PRFd).IsOpen) Then
            PRFport(PRFd).Write(Fusb.TBSend.Text)
            If PRFCR(PRFd) Then PRFport(PRFd).Write(vbCr)
            If PRFLF(PRFd) Then PRFport(PRFd).Write(vbLf)
            Console.WriteLine("Send to COM" & Str(PRFd) & ":" & Fusb.TBSend.Text)
            Fusb.TBSend.Text = ""
        End If
    End Sub
End Class
