''' <summary>
''' Keys of the calibration file land where the screen and the loops read them: a changed copy
''' of the shipped file is loaded through loadcals, then the shipped file is loaded back.
''' </summary>
Public Class CalibrationTests

    Private Shared Function Changed(ParamArray pairs() As String) As String
        Dim text = File.ReadAllText(Path.Combine(Src(), "src", "data", "DM6Cal.CSV"))
        For i = 0 To pairs.Length - 1 Step 2
            Assert.Contains(pairs(i), text)
            text = text.Replace(pairs(i), pairs(i + 1))
        Next
        File.WriteAllText(Path.Combine(RunDir, "C:\Focus\Test.CSV"), text)
        Return "C:\Focus\Test.CSV"
    End Function

    Private Shared Sub Load(name As String)
        Ui(Sub()
               SetF("CalFile", name)
               CallM("loadcals")
           End Sub)
    End Sub

    <Fact>
    Public Sub KeysLandOnScreenAndInTheLoops()
        Harness.Start()
        Try
            Load(Changed("HistoGraf,2", "HistoGraf,3", "HistoSep,False", "HistoSep,True", "DeltaTime,0.2", "DeltaTime,0.5",
                         "TtlButton, 1", "TtlButton, 3", "Math, 0, 0, 1, 0, 0, 0", "Math, 2, 0, 1, 3, 8, 0", "MathDif,False", "MathDif,True",
                         "CompISO,False", "CompISO,True"))
            Ui(Sub()
                   Assert.Equal("Trq Dyno1", Ctl("LHY1").Text)
                   Assert.False(Ctl("Chart1").Visible)
                   Assert.True(Ctl("Chart4").Visible)
                   Assert.Equal(0.5F, CSng(GetF("AvDT")))
                   Assert.True(CType(Ctl("RBT3"), RadioButton).Checked)
                   Assert.Equal(2, GetF("Mch1")(1))
                   Assert.Equal(3, GetF("MOP")(1))
                   Assert.Equal(8, GetF("Mch2")(1))
                   Assert.True(GetF("MDif2")(1))
               End Sub)
            ' ISO compensation below 0 degrees: (99 / (99 - 0.6 * 50 / 100)) ^ 1.2 * (268 / 298) ^ 0.6.
            Ui(Sub()
                   Dim a = CType(GetF("A"), Single())
                   a(23) = -5 : a(24) = 99 : a(25) = 50
                   CallM("main", Nothing, Nothing)
                   Assert.Equal("Fact: 0.942", Ctl("Lcomp", GetF("Fcals")).Text)
               End Sub)
        Finally
            Load("C:\Focus\DM6Cal.CSV")
        End Try
    End Sub

    <Fact>
    Public Sub BlankLineIsSkippedAndAReloadClearsFlagsTheFileNoLongerSets()
        Harness.Start()
        Dim name = Changed("DeltaTime,0.2", vbCrLf & "DeltaTime,0.5",
                           "Channel,RPM1,RPMd,rpm, 0, 8000, 9000, 9500, 10000, 5, 3, 0, 1, 1, 0, 0, 0,False,False,False",
                           "Channel,RPM1,RPMd,rpm, 0, 8000, 9000, 9500, 10000, 5, 3, 0, 1, 1, 0, 0, 0,True,True,True")
        Try
            Assert.Empty(RunThrough(Sub()
                                        SetF("CalFile", name)
                                        CallM("loadcals")
                                    End Sub))
            Ui(Sub()
                   Assert.Equal(0.5F, CSng(GetF("AvDT")))
                   Assert.True(CType(GetF("Alog"), Boolean())(2))
               End Sub)
        Finally
            Load("C:\Focus\DM6Cal.CSV")
        End Try
        Assert.False(Ui(Function() CType(GetF("Alog"), Boolean())(2)))
    End Sub

    <Fact>
    Public Sub ChannelLineScalesTheChannel()
        Harness.Start()
        Load(Changed("Channel,RPM1,RPMd,rpm, 0, 8000, 9000, 9500, 10000, 5, 3, 0, 1,",
                         "Channel,RPM,rpmX,rpm, 0, 8000, 9000, 9500, 10000, 5, 3, 100, 2,"))
        Try
            Ui(Sub() CType(GetF("raw"), Single())(2) = 50)
            Assert.True(WaitFor(Function() CType(GetF("A"), Single())(2) = 200))
            Ui(Sub()
                   Assert.Equal("RPM", CType(GetF("Anam"), String())(2))
                   Assert.Equal("rpmX", CType(GetF("Acod"), String())(2))
               End Sub)
        Finally
            Ui(Sub() CType(GetF("raw"), Single())(2) = 0)
            Load("C:\Focus\DM6Cal.CSV")
        End Try
    End Sub

End Class
