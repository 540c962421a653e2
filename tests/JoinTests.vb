Imports System.Reflection
Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>
''' The main window's buttons, chart clicks and dialog events, driven as the user drives them.
''' With ContComPort 0 the commands wait in the SC queue, which the timer pops every 200 ms, so
''' each click and the look at SC run in one call on the UI thread. The tare test links the
''' controller stand-in (ControllerLink) as well.
''' </summary>
Public Class JoinTests
    Inherits ControllerLink

    ''' <summary>
    ''' Setting Checked raises the radio button's CheckedChanged, which switches the set-point mode;
    ''' for example, RBL2 turns LLoad to "Speed".
    ''' </summary>
    Private Shared Sub Check(name As String)
        CType(Ctl(name), RadioButton).Checked = True
    End Sub
    ''' <summary>Clicks the button with an empty queue and returns what it queued.</summary>
    Private Shared Function Sent(name As String) As String
        ' Emptying SC first makes the returned text only this click's command.
        SetF("SC", "")
        Btn(name).PerformClick()
        Return CStr(GetF("SC"))
    End Function

    <Fact>
    Public Sub LoadSetPointsInEachModeReachTheQueueAndTheScreen()
        Ui(Sub()
               Dim tb = Ctl("TBLOAD"), trk = CType(Ctl("TrkLoad"), TrackBar), lo = GetF("MINLoad"), hi = GetF("MAXLoad")
               ' With RPMax1 at 5000 and load limits of 10..60, the bar's percent can be traced:
               ' speed 2500 gives 50, and set point 35 gives (35 - 10) / (60 - 10) = 50.
               SetF("RPMax1", 5000.0F) : SetF("MINLoad", 10.0F) : SetF("MAXLoad", 60.0F)
               Check("RBL1") : tb.Text = "40"
               ' Mode 1 sends ten times the value, so 40 goes out as M400, and each step button
               ' moves the value by 1 (M410, then M400 again).
               Assert.Equal("M400", Sent("BSL")) : Assert.Equal(40, trk.Value)
               Assert.Equal("M410", Sent("BLOADUp")) : Assert.Equal("41", tb.Text)
               Assert.Equal("M400", Sent("BLOADn"))
               Assert.Equal("M0", Sent("BPreLoad")) : Assert.Equal("0", tb.Text)
               Check("RBL2") : Assert.Equal("Speed", Ctl("LLoad").Text) : tb.Text = "2500"
               Assert.Equal("S2500", Sent("BSL")) : Assert.Equal(50, trk.Value)
               Check("RBL3") : tb.Text = "12.37"
               ' Mode 3 keeps one decimal without rounding: 12.37 goes out as T12.3.
               Assert.Equal("T12.3", Sent("BSL"))
               Check("RBL4") : tb.Text = "300"
               Assert.Equal("R250", Sent("BSL")) : Assert.Equal(100, trk.Value)
               Check("RBL5") : tb.Text = "35"
               ' Mode 5 queues nothing and only stores the set point in SPload.
               Assert.Equal("", Sent("BSL")) : Assert.Equal(35.0F, GetF("SPload")) : Assert.Equal(50, trk.Value)
               Check("RBL1") : SetF("RPMax1", 0.0F) : SetF("MINLoad", lo) : SetF("MAXLoad", hi)
           End Sub)
    End Sub

    <Fact>
    Public Sub ThrottleSetPointsInEachModeReachTheQueueAndTheScreen()
        Ui(Sub()
               Dim tb = Ctl("TBTTL"), trk = CType(Ctl("TrkTtl"), TrackBar), lo = GetF("MINTtl"), hi = GetF("MAXTtl")
               SetF("RPMax1", 5000.0F) : SetF("MINTtl", 0.0F) : SetF("MAXTtl", 200.0F)
               Check("RBT1") : tb.Text = "150"
               ' Throttle mode 1 limits 150 to 100, shown in both the box and the bar, and sends
               ' tenths: P1000, then P990 and back for the step buttons.
               Assert.Equal("P1000", Sent("BST")) : Assert.Equal("100", tb.Text) : Assert.Equal(100, trk.Value)
               Assert.Equal("P990", Sent("BTTLDn"))
               Assert.Equal("P1000", Sent("BTTLUp"))
               Assert.Equal("P0", Sent("BPreTtl")) : Assert.Equal(0, trk.Value)
               Check("RBT2") : tb.Text = "2500"
               Assert.Equal("TS2500", Sent("BST")) : Assert.Equal(50, trk.Value)
               Check("RBT3") : tb.Text = "12.6"
               ' Throttle mode 3 sends a whole number here: 12.6 goes out as TT13, unlike the
               ' load's T12.3.
               Assert.Equal("TT13", Sent("BST"))
               Check("RBT5") : tb.Text = "50"
               ' Mode 5 stores 50 in SPttl, which is 25 on the 0..200 range the bar shows.
               Assert.Equal("", Sent("BST")) : Assert.Equal(50.0F, GetF("SPttl")) : Assert.Equal(25, trk.Value)
               Check("RBT1") : SetF("RPMax1", 0.0F) : SetF("MINTtl", lo) : SetF("MAXTtl", hi)
           End Sub)
    End Sub

    <Fact>
    Public Sub TareTwiceQuicklyTogglesAutoTareAndAlarmFollowsItsState()
        ' The stand-in's load cell reads 2.0 N·m at rest; TARE has it take its tare, so its frames carry 0.
        Link(0)
        Assert.True(WaitFor(Function() Ctl("T3").Text = "2.0"))
        Ui(Sub() Btn("BTare").PerformClick())
        ' Zero is checked both on screen and in the scaled channel A(3), within 0.05.
        Dim zero = Function() Ctl("T3").Text = "0.0" AndAlso Math.Abs(CType(GetF("A"), Single())(3)) < 0.05
        Assert.True(WaitFor(zero))
        ' CALS' TARE tares again and reads the block, tares included, back: the screen stays at 0.
        Dim fc = GetF("Fcals")
        Ui(Sub()
               SetF("TareTime", -10.0F) : CType(fc, Form).Show()
           End Sub)
        ' An empty list means the CALS TARE opened no message box.
        Assert.Empty(ClickThrough("ButCTare", fc))
        Ui(Sub() CType(fc, Form).Hide())
        ' A second of frames goes by, so a late frame carrying the untared value would show on
        ' screen.
        Threading.Thread.Sleep(1000)
        Assert.True(Ui(zero))
        Ui(Sub()
               ' With TareTime well in the past, the next click is a single tare (Z queued,
               ' AutoTare off). The click right after it counts as the quick second one and
               ' switches AutoTare on, turning the button light green.
               SetF("TareTime", -10.0F)
               Assert.Equal("Z", Sent("BTare")) : Assert.False(GetF("AutoTare"))
               Sent("BTare") : Assert.True(GetF("AutoTare"))
               Assert.Equal(Color.LightGreen, Btn("BTare").BackColor)
               ' AutoTare and the button colour are put back by hand.
               SetF("AutoTare", False) : Btn("BTare").BackColor = SystemColors.Control
               Assert.Equal("X", Sent("Balarm"))
               ' The alarm button queues X while alarm is 0 and x while it is 1.
               SetF("alarm", 1) : Assert.Equal("x", Sent("Balarm")) : SetF("alarm", 0)
           End Sub)
    End Sub

    <Fact>
    Public Sub ResetTimeClearsTheChartsAndRestartsTime()
        Ui(Sub()
               Dim c1 = CType(Ctl("Chart1"), Chart)
               c1.Series(0).Points.AddXY(1, 1) : CType(Ctl("Chart5"), Chart).Series(3).Points.AddXY(1, 1)
               Btn("BUTime").PerformClick()
               Assert.Equal(0, c1.Series(0).Points.Count)
               Assert.Equal(0, CType(Ctl("Chart5"), Chart).Series(3).Points.Count)
               ' Tzero takes the current time, so T1 restarts and reads under 5 s below.
               Assert.Equal(GetF("time"), GetF("Tzero"))
           End Sub)
        Assert.True(WaitFor(Function() Val(Ctl("T1").Text) < 5))
    End Sub

    <Fact>
    Public Sub HistoryChartClickSetsTheTraceAndRightClickClears()
        Harness.Start()
        Dim gh0 = CType(GetF("GH"), Integer())(1)
        Ui(Sub()
               Dim c1 = CType(Ctl("Chart1"), Chart), fh = GetF("Fhist")
               ' A left click on Chart1 opens Fhist for that chart's trace.
               MouseClick(c1, MouseButtons.Left)
               Assert.True(CType(fh, Form).Visible)
               CType(Ctl("CB1", fh), ComboBox).SelectedIndex = 3
               Btn("Bsave", fh).PerformClick()
               Assert.False(CType(fh, Form).Visible)
               ' Saving index 3 stores it in GH(1) and labels LHY1 with channel 3's name from
               ' Anam.
               Assert.Equal(3, CType(GetF("GH"), Integer())(1))
               Assert.Equal(CType(GetF("Anam"), String())(3), Ctl("LHY1").Text)
               c1.Series(0).Points.AddXY(1, 1)
               MouseClick(c1, MouseButtons.Right)
               Assert.Equal(0, c1.Series(0).Points.Count)
               CType(GetF("GH"), Integer())(1) = gh0 : CallM("scrnref")
           End Sub)
    End Sub

    <Fact>
    Public Sub ParametricGraphSetStoresTheRowAndAppliesItToTheChart()
        Ui(Sub()
               Dim c2 = CType(Ctl("Chart2"), Chart), fg = GetF("Fgrafcal")
               ' Para(1, 2) is saved first so the row can be put back at the end.
               Dim para = CType(GetF("Para"), Integer(,)), p0 = para(1, 2)
               MouseClick(c2, MouseButtons.Left)
               Assert.True(CType(fg, Form).Visible)
               Assert.Equal("PARAMETER GRAF  1", Ctl("LPG", fg).Text)
               CType(Ctl("ComboBox2", fg), ComboBox).SelectedIndex = 3
               Ctl("TBN2", fg).Text = "10" : Ctl("TBX2", fg).Text = "90"
               CType(Ctl("CBA2", fg), CheckBox).Checked = False : CType(Ctl("CBP1", fg), CheckBox).Checked = True
               Btn("Bsave", fg).PerformClick()
               Assert.False(CType(fg, Form).Visible)
               Assert.Equal(3, para(1, 2))
               Assert.Equal(10.0F, CType(GetF("GrMn"), Single(,))(1, 2))
               ' With CBA2 cleared, TBX2's 90 becomes the axis maximum, and CBP1 makes the series
               ' plain points.
               Assert.Equal(90.0, c2.ChartAreas(0).AxisY.Maximum)
               Assert.Equal(SeriesChartType.Point, c2.Series(0).ChartType)
               Assert.Equal(CType(GetF("Anam"), String())(3), Ctl("LPG1Y1").Text)
               c2.Series(0).Points.AddXY(1, 1)
               MouseClick(c2, MouseButtons.Right)
               Assert.Equal(0, c2.Series(0).Points.Count)
               para(1, 2) = p0 : CallM("scrnref")
           End Sub)
    End Sub

    <Fact>
    Public Sub HelpShowsTheTopicOfTheDialogItCameFrom()
        Ui(Sub()
               Dim fh = CType(GetF("Fhelp"), Form), frem = GetF("Frem")
               ' Bhelp toggles Fhelp: the first click opens the general topic, and the second one
               ' below closes it.
               Btn("Bhelp").PerformClick()
               Assert.True(fh.Visible)
               Assert.Equal("GEN", Ctl("Lsub", fh).Text)
               Assert.StartsWith("DYNO MONITOR", Ctl("TBHlp", fh).Text)
               Btn("BUp", fh).PerformClick()
               Assert.NotEqual("GEN", Ctl("Lsub", fh).Text)
               Btn("BDn", fh).PerformClick()
               Assert.Equal("GEN", Ctl("Lsub", fh).Text)
               Btn("Bhelp").PerformClick()
               Assert.False(fh.Visible)
               ' The remote dialog's own Bhelp opens its REM topic instead.
               Btn("Brem").PerformClick() : Btn("Bhelp", frem).PerformClick()
               Assert.Equal("REM", Ctl("Lsub", fh).Text)
               Assert.StartsWith("REMOTE CONTROL", Ctl("TBHlp", fh).Text)
               fh.Hide() : CType(frem, Form).Hide()
           End Sub)
    End Sub

    <Fact>
    Public Sub SetCalibrationsAndSaveWriteTheFileLoadcalsReadsBack()
        Harness.Start()
        Dim cal = Path.Combine(RunDir, "C:\Focus\DM6Cal.CSV")
        Ui(Sub()
               Dim fc = GetF("Fcals")
               Btn("Bcal").PerformClick()
               Assert.True(CType(fc, Form).Visible)
               Ctl("TBTL", fc).Text = "DYNO T"
               Btn("ButSet", fc).PerformClick()
               Assert.Equal("DYNO T", Ctl("LtitL").Text)
               ' After these two saves and the load, both the calibration file and DM6CalBAK.CSV
               ' exist, as checked below.
               CallM("savecals") : CallM("savecals")
               ' titl is blanked so that loadcals has to bring it back from the file.
               SetF("titl", "") : CallM("loadcals")
               Assert.Equal("DYNO T", GetF("titl"))
               Assert.Equal(GetF("CalFile"), GetF("CalFileO"))
           End Sub)
        Assert.Contains("TitleL,DYNO T", File.ReadAllLines(cal))
        Assert.True(File.Exists(Path.Combine(RunDir, "C:\Focus\DM6CalBAK.CSV")))
        Assert.Empty(Errors)
        Ui(Sub()
               ' The title goes back to DYNO 1 and is saved, so later tests load that title.
               SetF("titl", "DYNO 1") : CallM("savecals") : CallM("scrnref")
           End Sub)
    End Sub

    <Fact>
    Public Sub DriveCycleLoadsTheFileAndRunsItsSchedule()
        Harness.Start()
        Dim drv = Path.Combine(RunDir, "cycle.drv")
        ' Three data rows sit under a head row and end with END: DrvF counts them, and DrVmax
        ' takes the largest speed, 50.
        File.WriteAllLines(drv, {"Time,Speed,Load", "0,0,LM10", "100,30,LM20", "200,50,LM30", "END"})
        Dim fd = CType(Ui(Function() GetF("Fdrive")), Form)
        Ui(Sub()
               SetF("DrvFile", drv)
               Btn("BDRV").PerformClick()
               Assert.True(fd.Visible)
               Assert.Equal(3, GetF("DrvF")) : Assert.Equal(50.0F, GetF("DrVmax"))
               Btn("BStart", fd).PerformClick()
           End Sub)
        ' TBT counts the cycle's time; once it has moved, the first row's LM10 is showing.
        Assert.True(WaitFor(Function() Val(Ctl("TBT", fd).Text) > 0.3))
        Ui(Sub()
               Assert.Equal("LM10", Ctl("TBL", fd).Text)
               File.WriteAllLines(drv, {"T,V", "0,0", "10,80", "END"})
               ' FDrive's LoadDrv event is raised through its backing field, as the dialog raises
               ' it, to reload the rewritten file: 2 rows and a top speed of 80.
               CType(GetType(WindowsApplication1.FDrive).GetField("LoadDrvEvent", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(fd), [Delegate]).DynamicInvoke()
               Assert.Equal(2, GetF("DrvF")) : Assert.Equal(80.0F, GetF("DrVmax"))
               Btn("BDRV").PerformClick()
               Assert.False(fd.Visible) : Assert.False(GetF("DrvOn"))
           End Sub)
        ' Each row's load and throttle go out at its time, the last row's too, and the cycle ends.
        File.WriteAllLines(drv, {"T,V,LOAD,THROTTLE", "0,0,LM10,20", "1,10,LM15,40", "2,20,LM20,60", "3,10,LM25,30", "4,0,LM0,0", "END"})
        Ui(Sub()
               Btn("BDRV").PerformClick() : Btn("BStart", fd).PerformClick()
               Dim want = {"M100,P200", "M150,P400", "M200,P600", "M250,P300", "M0,P0"}
               For k = 0 To 4
                   ' Setting DrvT0 k seconds back makes this drive call act at cycle time k, so it
                   ' picks row k; at k = 1, LM15 and throttle 40 go out as M150,P400.
                   SetF("DrvT0", CSng(GetF("time").TotalSeconds - k)) : SetF("SC", "") : CallM("drive")
                   Assert.Equal(want(k), GetF("SC"))
               Next
               ' After the last row, at time 4, the cycle closes the dialog and stops.
               Assert.False(fd.Visible) : Assert.False(GetF("DrvOn"))
           End Sub)
    End Sub

    <Fact>
    Public Sub AnalogOutputDialogSetsModeGainsAndSetPoint()
        Ui(Sub()
               Dim fa = GetF("FAO"), aoc = 1
               ' NewAOSP's delegate is taken from its backing field so the test can raise the
               ' set-point event as the dialog would.
               Dim newsp = CType(GetType(WindowsApplication1.FAO).GetField("NewAOSPEvent", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(fa), [Delegate])
               Btn("BAO").PerformClick()
               Assert.True(CType(fa, Form).Visible)
               Assert.Equal("ANALOG OUTPUT CHANNEL: 1", Ctl("LAOn", fa).Text)
               CType(Ctl("RBA2", fa), RadioButton).Checked = True
               CType(Ctl("CB1", fa), ComboBox).SelectedIndex = 4
               Ctl("TBKp", fa).Text = "3"
               ' Babort closes the dialog, yet the mode, the CB1 choice (index 4, stored as 5) and
               ' Kp 3 are all kept.
               Btn("Babort", fa).PerformClick()
               Assert.False(CType(fa, Form).Visible)
               Assert.Equal(2, CType(GetF("AOMode"), Integer())(aoc))
               Assert.Equal(5, CType(GetF("AOCf"), Integer())(aoc))
               Assert.Equal(3.0F, CType(GetF("AOP"), Single())(aoc))
               CType(Ctl("RBA4", fa), RadioButton).Checked = True
               Ctl("TBA", fa).Text = "150"
               newsp.DynamicInvoke()
               ' In mode 4, the 150 typed in is held at 100.
               Assert.Equal(100.0F, CType(GetF("AOSP"), Single())(aoc))
               ' Manual 40 and SET, then PRESET with preset 25: output 1's O command on the next tick.
               Btn("BAO").PerformClick() : CType(Ctl("RBA1", fa), RadioButton).Checked = True : Ctl("TBA", fa).Text = "40" : newsp.DynamicInvoke()
               Btn("Babort", fa).PerformClick()
               ' Calling main with no sender and no args runs one cycle of the program, which
               ' queues output 1's command.
               SetF("SC", "") : CallM("main", Nothing, Nothing) : Assert.Equal("O40", GetF("SC"))
               CType(GetF("AOPre"), Single())(aoc) = 25 : Btn("BAO").PerformClick() : Btn("BPreTtl", fa).PerformClick()
               Assert.Equal(25, CType(Ctl("TrkAna", fa), TrackBar).Value)
               SetF("SC", "") : CallM("main", Nothing, Nothing) : Assert.Equal("O25", GetF("SC"))
               ' Protocol 1 sends the output main computed (here following channel 41) as four hex
               ' digits of 100 %; above 100 it sends 100.
               SetF("Prot", 1) : CType(GetF("AOMode"), Integer())(aoc) = 2 : CType(GetF("AOCf"), Integer())(aoc) = 41
               ' With raw(41) at 20, the four digits are 20 % of FFFF, that is 13107 or 3333 hex,
               ' after the output's 1; at 150 the output stops at 100 %, FFFF.
               For Each c In {({20.0F, "O13333"}), ({150.0F, "O1FFFF"})}
                   CType(GetF("raw"), Single())(41) = c(0)
                   SetF("SC", "") : CallM("main", Nothing, Nothing) : Assert.Equal(c(1), GetF("SC"))
               Next
               SetF("Prot", 0) : CType(GetF("raw"), Single())(41) = 0
               Btn("BAO").PerformClick()
               ' Element 1 of each output array is cleared to zero, so channel 1 starts unset in
               ' later tests.
               For Each n In {"AOMode", "AOCf", "AOP", "AOPre", "AOTmp", "AOTmpo"} : Array.Clear(CType(GetF(n), Array), aoc, 1) : Next
           End Sub)
    End Sub

    <Fact>
    Public Sub RemoteDialogSetsChannelSwitchAndSetPoints()
        Ui(Sub()
               Dim fr = GetF("Frem")
               Btn("Brem").PerformClick()
               CType(Ctl("Cbox", fr), ComboBox).SelectedIndex = 1
               CType(Ctl("CBRon", fr), CheckBox).Checked = True
               ' BV1 takes the number from Lv's text, 3.2, into Vrem(1).
               Ctl("Lv", fr).Text = "3.2 V" : Btn("BV1", fr).PerformClick()
               Btn("Bset", fr).PerformClick()
               Assert.False(CType(fr, Form).Visible)
               Assert.Equal(2, GetF("Remch")) : Assert.True(GetF("RemON"))
               Assert.Equal(3.2F, CType(GetF("Vrem"), Single())(1))
               SetF("RemON", False) : CType(GetF("Vrem"), Single())(1) = 0
           End Sub)
    End Sub

End Class
