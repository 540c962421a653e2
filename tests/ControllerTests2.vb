''' <summary>
''' The road-load buttons and the history chart against the controller stand-in (link as in ControllerTests).
''' </summary>
Public Class ControllerTests2
    Inherits ControllerLink

    Private Function Click(name As String, Optional frm As Object = Nothing) As Object
        Ui(Sub() CType(GetF(name, frm), Button).PerformClick())
        Return Nothing
    End Function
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
End Class
