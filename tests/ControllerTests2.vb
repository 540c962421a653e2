''' <summary>
''' The road-load buttons, the history chart and the calibration window's Send, Burn and Read against the controller stand-in (link as in ControllerTests).
''' </summary>
Public Class ControllerTests2
    Inherits ControllerLink

    Private Sub Click(name As String)
        Ui(Sub() Btn(name).PerformClick())
    End Sub
    Private Sub Road(v() As Object)
        Ui(Sub()
               SetF("RLf1", v(0)) : SetF("RLa1", v(1)) : SetF("RLm1", v(2))
           End Sub)
    End Sub

    <Fact>
    Public Sub RoadSetAndGetButtonsRoundTripThroughTheController()
        Link(0)
        Assert.True(WaitFor(Function() GetF("COMok")))
        Dim keep = Ui(Function() {GetF("RLf1"), GetF("RLa1"), GetF("RLm1")})
        Road({321, 45, 67})
        Click("Button28")
        Assert.True(WaitFor(Function() GetF("SC") = ""))
        Threading.Thread.Sleep(300)
        Road({0, 0, 0})
        Click("Button26")
        Assert.Equal({321, 45, 67}, Ui(Function() {GetF("RLf1"), GetF("RLa1"), GetF("RLm1")}))
        Road(keep)
    End Sub

    <Fact>
    Public Sub HistoryChartFollowsTheControllerData()
        Link(0)
        Dim series = Function() CType(GetF("Chart1"), DataVisualization.Charting.Chart).Series
        Dim n0 = Ui(Function() series()(1).Points.Count)
        Assert.True(WaitFor(Function() GetF("COMok") AndAlso series()(1).Points.Count > n0 + 5))
        ' Each series plots its channel (GH) in % of the channel's range.
        Assert.True(Ui(Function()
                           Dim a = CType(GetF("A"), Single()), mn = CType(GetF("Amn"), Single()), mx = CType(GetF("Amx"), Single())
                           Dim ch = CType(GetF("GH"), Integer())(2), p = series()(1).Points.Last()
                           Return a(ch) <> 0 AndAlso Math.Abs(p.YValues(0) - 100 * (a(ch) - mn(ch)) / (mx(ch) - mn(ch))) < 0.01
                       End Function))
    End Sub
    ''' <summary>Runs body with the calibration window shown, then puts its ppr and torque fields back.</summary>
    Private Sub WithFcals(body As Action(Of Object))
        Link(0)
        Assert.True(WaitFor(Function() GetF("COMok")))
        Dim fc = GetF("Fcals")
        Dim keep = Ui(Function() {Ctl("TBppr1", fc).Text, Ctl("TBTcal1", fc).Text})
        Ui(Sub() CType(fc, Form).Show())
        Try
            body(fc)
        Finally
            Ui(Sub()
                   Ctl("TBppr1", fc).Text = keep(0) : Ctl("TBTcal1", fc).Text = keep(1)
                   CType(fc, Form).Hide()
               End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub FcalsSendAndBurnStoreTheFieldsInTheController()
        Dim eeprom = Path.Combine(RunDir, "COM3.dev.eeprom")
        WithFcals(Sub(fc)
                      Try
                          Assert.Empty(ClickThrough("ButRead", fc))
                          Ui(Sub()
                                 Ctl("TBppr1", fc).Text = "30" : Ctl("TBTcal1", fc).Text = "1234"
                             End Sub)
                          Assert.Empty(ClickThrough("ButSend", fc))
                          Assert.Empty(ClickThrough("ButBurn", fc))
                          Assert.True(WaitFor(Function() File.Exists(eeprom)))
                          Threading.Thread.Sleep(100)
                          Dim b = File.ReadAllBytes(eeprom)
                          Assert.Equal(New Byte() {30, 210, 4}, {b(1), b(3), b(4)}) ' 1234 = 4 * 256 + 210
                          Ui(Sub()
                                 Ctl("TBppr1", fc).Text = "0" : Ctl("TBTcal1", fc).Text = "0"
                             End Sub)
                          Assert.Empty(ClickThrough("ButRead", fc))
                          Assert.Equal({"30", "1234"}, Ui(Function() {Ctl("TBppr1", fc).Text, Ctl("TBTcal1", fc).Text}))
                      Finally
                          File.Delete(eeprom)
                      End Try
                  End Sub)
    End Sub

    <Fact>
    Public Sub FcalsReadReportsABadChecksum()
        WithFcals(Sub(fc)
                      dev.StandardInput.WriteLine("noise") : dev.StandardInput.Flush()
                      Dim boxes = ClickThrough("ButRead", fc)
                      Assert.Single(boxes)
                      Assert.StartsWith("Bad Read from Controller", boxes(0))
                  End Sub)
    End Sub
End Class
