''' <summary>COMS: port, baud and protocol set in Fcom, then its OPEN/CLOSE against the controller stand-in.</summary>
Public Class ComDialogTests
    Inherits ControllerLink

    <Fact>
    Public Sub ComsSetThenOpenCloseLinksTheController()
        Pair(1)
        Pump()
        Dim fc = Ui(Function() CType(GetF("Fcom"), Form)), br0 = Ui(Function() GetF("ComBR"))
        Assert.Empty(ClickThrough("BCom", Form))
        Ui(Sub()
               Assert.True(fc.Visible)
               Ctl("TBPort", fc).Text = "3" : CType(Ctl("CBBR", fc), ComboBox).SelectedIndex = 5 : Ctl("TBProt", fc).Text = "1"
               Btn("Bsave", fc).PerformClick()
               Assert.False(fc.Visible)
               Assert.Equal(3, GetF("ComP")) : Assert.Equal(19200, GetF("ComBR")) : Assert.Equal(1, GetF("Prot"))
           End Sub)
        Assert.Empty(ClickThrough("BCom", Form))
        Assert.Empty(ClickThrough("B10", fc))
        Assert.Equal("OPEN", Ui(Function() Ctl("LSTAT", fc).Text))
        Assert.True(WaitFor(Function() GetF("COMok"), 20000))
        Assert.Empty(ClickThrough("B10", fc))
        ' SEND with the port closed sends nothing and raises no error.
        Ui(Sub() Ctl("TBSend", fc).Text = "V")
        CallM("SendCom")
        Ui(Sub()
               Assert.Equal("CLOSED", Ctl("LSTAT", fc).Text)
               fc.Hide() : SetF("ComBR", br0)
           End Sub)
        ' The start's link to a port that does not open asks for another; when that one does not
        ' open either, the link stays closed and the program goes on.
        Ui(Sub() SetF("ComP", 97))
        Assert.Contains("Enter New Com Port Number", RunThrough(Sub() CallM("opencoms"), "98", ""))
        Ui(Sub()
               Assert.Equal(98, GetF("ComP")) : Assert.False(CType(GetF("COMport"), Ports.SerialPort).IsOpen)
               SetF("ComBR", br0)
           End Sub)
    End Sub
End Class

''' <summary>The NOTE button and the auto-throttle settings of the drive cycle.</summary>
Public Class DialogTests

    <Fact>
    Public Sub NoteTypedInItsBoxLandsInTheNextLogRowOnly()
        Harness.Start()
        Dim logf = Path.Combine(RunDir, "C:\Focus\DM6Log.CSV"), ano = Ui(Function() GetF("ANOs"))
        Ui(Sub() Btn("ButLog").PerformClick())
        ClickAndAnswer("BC10", Sub(box)
                                   box.Controls.OfType(Of TextBox).Single().Text = "cold start"
                                   box.AcceptButton.PerformClick()
                               End Sub)
        Dim rows = Function() File.ReadAllLines(logf).SkipWhile(Function(l) Not l.EndsWith("""cold start""")).ToList()
        Assert.True(WaitFor(Function() File.Exists(logf) AndAlso rows().Count >= 3, 20000))
        Ui(Sub()
               SetF("LOG", False) : SetF("ANOs", ano)
           End Sub)
        Assert.Equal(1, rows().Where(Function(l) l.Contains("cold start")).Count())
    End Sub

    <Fact>
    Public Sub AutoThrottleSetDrivesTheThrottleOfTheCycle()
        Harness.Start()
        Dim drv = Path.Combine(RunDir, "auto.drv")
        File.WriteAllLines(drv, {"Time,Speed", "0,40", "100,40", "END"})
        Dim names = {"ATTargV", "ATTargT", "ATVelFact", "ATAcelFact", "ATKIS", "ATKPS", "ATKPL", "ATTOS", "ATRB", "ATRT", "ATZT", "ATFB", "ATF2", "DrvRec", "ATRegen", "DrvFile"}
        Dim old = Ui(Function() names.Select(Function(n) GetF(n)).ToArray()), aosp = Ui(Function() CType(GetF("AOSP"), Single())(1))
        Dim fd = Ui(Function() CType(GetF("Fdrive"), Form)), fa = Ui(Function() CType(GetF("Fauto"), Form))
        Ui(Sub()
               SetF("DrvFile", drv) : Btn("BDRV").PerformClick()
               Btn("BAT", fd).PerformClick()
               Assert.True(fa.Visible)
               ' A second press hides it.
               Btn("BAT", fd).PerformClick() : Assert.False(fa.Visible) : Btn("BAT", fd).PerformClick()
               For Each t In {"TBKP", "TBKI", "TBKPL", "TBTO"} : Ctl(t, fa).Text = "0" : Next
               Ctl("TBTV", fa).Text = "25" : Ctl("TBTT", fa).Text = "20" : Ctl("TBVF", fa).Text = "2"
               Btn("BSav", fa).PerformClick()
               Assert.False(fa.Visible)
               Assert.Equal(25.0F, GetF("ATTargV")) : Assert.Equal(0.5F, GetF("ATVelFact"))
               CType(Ctl("CBAT", fd), CheckBox).Checked = True
               Btn("BStart", fd).PerformClick()
           End Sub)
        ' 20 % at 25 km/h, plus 0.5 % for each km/h the schedule's 40 is above it.
        Assert.True(WaitFor(Function() GetF("ATlastSend") = 27.5F))
        Ui(Sub()
               CType(Ctl("CBAT", fd), CheckBox).Checked = False : Btn("BDRV").PerformClick()
               For i = 0 To names.Length - 1 : SetF(names(i), old(i)) : Next
               CType(GetF("AOSP"), Single())(1) = aosp
           End Sub)
    End Sub

End Class
