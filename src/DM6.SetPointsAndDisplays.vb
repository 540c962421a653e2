' Handles the operator controls on the main form: load and throttle setpoints, which channel each
' display shows, and the channel and calibration dialogs. Each setpoint button reads a textbox and
' clamps it for whichever mode's radio button is checked. It then moves a trackbar and sends a
' short command through ComOut. A click on a gauge, bar, LED or text display records the display
' kind (DisT), its number (DisInd) and its current channel (IDCH), then dipsel opens Fdisp;
' Fdisp's DisSave event returns to SetDisp, which stores the choice. The channel and calibration
' buttons toggle their dialogs, copying the current values into them before showing, and Fchan's
' SavChan event copies channel settings back.
Imports System.Management
Partial Public Class DM6
    Inherits System.Windows.Forms.Form

    'Define Global Variables
    '***************ORGANIZATION CHANNEL BY CHANNEL*********************************
    '***************ALARM ARRAYS**********************************
    '***************OTHERS**********************************
    ''' <summary>
    ''' The number of bytes each read of the server link asks for, and the size of its buffer.
    ''' </summary>
    Const Bytes2Read As Integer = 255





    '******************new templates*********************************
    Dim ppr3, RLT3, RUT3 As Object


    'new
    'standards

    Private Sub setload() Handles BSL.Click

        Dim Loadp As Single, LoadR As Single
        ' Because o is True, Select Case o runs the first Case whose radio button is checked; if
        ' none is checked, nothing is set or sent.
        Dim o As Boolean = True
        Select Case o
            'shaft
            Case RBL1.Checked
                ' An empty box is rewritten to "0" so the box shows the value actually used; the
                ' 0..100 clamps keep the percentage written straight to the trackbar within that
                ' span.
                If TBLOAD.Text = "" Then : TBLOAD.Text = "0" : End If
                If Val(TBLOAD.Text) < 0 Then : TBLOAD.Text = "0" : End If
                If Val(TBLOAD.Text) > 100 Then : TBLOAD.Text = "100" : End If
                Loadp = Val(TBLOAD.Text)
                TrkLoad.Value = Loadp
                ' F1 rounds to one decimal, so an entry of 42.57 sends "LM42.6".
                ComOut("LM" & Loadp.ToString("F1").Trim)

            Case RBL2.Checked
                If TBLOAD.Text = "" Then : TBLOAD.Text = "0" : End If
                If Val(TBLOAD.Text) < 0 Then : TBLOAD.Text = "0" : End If
                Loadp = Val(TBLOAD.Text)
                ' The trackbar shows the requested speed as a percent of RPMax1, e.g. 1500 with
                ' RPMax1 3000 gives 50; a zero RPMax1 gives infinity (capped to 100) or, for 0/0,
                ' NaN (set to 0).
                LoadR = Loadp * 100 / RPMax1
                If LoadR > 100 Then : LoadR = 100 : End If
                If LoadR < 0 Or Single.IsNaN(LoadR) Then : LoadR = 0 : End If
                TrkLoad.Value = LoadR
                ' F0 sends a whole number, so 1500.4 sends "LS1500"; the box itself is not capped
                ' above.
                ComOut("LS" & Loadp.ToString("F0").Trim)

            Case RBL3.Checked
                If TBLOAD.Text = "" Then : TBLOAD.Text = "0" : End If
                Loadp = Val(TBLOAD.Text)
                ' Torque text is not clamped; the guard skips the trackbar when TorqMax1 is zero
                ' or tiny, and Math.Min/Max keep the percentage inside the bar's range.
                If TorqMax1 > 0.1 Then
                    TrkLoad.Value = Math.Max(TrkLoad.Minimum, Math.Min(TrkLoad.Maximum, Loadp * 100 / TorqMax1))
                End If
                ' Int floors after scaling by 10, so 12.37 gives 123 and "LT12.3", while -1.25
                ' gives -13 and "LT-1.3"; the value is taken again from the text rather than from
                ' Loadp.
                ComOut("LT" & (Int(10 * Val(TBLOAD.Text)) / 10).ToString("F1").Trim)
            Case RBL4.Checked
                If TBLOAD.Text = "" Then : TBLOAD.Text = "0" : End If
                If Val(TBLOAD.Text) < 0 Then : TBLOAD.Text = "0" : End If
                If Val(TBLOAD.Text) > 250 Then : TBLOAD.Text = "250" : End If
                Loadp = Val(TBLOAD.Text)
                ' The 0..250 range maps onto the trackbar by dividing by 2.5, so 250 gives 100 and
                ' 100 gives 40.
                TrkLoad.Value = Loadp / 2.5
                ' Int truncates before formatting, so 99.9 sends "LR99".
                ComOut("LR" & (Int(Loadp).ToString("F0").Trim))
            Case RBL5.Checked
                If TBLOAD.Text = "" Then : TBLOAD.Text = "0" : End If
                ' This mode clamps to MINLoad..MAXLoad and keeps the result in SPload without
                ' sending a command; the bar shows the position within that range, e.g. MINLoad
                ' 10, MAXLoad 50 and 30 give 50, and the guard avoids dividing by an empty range.
                If Val(TBLOAD.Text) < MINLoad Then : TBLOAD.Text = MINLoad.ToString : End If
                If Val(TBLOAD.Text) > MAXLoad Then : TBLOAD.Text = MAXLoad.ToString : End If
                SPload = Val(TBLOAD.Text)
                If MAXLoad <> MINLoad Then
                    TrkLoad.Value = (SPload - MINLoad) * 100 / (MAXLoad - MINLoad)
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Mirrors setload for the throttle: the checked radio button picks the clamping, the trackbar
    ''' scaling and the command prefix.
    ''' </summary>
    Private Sub setttl() Handles BST.Click
        Dim Ttlp As Single
        Dim o As Boolean = True
        Select Case o
            Case RBT1.Checked
                If TBTTL.Text = "" Then : TBTTL.Text = "0" : End If
                If Val(TBTTL.Text) < 0 Then : TBTTL.Text = "0" : End If
                If Val(TBTTL.Text) > 100 Then : TBTTL.Text = "100" : End If
                Ttlp = Val(TBTTL.Text)
                TrkTtl.Value = Ttlp
                ' F1 rounds to one decimal, so 42.57 sends "TM42.6".
                ComOut("TM" & Ttlp.ToString("F1").Trim)
            Case RBT2.Checked
                If TBTTL.Text = "" Then : TBTTL.Text = "0" : End If
                If Val(TBTTL.Text) < 0 Then : TBTTL.Text = "0" : End If
                Ttlp = Val(TBTTL.Text)
                ' The percentage is capped at the trackbar maximum, and a zero RPMax1 leaves the
                ' bar as it is.
                If RPMax1 > 0 Then : TrkTtl.Value = Math.Min(TrkTtl.Maximum, Ttlp * 100 / RPMax1) : End If
                ComOut("TS" & Ttlp.ToString("F0").Trim)
            Case RBT3.Checked
                If TBTTL.Text = "" Then : TBTTL.Text = "0" : End If
                If Val(TBTTL.Text) < 0 Then : TBTTL.Text = "0" : End If
                Ttlp = Val(TBTTL.Text)
                ' This mode sends "TT" with a whole number and leaves the trackbar unchanged.
                ComOut("TT" & Ttlp.ToString("F0").Trim)
            Case RBT4.Checked
            Case RBT5.Checked
                If TBTTL.Text = "" Then : TBTTL.Text = "0" : End If
                ' As in the load range mode, the value is clamped to MINTtl..MAXTtl, stored in
                ' SPttl, shown as a percent of the range and not sent.
                If Val(TBTTL.Text) < MINTtl Then : TBTTL.Text = MINTtl.ToString : End If
                If Val(TBTTL.Text) > MAXTtl Then : TBTTL.Text = MAXTtl.ToString : End If
                SPttl = Val(TBTTL.Text)
                If MAXTtl <> MINTtl Then
                    TrkTtl.Value = (SPttl - MINTtl) * 100 / (MAXTtl - MINTtl)
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Callers must set DisInd, DisT and IDCH first; if Fdisp is already open it is left as it is,
    ''' so a second display's click does not replace the selection in progress.
    ''' </summary>
    Private Sub dipsel()
        If Fdisp.Visible = False Then
            ' Str puts a leading space before a non-negative number, so gauge 1 reads "Display: G
            ' 1".
            Fdisp.Ldisp.Text = "Display: " + DisT + Str(DisInd)
            ' IDCH 0 means no channel is assigned yet, so no option is pre-checked.
            If IDCH <> 0 Then : CS(IDCH).Checked = True : End If
            Fdisp.Top = 0
            Fdisp.Show()
        End If
    End Sub
    Private Sub SetDisp() Handles Fdisp.DisSave
        ' The first checked CS(i) in 1..Nch wins; if none is checked, IDCH keeps the value set by
        ' the click handler, so the display keeps its channel.
        For i = 1 To Nch
            If CS(i).Checked Then
                IDCH = i
                Exit For
            End If
        Next
        Console.WriteLine("Gage " & Str(DisInd) & " Parameter Selected: " & Str(IDCH))

        ' DisT picks the channel array to update; a gauge also sets gi to its number before
        ' GageTicks, as the gauge click handlers do.
        Select Case DisT
            Case "V"
                Vch(DisInd) = IDCH
            Case "T"
                Tch(DisInd) = IDCH
            Case "G"
                Gch(DisInd) = IDCH
                gi = DisInd
                GageTicks()
            Case "L"
                Lch(DisInd) = IDCH
        End Select

        Fdisp.Hide()
    End Sub
    Private Sub PBG1_Click(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PBG1.Click
        ' A right click cycles Gtype 1, 2, 3 and back to 1, swapping the face image and redrawing
        ' the ticks; any other button opens the channel chooser for this gauge.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Gtype(1) += 1
            If Gtype(1) > 3 Then : Gtype(1) = 1 : End If
            Select Case Gtype(1)
                Case Is = 1
                    PBG1.Image = My.Resources.Gage_4
                Case Is = 2
                    PBG1.Image = My.Resources.Gage_2
                Case Is = 3
                    PBG1.Image = My.Resources.Gage5
            End Select
            gi = 1
            GageTicks()
        Else
            DisInd = 1 : DisT = "G" : IDCH = Gch(1) : dipsel()
        End If
    End Sub
    Private Sub PBG2_Click(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PBG2.Click
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Gtype(2) += 1
            If Gtype(2) > 3 Then : Gtype(2) = 1 : End If
            Select Case Gtype(2)
                Case Is = 1
                    PBG2.Image = My.Resources.Gage_4
                Case Is = 2
                    PBG2.Image = My.Resources.Gage_2
                Case Is = 3
                    PBG2.Image = My.Resources.Gage5
            End Select
            gi = 2
            GageTicks()
        Else
            DisInd = 2 : DisT = "G" : IDCH = Gch(2) : dipsel()
        End If
    End Sub
    Private Sub PBG3_Click(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PBG3.Click
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Gtype(3) += 1
            If Gtype(3) > 3 Then : Gtype(3) = 1 : End If
            Select Case Gtype(3)
                Case Is = 1
                    PBG3.Image = My.Resources.Gage_4
                Case Is = 2
                    PBG3.Image = My.Resources.Gage_2
                Case Is = 3
                    PBG3.Image = My.Resources.Gage5
            End Select
            gi = 3
            GageTicks()
        Else
            DisInd = 3 : DisT = "G" : IDCH = Gch(3) : dipsel()
        End If

    End Sub
    ''' <summary>
    ''' Bars, LEDs and text displays only open the channel chooser, each passing its own number and
    ''' current channel.
    ''' </summary>
    Private Sub PBV2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBV2.Click
        DisInd = 2 : DisT = "V" : IDCH = Vch(2) : dipsel()

    End Sub
    Private Sub PBV1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBV1.Click
        DisInd = 1 : DisT = "V" : IDCH = Vch(1) : dipsel()
    End Sub
    Private Sub LED1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LED1.Click
        DisInd = 1 : DisT = "L" : IDCH = Lch(1) : dipsel()
    End Sub
    Private Sub LED2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LED2.Click
        DisInd = 2 : DisT = "L" : IDCH = Lch(2) : dipsel()
    End Sub
    Private Sub LED3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LED3.Click
        DisInd = 3 : DisT = "L" : IDCH = Lch(3) : dipsel()
    End Sub
    Private Sub LED4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LED4.Click
        DisInd = 4 : DisT = "L" : IDCH = Lch(4) : dipsel()
    End Sub
    Private Sub LED5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LED5.Click
        DisInd = 5 : DisT = "L" : IDCH = Lch(5) : dipsel()
    End Sub
    Private Sub T1_Clk(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T1.Click
        DisInd = 1 : DisT = "T" : IDCH = Tch(1) : dipsel()
    End Sub
    ''' <summary>
    ''' Despite the TextChanged names, these handlers are wired to the Click events of T2 to T8.
    ''' </summary>
    Private Sub T2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T2.Click
        DisInd = 2 : DisT = "T" : IDCH = Tch(2) : dipsel()
    End Sub
    Private Sub T3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T3.Click
        DisInd = 3 : DisT = "T" : IDCH = Tch(3) : dipsel()
    End Sub
    Private Sub T4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T4.Click
        DisInd = 4 : DisT = "T" : IDCH = Tch(4) : dipsel()

    End Sub
    Private Sub T5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T5.Click
        DisInd = 5 : DisT = "T" : IDCH = Tch(5) : dipsel()

    End Sub
    Private Sub T6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T6.Click
        DisInd = 6 : DisT = "T" : IDCH = Tch(6) : dipsel()

    End Sub


    Private Sub T7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T7.Click
        DisInd = 7 : DisT = "T" : IDCH = Tch(7) : dipsel()

    End Sub


    Private Sub T8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T8.Click
        DisInd = 8 : DisT = "T" : IDCH = Tch(8) : dipsel()

    End Sub



    ''' <summary>
    ''' The combo box is refilled with channel labels on each click; iCh is 1-based, hence the minus
    ''' one.
    ''' </summary>
    Private Sub BC13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BC13.Click
        Fchan.ComboBox1.Items.Clear()

        For i = 1 To Nch
            Fchan.ComboBox1.Items.Add(Alab(i))
        Next
        Fchan.ComboBox1.SelectedIndex = DefineGlobals.iCh - 1
        ' A first click copies every per-channel array into Fchan and shows it; a click while it
        ' is open only hides it and copies nothing back, so edits return only through SavChan.
        If Fchan.Visible = False Then
            For i = 1 To Nch
                Fchan.Alo(i) = Alo(i)
                Fchan.Ahi(i) = Ahi(i)
                Fchan.Alog(i) = Alog(i)
                Fchan.Alab(i) = Alab(i)
                Fchan.Anam(i) = Anam(i)
                Fchan.Aunt(i) = Aunt(i)
                Fchan.acod(i) = Acod(i)
                Fchan.Acol(i) = Acol(i)
                Fchan.Athk(i) = Athk(i)
                Fchan.Adig(i) = Adig(i)
                Fchan.A(i) = A(i)
                Fchan.Amn(i) = Amn(i)
                Fchan.Amx(i) = Amx(i)
                Fchan.Aof(i) = Aof(i)
                Fchan.Afkt(i) = Afkt(i)
                Fchan.AA1(i) = AA1(i)
                Fchan.AA2(i) = AA2(i)
                Fchan.aa3(i) = aa3(i)
                Fchan.Aflt(i) = Aflt(i)
                Fchan.Amaj(i) = Amaj(i)
                Fchan.Amnr(i) = Amnr(i)

            Next
            Fchan.Show()
        Else
            Fchan.Hide()

        End If
    End Sub
    ''' <summary>
    ''' Copies the channel settings back from Fchan in the same order they were sent, then redraws
    ''' the gauges and the screen.
    ''' </summary>
    Private Sub SaveChan() Handles Fchan.SavChan
        Fchan.Hide()
        For i = 1 To Nch
            Alo(i) = Fchan.Alo(i)
            Ahi(i) = Fchan.Ahi(i)
            Alog(i) = Fchan.Alog(i)
            Alab(i) = Fchan.Alab(i)
            Anam(i) = Fchan.Anam(i)
            Aunt(i) = Fchan.Aunt(i)
            Acod(i) = Fchan.acod(i)
            Acol(i) = Fchan.Acol(i)
            Athk(i) = Fchan.Athk(i)
            Adig(i) = Fchan.Adig(i)
            A(i) = Fchan.A(i)
            Amn(i) = Fchan.Amn(i)
            Amx(i) = Fchan.Amx(i)
            Aof(i) = Fchan.Aof(i)
            Afkt(i) = Fchan.Afkt(i)
            AA1(i) = Fchan.AA1(i)
            AA2(i) = Fchan.AA2(i)
            aa3(i) = Fchan.aa3(i)
            Aflt(i) = Fchan.Aflt(i)
            Amaj(i) = Fchan.Amaj(i)
            Amnr(i) = Fchan.Amnr(i)

        Next
        ' Using the shared gi as the loop variable sets it to 1, 2 and 3 before each GageTicks
        ' call, so all three gauges are redrawn.
        For gi = 1 To 3
            GageTicks()
        Next
        scrnref()

    End Sub


    Private Sub CALS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bcal.Click

        ' A first click fills every field from the current values and shows Fcals; a click while
        ' it is open only hides it and copies nothing back here.
        If Fcals.Visible = False Then
            Fcals.ComboBox1.Items.Clear()
            Fcals.ComboBox2.Items.Clear()

            For i = 1 To Nch
                Fcals.ComboBox1.Items.Add(Alab(i))
                Fcals.ComboBox2.Items.Add(Alab(i))
            Next
            ' PEch1 and PEch2 are 1-based channel numbers, while combo box indices start at 0.
            Fcals.ComboBox1.SelectedIndex = PEch1 - 1
            Fcals.ComboBox2.SelectedIndex = PEch2 - 1
            Fcals.TBType1.Text = dynotype1  'Dynamos
            Fcals.TBTL.Text = titl
            Fcals.TBTR.Text = titr
            Fcals.TBName.Text = Uname
            Fcals.TBInert1.Text = inert1
            Fcals.TBDiam1.Text = diam1
            Fcals.TBMaxT1.Text = TorqMax1
            Fcals.TBMAXR1.Text = RPMax1
            Fcals.TBDP.Text = TDP1
            Fcals.TBFO1.Text = Fo1
            Fcals.TBFF1.Text = FF1
            Fcals.TBFQ1.Text = FQ1
            Fcals.TBppr1.Text = ppr1
            Fcals.TBPPR3.Text = ppr3

            Fcals.TBALT1.Text = Tal1
            Fcals.TBALR1.Text = Ral1
            Fcals.TBType2.Text = dynotype2
            Fcals.TBMaxR2.Text = RPMax2
            Fcals.TBInert2.Text = inert2
            Fcals.TBdiam2.Text = diam2
            Fcals.TBMaxT2.Text = TorqMax2
            Fcals.TBMaxR2.Text = RPMax2
            Fcals.TBTcal2.Text = Tcal2
            Fcals.TBAltFact.Text = PEfact
            Fcals.TBAltOfs.Text = PEofs
            Fcals.CBSAE.Checked = CompSAE
            Fcals.CBISO.Checked = CompISO
            Fcals.CBAutoWeather.Checked = AutoWeather
            ' Elements 23 to 25 of raw are written into the three weather boxes.
            Fcals.TBWt.Text = raw(23)
            Fcals.TBWp.Text = raw(24)
            Fcals.TBWr.Text = raw(25)
            Fcals.TBFO2.Text = Fo2
            Fcals.TBFF2.Text = FF2
            Fcals.TBFQ2.Text = FQ2
            Fcals.TBPPR2.Text = ppr2
            ' Counts of 0..255 become volts on a 4.096 full scale, e.g. 128 gives 2.056, shown as
            ' "2.06", and 255 gives "4.10".
            Fcals.TBV11.Text = (RLT1 * 4.096 / 255).ToString("F2")
            Fcals.TBV12.Text = (RUT1 * 4.096 / 255).ToString("F2")
            Fcals.TBV21.Text = (RLT2 * 4.096 / 255).ToString("F2")
            Fcals.TBV22.Text = (RUT2 * 4.096 / 255).ToString("F2")
            Dim v1 As Double
            ' RLT3 and RUT3 are declared As Object, so this multiplication is late bound; the
            ' result is held in the Double v1 before formatting.
            v1 = RLT3 * 4.096 / 255
            Fcals.TBV31.Text = v1.ToString("F2")
            v1 = RUT3 * 4.096 / 255
            Fcals.TBV32.Text = v1.ToString("F2")
            Fcals.TBSKP1.Text = KPR1
            Fcals.TBSKI1.Text = KIR1
            Fcals.TBSKD1.Text = KDR1

            Fcals.TBRLA1.Text = RLa1
            Fcals.TBRLF1.Text = RLf1
            Fcals.TBRLM1.Text = RLm1
            Fcals.TBTcal1.Text = Tcal1
            Fcals.TBTKP1.Text = KPT1
            Fcals.TBTKI1.Text = KIT1
            Fcals.TBTKD1.Text = KDT1
            Fcals.TBTTTkP.Text = KpTT
            Fcals.TBTTTkI.Text = KiTT
            Fcals.TBTTTkd.Text = KdTT
            Fcals.TBKPT.Text = KpT
            Fcals.TBKIT.Text = KiT
            Fcals.TBKDT.Text = KdT
            Fcals.CBTS.Checked = AST1
            Fcals.CBPS.Checked = ASP1
            Fcals.TBIPA.Text = IPa
            Fcals.TBIPC.Text = IPCode
            Fcals.TBIPP.Text = IPort


            Fcals.TBScaleTL.Text = TtlVmin
            Fcals.TBScaleTH.Text = TTLvMax
            Fcals.CBTTlScale.Checked = ttlscale
            Fcals.CBTP1.Checked = TrqPol
            ' F0 rounds the run totals to whole hours and kilometres.
            Fcals.LRunTime.Text = "HOURS: " & TotTime.ToString("F0") & "  KM: " & TotKm.ToString("F0")
            ' readcont runs after the fields are filled and before the dialog is shown.
            readcont()


            Fcals.CBClsLog.Checked = CLSLog
            Fcals.Show()
        Else
            Fcals.Hide()

        End If
    End Sub


End Class
