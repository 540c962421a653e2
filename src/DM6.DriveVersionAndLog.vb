' Plays back a drive-cycle table against the dyno. It also runs a closed-loop auto throttle, moves
' auto-drive settings to and from the Fauto form, toggles the BAT panel, checks for a newer
' version and writes the CSV data log. drive() advances a shared clock (DrvT, DrvT0) and row index
' (DrvI) on each call. It keeps PI error state (ATSTEr, ATSIEr, ATLTEr) between calls and sends
' load and throttle commands through ComOut. logdata() uses LogFirst to rotate backups and write
' the header once, then appends one row of A() per later call, with the pending annotation that
' BC10_Click stores in ANNs.
Imports System
Imports System.Windows.Forms
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Management
Imports System.IO
Imports System.IO.Ports

Partial Public Class DM6
    Inherits System.Windows.Forms.Form

    'LOG

    'Version Check

    'DriveAuto

    'BAT

    'ATSPOT

    'Dyno Autodrive
    Private ATFB, ATF2 As Object

    'Others

    Private Sub BBat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BBat.Click
        ' Hides the panel if it is showing. Otherwise it refreshes the labels and resets the step
        ' index, timers, flags and rpm counters before showing it, even when BATon is already
        ' true.
        If FBAT.Visible Then
            FBAT.Hide()
        Else
            If BATFile <> "" Then
                FBAT.Bfile.Text = BATFile
            Else
                FBAT.Bfile.Text = "CLICK TO SELECT FILE"
            End If
            If BATon Then
                FBAT.BStart.Text = "PAUSE"
            Else
                FBAT.BStart.Text = "START"
            End If
            BATind = 1
            BATcmdTime = 0
            BATcmDur = 0
            BATpause = False
            BatSkp = False
            BatWait = False
            BArpm1O = 0
            BArpm2O = 0
            BArpm3O = 0
            BArpm1U = 0
            BArpm2U = 0
            BArpm3U = 0
            FBAT.Show()
            FBAT.TopMost = True
        End If
    End Sub

    ''' <summary>
    ''' DrvT = 0 marks a fresh start: row 1's load is sent, then O0 in auto-throttle mode or row 1's
    ''' table throttle otherwise, and DrvT0 anchors the clock.
    ''' </summary>
    Private Sub drive()
        If DrvT = 0 Then
            If DrvLoad(1) <> "" Then
                ComOut(DrvLoad(1))
            End If
            If Fdrive.CBAT.Checked Then
                ComOut("O0")
            Else
                ComOut("TM" & Str(DrvTtl(1)).Trim())
            End If
            DrvT0 = time.TotalSeconds
            Fdrive.TBL.Text = DrvLoad(1)
        End If
        Dim prevT As Single = DrvT
        ' The 0.001 keeps DrvT above zero so the start block does not rerun, and ATTOS shifts the
        ' schedule ahead. Example: 3 s after start with ATTOS 0.5 gives DrvT 3.501.
        DrvT = time.TotalSeconds - DrvT0 + 0.001 + ATTOS
        Fdrive.TBT.Text = DrvT.ToString("F1")
        ' Target speed is linearly interpolated between rows DrvI and DrvI+1. Example: times 10
        ' and 20 s, speeds 30 and 50, DrvT 15 gives 40.
        Vtmp = DrvSpeed(DrvI) + (DrvSpeed(DrvI + 1) - DrvSpeed(DrvI)) * ((DrvT - DrvTime(DrvI)) / (DrvTime(DrvI + 1) - DrvTime(DrvI)))
        If DrvRec Then
            raw(26) = Vtmp
        End If
        ' Segment slope converted from kph per second to m/s². Example: 30 to 50 over 10 s gives 2
        ' / 3.6 ≈ 0.56.
        Atmp = (DrvSpeed(DrvI + 1) - DrvSpeed(DrvI)) / (DrvTime(DrvI + 1) - DrvTime(DrvI)) / 3.6
        If Vtmp < 0 Then
            Vtmp = 0
        End If
        ' Integrates |A(36) − target| over each step's elapsed time, so DrvErr is speed times
        ' seconds. The end-of-run message divides it by DrvT for an average.
        DrvErr += Math.Abs(A(36) - Vtmp) * (DrvT - prevT)
        If Fdrive.CBERR.Checked Then
            Fdrive.CBERR.Text = "ERROR: " & DrvErr.ToString("F0")
        End If
        ' The short-term proportional error feeds an integral that adds once per call, not per
        ' second, so its weight depends on how often drive() runs.
        ATSTEr = A(36) - Vtmp
        ATSIEr += ATSTEr
        ' Exponential average with weight 0.0001 per call: a steady error of 2 moves ATLTEr from 0
        ' to 0.0002 on the first call.
        ATLTEr = ATLTEr * 0.9999 + (A(36) - Vtmp) * 0.0001
        ATSTcor = ATSTEr * ATVelFact * ATKPS + ATSIEr * ATVelFact * ATKIS
        ATLTcor = ATLTEr * ATVelFact * ATKPL
        ' Short-term correction is clamped to ±35 throttle points.
        If ATSTcor < -35 Then
            ATSTcor = -35
        End If
        If ATSTcor > 35 Then
            ATSTcor = 35
        End If
        ' The integral is reset whenever the target is zero, so error built up while stopped does
        ' not carry into the next launch.
        If Vtmp = 0 Then
            ATSIEr = 0
        End If
        ATErsgn = A(36) - Vtmp
        ' After 5 s the x-axis scrolls from 5 s behind to 10 s ahead, truncated to tenths.
        ' Example: DrvT 12.34 gives 7.3 to 22.3.
        If DrvT > 5 Then
            Fdrive.Chart1.ChartAreas(0).AxisX.Minimum = Int(DrvT * 10) / 10 - 5
            Fdrive.Chart1.ChartAreas(0).AxisX.Maximum = Int(DrvT * 10) / 10 + 10
            Fdrive.Chart1.ChartAreas(0).AxisX.LabelStyle.Format = "F1"
        End If
        ' Plotted at DrvT − ATTOS, which is real elapsed time. The y value is
        ' speed1·60·diam1·π/100, truncated to one decimal.
        Fdrive.Chart1.Series(0).Points.AddXY(DrvT - ATTOS, Int(speed1 * 60 * diam1 * Math.PI / 100) / 10)
        If Fdrive.Chart1.Series(0).Points.Count > 2000 Then
            Fdrive.Chart1.Series(0).Points.RemoveAt(0)
        End If
        If Fdrive.CBAT.Checked Then
            ' Throttle = base ATTargT minus the long- and short-term corrections, plus
            ' feed-forward on speed above ATTargV and on acceleration. Example: 20 − 0 − 0 + (60 −
            ' 50)·0.5 + 0 = 25.
            TTLtmp = ATTargT - ATLTcor - ATSTcor + (Vtmp - ATTargV) * ATVelFact + Atmp * ATAcelFact
            TTLtmp = Math.Round(TTLtmp, 1)
            ' Regen mode never drops below ATZT while accelerating; while decelerating it uses
            ' ATRT instead. Below 1 kph it holds ATZT.
            If ATRegen Then
                If TTLtmp < ATZT Then
                    If Atmp > 0 Then
                        TTLtmp = ATZT
                    Else
                        TTLtmp = ATRT
                    End If
                End If
                If Vtmp < 1 Then
                    TTLtmp = ATZT
                End If
            Else
                ' Brake mode recomputes the brake output on every call and copies it into Drvbrek
                ' for the row display.
                AOSP(1) = 0
                Drvbrek(DrvI) = "0"
                If Atmp < 0 And TTLtmp <= ATZT Then
                    AOSP(1) = ATRB * 10
                    Drvbrek(DrvI) = ATRB.ToString()
                End If
                ' Decelerations beyond −0.5 override the fixed ATRB brake with a ramp. Example:
                ' ATFB 10, ATF2 30, Atmp −1 gives 10 + 20/2 = 20, sent as 200. ATFB and ATF2 are
                ' Object, so this arithmetic is resolved at run time.
                If Atmp < -0.5 Then
                    AOSP(1) = (ATFB - Atmp * (ATF2 - ATFB) / 2) * 10
                    Drvbrek(DrvI) = (AOSP(1) / 10).ToString()
                    Console.WriteLine("Decel: " & Atmp.ToString() & "  Frict Break%: " & (AOSP(1) / 10).ToString())
                End If
                If TTLtmp < 0 Then
                    TTLtmp = 0
                End If
                If Vtmp < 1 Then
                    TTLtmp = 0
                End If
            End If
            If TTLtmp > 100 Then
                TTLtmp = 100
            End If
            ' A new throttle is sent at most once per ATtime seconds, and only if the rounded
            ' value changed. ATtlast restarts the interval even when nothing is sent.
            If time.TotalSeconds - ATtlast >= ATtime Then
                If TTLtmp <> TTLo Then
                    ComOut("TM" & TTLtmp.ToString().Trim())
                    ATlastSend = TTLtmp
                    DrvTtl(DrvI) = TTLtmp
                    TTLo = TTLtmp
                End If
                ATtlast = time.TotalSeconds
            ElseIf ttlscale Then
                If Math.Abs(A(7) - 10 * (TtlVmin * 20 + ATlastSend * 20 * (TTLvMax - TtlVmin) / 100) / 10) > 0.1 Then
                    ComOut("TM" & ATlastSend.ToString().Trim())
                    Console.WriteLine("RE-SEND AUTO THROTTLE IS:" & A(7).ToString("F1") & " Supposed2b: " & (10 * (TtlVmin * 20 + ATlastSend * 20 * (TTLvMax - TtlVmin) / 100) / 10).ToString("F1"))
                End If
            ElseIf A(7) <> ATlastSend Then
                ComOut("TM" & ATlastSend.ToString().Trim())
                Console.WriteLine("RE-SEND AUTO THROTTLE IS:" & A(7).ToString("F1") & " Supposed2b: " & ATlastSend.ToString("F1"))
            End If
        End If
        Fdrive.TBSpeed.Text = Vtmp.ToString("F1")
        ' Advances at most one row per call, sending that row's load and, in manual mode, its
        ' table throttle.
        If DrvT >= DrvTime(DrvI + 1) Then
            DrvI += 1
            If DrvLoad(DrvI) <> "" Then
                Fdrive.TBL.Text = DrvLoad(DrvI)
                Console.WriteLine("DRIVE: LOAD " & DrvLoad(DrvI))
                ComOut(DrvLoad(DrvI))
            End If
            If Not Fdrive.CBAT.Checked Then
                ComOut("TM" & Str(DrvTtl(DrvI)).Trim())
                Console.WriteLine("DRIVE:              Throttle " & Str(DrvTtl(DrvI)))
            End If
            Fdrive.TBTTL.Text = CStr(DrvTtl(DrvI))
            Fdrive.TBC.Text = CStr(DrvClch(DrvI))
            Fdrive.TBB.Text = CStr(Drvbrek(DrvI))
            Fdrive.TBG.Text = CStr(DrvGr(DrvI))
            ' With repeat on, DrvT = 0 makes the start block rerun, which resends row 1's load and
            ' throttle and restarts DrvT0.
            If DrvT > DrvT1 Then
                If Fdrive.CBRep.Checked Then
                    DrvT = 0
                    DrvI = 1
                    Fdrive.Chart1.ChartAreas(0).AxisX.Minimum = 0
                    Fdrive.Chart1.ChartAreas(0).AxisX.Maximum = 15
                    Fdrive.Chart1.Series(0).Points.Clear()
                Else
                    ' Without repeat the run ends: the form hides, DrvOn clears and, if DrvErrR is
                    ' set, the error totals are shown.
                    Fdrive.Hide()
                    DrvOn = False
                    If DrvErrR Then
                        MsgBox("Cumulative Error: " & Str(Int(DrvErr)) & " Average Error: " & (DrvErr / DrvT).ToString("F1") & " kph", MsgBoxStyle.OkOnly, "Drive Error")
                    End If
                End If
            End If
            ' DrvI is held at DrvF so the interpolation keeps using the last segment.
            If DrvI > DrvF Then
                DrvI = DrvF
            End If
        End If
        ' Since one point is added per call, removing one here holds the series near 200 points,
        ' well under the 2000 limit above.
        If Fdrive.Chart1.Series(0).Points.Count > 200 Then
            Fdrive.Chart1.Series(0).Points.RemoveAt(0)
        End If
    End Sub

    ''' <summary>
    ''' The velocity factor is shown as its reciprocal divisor, and 99 is shown when the factor is
    ''' zero. Example: 0.25 displays as 4.
    ''' </summary>
    Private Sub drvautoload() Handles Fdrive.AutoDrvLoad
        Dim velDiv As Single = 99
        If ATVelFact <> 0 Then
            velDiv = 1 / ATVelFact
        End If
        Me.Fauto.TBTV.Text = ATTargV.ToString()
        Me.Fauto.TBTT.Text = ATTargT.ToString()
        Me.Fauto.TBVF.Text = velDiv.ToString()
        Me.Fauto.TBAF.Text = ATAcelFact.ToString()
        Me.Fauto.TBKI.Text = ATKIS.ToString()
        Me.Fauto.TBKP.Text = ATKPS.ToString()
        Me.Fauto.TBKPL.Text = ATKPL.ToString()
        Me.Fauto.TBTO.Text = ATTOS.ToString()
        Me.Fauto.TBRB.Text = ATRB.ToString()
        Me.Fauto.TBRT.Text = ATRT.ToString()
        Me.Fauto.TBZT.Text = ATZT.ToString()
        Me.Fauto.TBFB.Text = ATFB.ToString()
        Me.Fauto.TB1F.Text = ATF2.ToString()
        Me.Fauto.CBDR.Checked = DrvRec
        If ATRegen Then
            Me.Fauto.RBRT.Checked = True
        Else
            Me.Fauto.RBRB.Checked = True
        End If
        Me.Fauto.Show()
    End Sub

    Private Sub DrvAutoSet() Handles Fauto.AutoDrvSet
        ATTargV = Val(Me.Fauto.TBTV.Text)
        ATTargT = Val(Me.Fauto.TBTT.Text)
        ' Val parses the leading number, so blank or non-numeric fields become 0.
        Dim velDiv As Single = Val(Me.Fauto.TBVF.Text)
        ATAcelFact = Val(Me.Fauto.TBAF.Text)
        ATKIS = Val(Me.Fauto.TBKI.Text)
        ATKPS = Val(Me.Fauto.TBKP.Text)
        ATKPL = Val(Me.Fauto.TBKPL.Text)
        ATTOS = Val(Me.Fauto.TBTO.Text)
        ATRB = Val(Me.Fauto.TBRB.Text)
        ATRT = Val(Me.Fauto.TBRT.Text)
        ATZT = Val(Me.Fauto.TBZT.Text)
        ATFB = Val(Me.Fauto.TBFB.Text)
        ATF2 = Val(Me.Fauto.TB1F.Text)
        ' ATF2 is raised to at least ATFB so the friction-brake ramp never falls as deceleration
        ' grows.
        If ATF2 < ATFB Then
            ATF2 = ATFB
        End If
        DrvRec = Me.Fauto.CBDR.Checked
        If Me.Fauto.RBRT.Checked Then
            ATRegen = True
        Else
            ATRegen = False
        End If
        ' A divisor of 0 falls back to a factor of 1. Otherwise the factor is its reciprocal: "4"
        ' gives 0.25.
        ATVelFact = 1
        If velDiv <> 0 Then
            ATVelFact = 1 / velDiv
        End If
        Me.Fauto.Hide()
    End Sub

    Private Sub checknewver(ByRef currentVersion As String, ByRef versionInfoLink As String)
        vercheck = 0
        Dim latest As String
        ' The version file goes in CalFile's folder. Example: C:\d\cal.cal gives C:\d\DM6.txt.
        Dim verFile As String = Mid(CalFile, 1, CalFile.LastIndexOf("\") + 1) & "DM6.txt"
        ' The two-argument DownloadFile does not overwrite an existing file, so any leftover copy
        ' is removed first.
        If My.Computer.FileSystem.FileExists(verFile) Then
            My.Computer.FileSystem.DeleteFile(verFile)
        End If
        Console.Write("Checking for Update, Current = " & currentVersion)
        Try
            My.Computer.Network.DownloadFile(versionInfoLink, verFile)
            Using reader As New StreamReader(verFile)
                latest = reader.ReadLine()
                latest = latest.Replace("""", "").Trim()
                Console.Write("  Latest  = " & latest)
                ' The versions are compared as numbers, so "6.10" and "6.1" count as equal. A
                ' blank first line is ignored.
                If Not (Val(latest) = CDbl(currentVersion)) And Not (latest = "") Then
                    STATs = "Ver" & latest & " Free at: http://www.dynovendor.example/download.html"
                End If
            End Using
            If My.Computer.FileSystem.FileExists(verFile) Then
                My.Computer.FileSystem.DeleteFile(verFile)
            End If
        Catch ex As Exception
        End Try
        Console.WriteLine("  Done Checking. ")
    End Sub

    Private Sub BC10_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BC10.Click
        ' The dialog is prefilled with the last note. InputBox returns an empty string on Cancel,
        ' which clears the pending note.
        ANOs = InputBox("Enter NOTE to add to LOG file." & vbCr & "Added to last column when you ckick OK.", "ANNOTATION", ANOs)
        ' logdata writes ANNs after the next row's values and then clears it, while ANOs keeps the
        ' text for the next prefill.
        ANNs = ANOs
    End Sub

    Private Sub ButLog_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButLog.Click
        ' The first click only turns logging on. Later clicks open the log panel with the
        ' interval, file, status and AvDT to three decimals.
        If Not LOG Then
            LOG = True
        Else
            FLOG.TBInterval.Text = CStr(logint)
            FLOG.ButFile.Text = savefile
            FLOG.LLOG.Text = "ON"
            FLOG.LPING.Text = AvDT.ToString("F3")
            FLOG.Show()
        End If
    End Sub

    Private Sub logdata()
        Dim bakName(10) As String
        Dim fileName As String
        Dim fInfo As FileInfo
        Dim dirName As String
        If LogFirst Then
            LogFirst = False
            If File.Exists(savefile) Then
                fInfo = New FileInfo(savefile)
                dirName = fInfo.DirectoryName
                fileName = fInfo.Name
                tempstr = fileName
                ' The backup base is the name up to its first dot plus BAK. Example: run.csv gives
                ' runBAK1.CSV through runBAK5.CSV.
                If InStr(tempstr, ".") <> 0 Then
                    tempstr = Mid(tempstr, 1, InStr(tempstr, ".") - 1) & "BAK"
                Else
                    tempstr &= "BAK"
                End If
                For i = 1 To 5
                    bakName(i) = tempstr & Str(i).Trim() & ".CSV"
                Next
                Try
                    If File.Exists(Path.Combine(dirName, bakName(5))) Then
                        My.Computer.FileSystem.DeleteFile(Path.Combine(dirName, bakName(5)))
                    End If
                    ' Drops BAK5, shifts BAK4 to BAK5 down to BAK1 to BAK2, then renames the
                    ' current log to BAK1. RenameFile takes a bare new name, so each file stays in
                    ' its folder.
                    For i = 5 To 2 Step -1
                        If File.Exists(Path.Combine(dirName, bakName(i - 1))) Then
                            My.Computer.FileSystem.RenameFile(Path.Combine(dirName, bakName(i - 1)), bakName(i))
                        End If
                    Next
                    If File.Exists(savefile) Then
                        My.Computer.FileSystem.RenameFile(savefile, bakName(1))
                    End If
                Catch ex As Exception
                    MsgBox(ex.ToString() & vbCr & "Had an error Backing up previous data log file:" & vbCr & savefile & " (or BAK) is being help open by another application." & vbCr & "Please CLOSE it and try again.")
                    ' Restoring LogFirst makes the next call retry the rotation and header.
                    LOG = False
                    LogFirst = True
                    Exit Sub
                End Try
            End If
            Try
                ' Output mode creates or truncates the file. The header is an info line, a blank
                ' line, channel names, then units. Write adds a comma after each field and
                ' WriteLine ends the row.
                FileOpen(2, savefile, OpenMode.Output)
                WriteLine(2, "Example Test Systems Dyno 6 Log Version: " & Ver.ToString() & "    Dyno1: " & dynotype1 & "    Dyno2:" & dynotype2 & "    User: " & Uname & "    Opened: " & Now.ToString() & "    Coms: " & COMs & "    CalFile: " & CalFile)
                WriteLine(2, "")
                For i = 1 To Nch
                    Write(2, Anam(i))
                Next
                WriteLine(2, "Annotation")
                For i = 1 To Nch
                    Write(2, Aunt(i))
                Next
                WriteLine(2, "Text")
                ' With CLSLog set the file is closed after every write and reopened in Append mode
                ' for each row; otherwise file number 2 stays open.
                If CLSLog Then
                    FileClose(2)
                End If
            Catch ex As Exception
                ' A header failure clears SEREnab.
                SEREnab = False
                MsgBox("Had trouble Writing Data Log File." & vbCr & "Probably it is OPEN. Please CLOSE it and try again.")
            End Try
        Else
            Try
                If CLSLog Then
                    FileOpen(2, savefile, OpenMode.Append)
                End If
                ' A data row holds A(1) through A(Nch) and then the annotation. Errors are
                ' swallowed, so rows that cannot be written are lost without notice.
                Write(2, A(1))
                For i = 2 To Nch
                    Write(2, A(i))
                Next
                WriteLine(2, ANNs)
                ANNs = ""
                If CLSLog Then
                    FileClose(2)
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

End Class
