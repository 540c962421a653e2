' Handles the DM6 main form's toolbar buttons and the dialog forms they open: history chart
' styling, power settings, screenshot and printing, math channel editing, drive-cycle schedule
' loading, and serial OBD setup. Most buttons toggle their dialog, copying shared form-level
' settings into its controls before showing it. The dialog's own event (HistSet, FSet, MathSet,
' CloseDrv, LoadDrv) then copies the control values back into those shared fields and hides it.
' The drive path parses a CSV schedule into the Drv arrays and the dialog chart, so DrvFile must
' be set before DriveLoad runs.
Imports System.IO.Ports.SerialPort
Imports System.IO
Imports System.Management

Partial Public Class DM6
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the eight combo choices into GH(1..8): GH(1..4) style series 0 to 3 of both TG(1) and
    ''' TG(2), and GH(5..8) style series 0 to 3 of TG(3).
    ''' </summary>
    Private Sub Set_Hist() Handles Fhist.HistSet
        GH(1) = Fhist.CB1.SelectedIndex
        GH(2) = Fhist.CB2.SelectedIndex
        GH(3) = Fhist.CB3.SelectedIndex
        GH(4) = Fhist.CB4.SelectedIndex
        GH(5) = Fhist.CB5.SelectedIndex
        GH(6) = Fhist.CB6.SelectedIndex
        GH(7) = Fhist.CB7.SelectedIndex
        GH(8) = Fhist.CB8.SelectedIndex
        For i = 1 To 4
            ' Each GH value indexes both Acol and Athk, so colour goes through two lookups; for
            ' example, if CB5 selects index 2, TG(3).Series(0) gets col(Acol(2)) and width
            ' Athk(2).
            TG(1).Series(i - 1).Color = col(Acol(GH(i)))
            TG(1).Series(i - 1).BorderWidth = Athk(GH(i))
            TG(2).Series(i - 1).Color = col(Acol(GH(i)))
            TG(2).Series(i - 1).BorderWidth = Athk(GH(i))
            TG(3).Series(i - 1).Color = col(Acol(GH(i + 4)))
            TG(3).Series(i - 1).BorderWidth = Athk(GH(i + 4))
        Next
        ' Val returns 0 for blank or non-numeric text, so an invalid entry ends up at the 5.0
        ' minimum, as does any smaller number.
        GHT1 = Val(Fhist.TBT1.Text)
        If GHT1 < 5.0 Then GHT1 = 5.0
        GHT2 = Val(Fhist.TBT2.Text)
        If GHT2 < 5.0 Then GHT2 = 5.0
        GHG1 = Fhist.CBGrid1.Checked
        GHG2 = Fhist.CBGrid2.Checked
        GHSep = Fhist.CBSep.Checked
        ' GHG1 drives the grids of both TG(1) and TG(2), while GHG2 drives only TG(3).
        If GHG1 Then
            TG(1).ChartAreas(0).AxisX.MajorGrid.Enabled = True
            TG(1).ChartAreas(0).AxisY.MajorGrid.Enabled = True
            TG(2).ChartAreas(0).AxisX.MajorGrid.Enabled = True
            TG(2).ChartAreas(0).AxisY.MajorGrid.Enabled = True
        Else
            TG(1).ChartAreas(0).AxisX.MajorGrid.Enabled = False
            TG(1).ChartAreas(0).AxisY.MajorGrid.Enabled = False
            TG(2).ChartAreas(0).AxisX.MajorGrid.Enabled = False
            TG(2).ChartAreas(0).AxisY.MajorGrid.Enabled = False
        End If
        If GHG2 Then
            TG(3).ChartAreas(0).AxisX.MajorGrid.Enabled = True
            TG(3).ChartAreas(0).AxisY.MajorGrid.Enabled = True
        Else
            TG(3).ChartAreas(0).AxisX.MajorGrid.Enabled = False
            TG(3).ChartAreas(0).AxisY.MajorGrid.Enabled = False
        End If
        ' Separate mode hides Chart1 and labels LH(5..8) and shows LH(9..12); combined mode hides
        ' Chart4, Chart5 and LH(9..12) and shows LH(1..8). Neither branch calls Show on a chart
        ' here.
        If GHSep Then
            Chart1.Hide()
            For j = 5 To 8
                LH(j).Hide()
            Next
            For j = 9 To 12
                LH(j).BringToFront()
                LH(j).Show()
            Next
        Else
            Chart4.Hide()
            Chart5.Hide()
            For j = 9 To 12
                LH(j).Hide()
            Next
            For j = 1 To 8
                LH(j).BringToFront()
                LH(j).Show()
            Next
        End If
        Fhist.Hide()
        scrnref()
    End Sub



    Private Sub PBG2_Click(sender As System.Object, e As System.EventArgs) Handles PBG2.Click


    End Sub

    Private Sub PBG3_Click(sender As System.Object, e As System.EventArgs) Handles PBG3.Click

    End Sub

    Private Sub PBG1_Click(sender As System.Object, e As System.EventArgs) Handles PBG1.Click

    End Sub

    Private Sub Bodo_Click(sender As System.Object, e As System.EventArgs) Handles Bodo.Click
        dist1 = 0 'For Testing Only !!!!!!
    End Sub

    ''' <summary>
    ''' Both combos list Alab(1..Nch) in channel order, so a combo index is the channel number minus
    ''' one; PEch1 and PEch2 are 1-based, hence the subtraction.
    ''' </summary>
    Private Sub Bpow_Click(sender As System.Object, e As System.EventArgs) Handles Bpow.Click
        If Fpow.Visible = False Then
            Fpow.CB1.Items.Clear()
            Fpow.CB2.Items.Clear()
            For i = 1 To Nch
                Fpow.CB1.Items.Add(Alab(i))
                Fpow.CB2.Items.Add(Alab(i))
            Next
            Fpow.CB1.SelectedIndex = PEch1 - 1
            Fpow.CB2.SelectedIndex = PEch2 - 1
            Fpow.TBFact.Text = PEfact
            Fpow.Show()
        Else
            Fpow.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Values are read back only while the dialog is visible, adding 1 to undo the combo offset;
    ''' the dialog is hidden in either case.
    ''' </summary>
    Public Sub powset() Handles Fpow.FSet
        If Fpow.Visible Then
            PEch1 = Fpow.CB1.SelectedIndex + 1
            PEch2 = Fpow.CB2.SelectedIndex + 1
            PEfact = Val(Fpow.TBFact.Text)
        End If
        Fpow.Hide()
    End Sub

    ''' <summary>
    ''' Captures the form's screen area into a bitmap scaled by MAG and saves it as JPEG only when
    ''' the dialog returns OK; the bitmap is disposed whether or not it was saved.
    ''' </summary>
    Private Sub BScrn_Click(sender As System.Object, e As System.EventArgs) Handles BScrn.Click
        Dim bm As Bitmap
        Dim loc As Point
        Dim g As Graphics = Nothing
        Dim wd, ht As Integer
        wd = Me.Width * MAG : ht = Me.Height * MAG
        bm = New Bitmap(wd, ht)
        loc = New Point(Me.Left, Me.Top)
        g = Graphics.FromImage(bm)
        ' The source rectangle starts 8 pixels below the form's top edge and is drawn one pixel
        ' down in the bitmap.
        g.CopyFromScreen(loc.X, loc.Y + 8, 0, 1, New Size(Me.Width * MAG, Me.Height * MAG))
        g.Dispose()
        Dim savedialog As SaveFileDialog = New SaveFileDialog()
        Dim result As DialogResult

        With savedialog
            .DefaultExt = "JPG" : .Filter = "JPG|*.JPG"
            .Title = "Enter Screen Shot File Name"
            result = .ShowDialog()
            If result = DialogResult.OK Then
                jfile = .FileName
                bm.Save(jfile, System.Drawing.Imaging.ImageFormat.Jpeg)
            End If
        End With
        bm.Dispose()
    End Sub

    ''' <summary>
    ''' Captures the form at its actual size, then keeps an 88% copy in prtfoto for
    ''' prntDoc_PrintPage to draw at the page origin, so prtfoto is disposed only after Print
    ''' returns.
    ''' </summary>
    Private Sub Bprint_Click(sender As System.Object, e As System.EventArgs) Handles Bprint.Click
        Dim bm As Bitmap
        Dim loc As Point
        Dim g As Graphics = Nothing
        bm = New Bitmap(Me.Width, Me.Height)
        loc = Me.Bounds.Location
        g = Graphics.FromImage(bm)
        g.CopyFromScreen(loc.X, loc.Y, 0, 0, bm.Size)
        g.Dispose()
        Dim prnDlg As New PrintDialog()
        ' For example, a 1000 by 600 form gives an 880 by 528 image, printed in landscape.
        prtfoto = New Bitmap(bm, bm.Width * 0.88, bm.Height * 0.88)
        prntDoc.DefaultPageSettings.Landscape = True
        prnDlg.Document = prntDoc
        Dim result As DialogResult
        Try
            result = prnDlg.ShowDialog()
            If result = DialogResult.OK Then
                prntDoc.Print()
            End If
        Catch ex As Exception
            MsgBox("Sorry, had trouble printing")
        End Try
        bm.Dispose() : prtfoto.Dispose()
    End Sub

    Private Sub prntDoc_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles prntDoc.PrintPage
        e.Graphics.DrawImage(prtfoto, 0, 0)
    End Sub

    ''' <summary>
    ''' Operand combos hold "CONSTANT" at index 0 and the channel labels after it, so Mch1 and Mch2
    ''' store the index directly: 0 means a constant, k means channel k. Name, code and unit of math
    ''' channel Mch live at slot 36 + Mch, so channel 2 uses index 38.
    ''' </summary>
    Private Sub Bmath_Click(sender As System.Object, e As System.EventArgs) Handles Bmath.Click
        If Fmath.Visible Then
            Fmath.Hide()
        Else
            Fmath.CB1.Items.Clear() : Fmath.CB1.Items.Add("CONSTANT")
            Fmath.CB2.Items.Clear() : Fmath.CB2.Items.Add("CONSTANT")
            For i = 1 To Nch
                Fmath.CB1.Items.Add(Alab(i))
                Fmath.CB2.Items.Add(Alab(i))
            Next
            Fmath.Show()
            ' MOP is a 1-based operator code, so the combo index is one less.
            Fmath.CBO.SelectedIndex = MOP(Mch) - 1
            Fmath.CB1.SelectedIndex = Mch1(Mch)
            Fmath.CB2.SelectedIndex = Mch2(Mch)
            Fmath.Lchan.Text = "MATH CHANNEL: " + Str(Mch)
            Fmath.TBC1.Text = Mcon1(Mch) : Fmath.TBC2.Text = Mcon2(Mch) : Fmath.TBExp.Text = Mexp(Mch)
            Fmath.TBName.Text = Anam(36 + Mch) : Fmath.TBCode.Text = Acod(36 + Mch) : Fmath.TBUnit.Text = Aunt(36 + Mch)
            Fmath.CBDif2.Checked = MDif2(Mch)
        End If
    End Sub

    ''' <summary>
    ''' Writes the dialog back into the arrays for the current Mch; numeric fields go through Val,
    ''' so invalid text is stored as 0.
    ''' </summary>
    Private Sub setmath() Handles Fmath.MathSet
        Fmath.Hide()
        MDif2(Mch) = Fmath.CBDif2.Checked
        Mch1(Mch) = Fmath.CB1.SelectedIndex
        Mch2(Mch) = Fmath.CB2.SelectedIndex
        Mexp(Mch) = Val(Fmath.TBExp.Text)
        Mcon1(Mch) = Val(Fmath.TBC1.Text)
        Mcon2(Mch) = Val(Fmath.TBC2.Text)
        Anam(36 + Mch) = Fmath.TBName.Text
        Acod(36 + Mch) = Fmath.TBCode.Text
        Aunt(36 + Mch) = Fmath.TBUnit.Text
        MOP(Mch) = Fmath.CBO.SelectedIndex + 1
    End Sub
    ''' <summary>
    ''' Advances Mch, wrapping from MOps back to 1, and reopens the dialog. Because Fmath is hidden
    ''' first, Bmath_Click takes its fill-and-show branch and reloads the stored values of the new
    ''' channel, so edits not applied through MathSet are not kept.
    ''' </summary>
    Private Sub mathup() Handles Fmath.Mathinc
        Fmath.Hide()
        Console.Write("INC Math Channel " + Str(Mch) + " to ")
        Mch = Mch + 1
        If Mch > MOps Then Mch = 1
        Console.WriteLine(Str(Mch))
        Bmath_Click(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Steps Mch down, wrapping from 1 to MOps, then reopens the dialog as mathup does.
    ''' </summary>
    Private Sub mathdn() Handles Fmath.Mathdec
        Fmath.Hide()
        Console.Write("DEC Math Channel " + Str(Mch) + " to ")
        Mch = Mch - 1
        If Mch = 0 Then Mch = MOps
        Console.WriteLine(Str(Mch))
        Bmath_Click(Nothing, Nothing)
    End Sub

    Private Sub drvclose() Handles Fdrive.CloseDrv
        AutoTTL = Fdrive.CBAT.Checked
        DrvErrR = Fdrive.CBERR.Checked
        Fdrive.Hide()
    End Sub

    ''' <summary>
    ''' Either branch leaves DrvOn False. Opening rebuilds the chart with two series (series 0 as
    ''' green speed points, series 1 as the red schedule line), loads the schedule and rewinds DrvT
    ''' and DrvI to the start.
    ''' </summary>
    Private Sub drivebut() Handles BDRV.Click
        If Fdrive.Visible Then
            Fdrive.Hide()
            DrvOn = False
            DrvErrR = Fdrive.CBERR.Checked
            AutoTTL = Fdrive.CBAT.Checked
        Else
            DrvOn = False
            Fdrive.Show()
            Fdrive.CBERR.Text = "Report Error"
            Fdrive.CBERR.Checked = DrvErrR
            Fdrive.TopLevel = True
            Fdrive.BStart.Text = "START"
            Fdrive.Bfile.Text = DrvFile
            If DrvFile = "" Then Fdrive.Bfile.Text = "Click to select DRIVE file"
            Fdrive.Chart1.Series.Clear()
            Fdrive.Chart1.Series.Add("Speed") : Fdrive.Chart1.Series(0).Color = Color.Green
            Fdrive.Chart1.Series.Add("Schedule") : Fdrive.Chart1.Series(1).Color = Color.Red
            Fdrive.Chart1.Series(1).ChartType = DataVisualization.Charting.SeriesChartType.Line
            Fdrive.Chart1.Series(1).BorderWidth = 3
            Fdrive.Chart1.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Point
            Fdrive.Chart1.Series(0).MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle
            Fdrive.Chart1.Series(0).MarkerSize = 20
            Fdrive.Chart1.ChartAreas(0).AxisY.Minimum = 0.0 : Fdrive.Chart1.ChartAreas(0).AxisY.Maximum = 50.0
            Fdrive.Chart1.ChartAreas(0).AxisX.Minimum = 0.0 : Fdrive.Chart1.ChartAreas(0).AxisX.Maximum = 15.0
            Fdrive.Chart1.Series(0).IsVisibleInLegend = False
            Fdrive.Chart1.Series(1).IsVisibleInLegend = False
            Fdrive.CBAT.Checked = AutoTTL
            DriveLoad()
            DrvT = 0.0
            DrvI = 1
            If DrVmax < 1.0 Then DrVmax = 10.0 ' Avoid zero in case of odd drive file
            ' DriveLoad sets the speed axis only when DrvFile exists; repeating the scaling here
            ' also sets it when the file is missing and DrVmax stayed at 0.
            Dim vstep As Single = Math.Max(1, Int(DrVmax / 10))
            Console.WriteLine("Max Speed: " + Str(DrVmax) + " Mav V Scale: " + Str(vstep * 11))
            Fdrive.Chart1.ChartAreas(0).AxisY.Maximum = vstep * 11
            Fdrive.Chart1.ChartAreas(0).AxisY.MajorGrid.Interval = vstep * 2
            Fdrive.Chart1.ChartAreas(0).AxisY.MajorTickMark.Interval = vstep * 2
            Fdrive.Chart1.ChartAreas(0).AxisY.Interval = vstep * 2
        End If
    End Sub

    ''' <summary>
    ''' Parses the drive file: the first line names the columns and each later line is one schedule
    ''' row stored from index 1. DrvT1 ends as the largest time and DrVmax as the largest speed
    ''' read.
    ''' </summary>
    Private Sub DriveLoad() Handles Fdrive.LoadDrv
        Dim dparts(20) As String
        DrVmax = 0.0
        DrvT1 = 0.0
        Dim nline As Integer
        Try
            Fdrive.Chart1.Series(1).Points.Clear()
            If File.Exists(DrvFile) Then
                Using sr As New StreamReader(DrvFile)
                    Dim dline As String
                    DrvI = 0
                    Do
                        nline = nline + 1
                        ' Reaching end of stream yields END, so a file without an END line still
                        ' ends the loop.
                        If sr.Peek() = -1 Then
                            dline = "END"
                        Else
                            dline = sr.ReadLine()
                        End If
                        ' Quotes, spaces and tabs are removed and text is uppercased, so " Time "
                        ' and "TIME" match the same header.
                        dline = dline.Replace("""", "").Trim()
                        dline = dline.Replace(" ", "").Trim()
                        dline = dline.Replace(vbTab, "").Trim()
                        dline = dline.ToUpper()
                        ' Any line whose first three characters are END stops reading, not only a
                        ' line that is exactly END.
                        If Len(dline) > 2 AndAlso Mid(dline, 1, 3) = "END" Then dline = "END"
                        If dline <> "END" Then
                            dparts = dline.Split(","c)
                            ' Four extra slots let a row shorter than the header be indexed a few
                            ' columns past its end without an out-of-range error.
                            Array.Resize(dparts, dparts.Length + 4)
                            ' Header names map to column positions. DIT and DIV are read on every
                            ' row, while the optional columns are read only when their index is
                            ' above 0.
                            If nline = 1 Then
                                For i = 0 To dparts.Length - 1
                                    Select Case dparts(i)
                                        Case "TIME", "T"
                                            DIT = i
                                        Case "SPEED", "V"
                                            DIV = i
                                        Case "LOAD"
                                            DIL = i
                                        Case "THROTTLE"
                                            DITTL = i
                                        Case "CLUTCH"
                                            DIC = i
                                        Case "BRAKE"
                                            DIB = i
                                        Case "GEAR"
                                            DIG = i
                                    End Select
                                Next
                                Console.WriteLine("Indices: T=" + DIT.ToString() + "  V=" + DIV.ToString() + "   L=" + DIL.ToString() + "   TTL=" + DITTL.ToString())
                            Else
                                DrvI = DrvI + 1
                                ' The row that takes DrvI to 5000 is still stored; setting dline
                                ' to END stops the loop after it, so at most 5000 rows are kept.
                                If DrvI > 4999 Then
                                    MsgBox("Sorry, you are loading >5000 points in the drive cycle" + vbCr + "Please cut down to below this limit." + vbCr + "Remember: You only need to include points where the speed changes.")
                                    dline = "END"
                                End If
                                DrvTime(DrvI) = Val(dparts(DIT))
                                If DrvTime(DrvI) > DrvT1 Then DrvT1 = DrvTime(DrvI)
                                DrvSpeed(DrvI) = Val(dparts(DIV))
                                If DrvSpeed(DrvI) > DrVmax Then DrVmax = DrvSpeed(DrvI)
                                If DIL > 0 Then DrvLoad(DrvI) = dparts(DIL)
                                If DITTL > 0 Then DrvTtl(DrvI) = Val(dparts(DITTL))
                                If DIC > 0 Then DrvClch(DrvI) = Val(dparts(DIC))
                                If DIB > 0 Then Drvbrek(DrvI) = Val(dparts(DIB))
                                If DIG > 0 Then DrvGr(DrvI) = Val(dparts(DIG))
                                ' Each schedule point is labelled with its LOAD text. The chart
                                ' keeps at most 2000 points by dropping the oldest, while the
                                ' arrays keep every row.
                                Fdrive.Chart1.Series(1).Points.AddXY(DrvTime(DrvI), DrvSpeed(DrvI))
                                Fdrive.Chart1.Series(1).Points.Last().Label = DrvLoad(DrvI)
                                If Fdrive.Chart1.Series(1).Points.Count > 2000 Then Fdrive.Chart1.Series(1).Points.RemoveAt(0)
                            End If
                        End If
                    Loop While dline <> "END"
                    ' DrvF becomes the number of data rows read, and DrvI is rewound to the first
                    ' row.
                    DrvF = DrvI
                    DrvI = 1
                    ' Axis scale is vstep * 11 with grid steps of vstep * 2, where vstep is
                    ' Int(DrVmax / 10) but at least 1. For example, 80 gives a maximum of 88 and
                    ' steps of 16, and the fallback of 10 or a top speed of 5 gives 11 and 2.
                    If DrVmax < 1.0 Then DrVmax = 10.0
                    Dim vstep As Single = Math.Max(1, Int(DrVmax / 10))
                    Console.WriteLine("Max Speed: " + Str(DrVmax) + " Mav V Scale: " + Str(vstep * 11))
                    Fdrive.Chart1.ChartAreas(0).AxisY.Maximum = vstep * 11
                    Fdrive.Chart1.ChartAreas(0).AxisY.MajorGrid.Interval = vstep * 2
                    Fdrive.Chart1.ChartAreas(0).AxisY.MajorTickMark.Interval = vstep * 2
                    Fdrive.Chart1.ChartAreas(0).AxisY.Interval = vstep * 2
                    sr.Close()
                    sr.Dispose()
                End Using
            End If
        Catch ex As Exception
            ' A file held open elsewhere ends the whole program after the message; any other error
            ' asks the user through an InputBox, and the rows read so far stay in the arrays.
            If InStr(ex.Message.ToString(), "being used") > 0 Then
                MsgBox(DrvFile + " is being help open by another application." + vbCr + "Please CLOSE it and re-run DRIVE.")
                End
            Else
                tempstr = InputBox(ex.Message.ToString() + vbCr + "Had trouble after reading " + Str(nline) + " lines from: " + DrvFile + vbCr + "PRobably the DRIVE file has errors." + vbCr + "Continue using current values?", "DRIVE File Problem", "Yes")
                ' Only the first character of a non-empty reply is kept in tempstr.
                If tempstr <> "" Then tempstr = Mid(tempstr, 1, 1)
            End If
        End Try
    End Sub

    Private Sub Lets_Resize(sender As System.Object, e As System.EventArgs)

        rs.ResizeAllControls(Me)
    End Sub

    ''' <summary>
    ''' PRFd selects which device slot of the PRF arrays PRFcoms works on: 1 here, 2 for emissions,
    ''' 3 for DAQ, and 4 for OBD in Bobd_Click.
    ''' </summary>
    Private Sub Bfuel_Click(sender As System.Object, e As System.EventArgs) Handles Bfuel.Click
        PRFd = 1
        PRFcoms()
    End Sub

    Private Sub Bemis_Click(sender As System.Object, e As System.EventArgs) Handles Bemis.Click
        PRFd = 2
        PRFcoms()
    End Sub

    Private Sub BAQ_Click(sender As System.Object, e As System.EventArgs) Handles BDAQ.Click
        PRFd = 3
        PRFcoms()
    End Sub

    ''' <summary>
    ''' Closing the visible OBD dialog saves its init string and the twelve channel checkboxes into
    ''' OBDCHon. Opening it fills the fields from the slot 4 settings and the available serial
    ''' ports.
    ''' </summary>
    Private Sub Bobd_Click(sender As System.Object, e As System.EventArgs) Handles Bobd.Click
        Dim ports As String = "", port As String, k As Integer
        PRFd = 4
        Fobd.L1.Text = "PENDING"
        If Fobd.Visible Then
            Fobd.Hide()
            Fobd.TBIn.Text = ""
            PRFinit(PRFd) = Fobd.TBinit.Text
            For i = 1 To 12
                If obdcb(i).Checked = True Then
                    OBDCHon(i) = True
                Else
                    OBDCHon(i) = False
                End If
            Next
            Exit Sub
        End If
        For Each port In My.Computer.Ports.SerialPortNames
            ports = ports + port + ", "
        Next
        ' For example, "COM3, COM5, " becomes "3, 5, ", and the trailing separator stays.
        ports = ports.Replace("COM", "") ' Strip leading COM (ie COM3 becomes 3)
        Fobd.LCports.Text = "Ports: " + ports
        Fobd.TBPort.Text = PRFCom(PRFd)
        Fobd.TBinit.Text = PRFinit(PRFd)
        Fobd.TBPing.Text = PRFrate(PRFd)
        ' Selects the baud entry whose COMBaud value matches the saved rate; if none matches, the
        ' selection is left unchanged.
        For k = 1 To 10
            If COMBaud(k) = PRFBR(PRFd) Then Fobd.CBBR.SelectedIndex = k - 1
        Next
        If PRFport(4).IsOpen Then
            Fobd.LSTAT.Text = "OPEN"
        Else
            Fobd.LSTAT.Text = "CLOSED"
        End If

        ' Only channels 1 to 8 have OCBox combos; a disabled channel shows index 0.
        For k = 1 To 8
            If OBDCHon(k) Then
                OCBox(k).SelectedIndex = obdch(k)
            Else
                OCBox(k).SelectedIndex = 0
            End If
        Next
        Fobd.Show()

    End Sub

End Class
