''' <summary>
''' Starts the program through Harness and waits until the T1 time reading has moved on by more than
''' half a second. It then checks on the UI thread that the titles and channel labels show the
''' calibration file's names, that the chart is visible and that no errors were logged.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub MainWindowShowsTheCalibrationFileAndTheTimeRuns()
        Harness.Start()
        Dim t0 As Single = Val(Ui(Function() Ctl("T1").Text))
        Assert.True(WaitFor(Function() Val(Ctl("T1").Text) > t0 + 0.5))
        Ui(Sub()
               Assert.Equal("DYNO 1", Ctl("LtitL").Text)
               Assert.Equal("ENGINE TEST", Ctl("LtitR").Text)
               Assert.Equal("Time", Ctl("LT1").Text)
               Assert.Equal("RPM1", Ctl("LT2").Text)
               Assert.Equal("rpm", Ctl("LGT1").Text)
               Assert.Equal("RPMd", Ctl("LL1").Text)
               Assert.Equal("LD1", Ctl("LV1").Text)
               Assert.True(Ctl("Chart1").Visible)
           End Sub)
        Assert.Empty(Errors)
    End Sub

End Class
