Imports System.Drawing.Imaging

''' <summary>
''' The 3D window: channels chosen in F3D feed g(,) through the program's own cycle, the wire
''' frame turns with the angle bars, and the grid saves to file3d.
''' </summary>
Public Class Graph3DTests

    ''' <summary>Sets raw(ch) so that main's scaling gives A(ch) = v.</summary>
    Private Sub Feed(ch As Integer, v As Single)
        Ui(Sub()
               Dim raw = CType(GetF("raw"), Single()), afkt = CType(GetF("Afkt"), Single()), aof = CType(GetF("Aof"), Single())
               raw(ch) = (v - aof(ch)) / afkt(ch)
           End Sub)
    End Sub
    Private Function Av(ch As Integer) As Single
        Return CType(GetF("A"), Single())(ch)
    End Function
    Private Function Cell(i As Integer, j As Integer) As Single
        Return CType(GetF("g"), Single(,))(i, j)
    End Function
    Private Function F3d() As Form
        Return CType(GetF("F3d"), Form)
    End Function
    Private Sub Click(name As String)
        Ui(Sub() CType(Ctl(name, F3d()), Button).PerformClick())
    End Sub
    Private Function Png() As Byte()
        Using m As New MemoryStream
            CType(GetF("bm"), Bitmap).Save(m, ImageFormat.Png)
            Return m.ToArray()
        End Using
    End Function

    ''' <summary>
    ''' 3D opens the window; channels 9, 10, 11 on x 0..100 and y 0..50 (20 cells each: 5 and 2.5
    ''' wide) put z = 7.5 at x 12, y 27 into cell (2, 10); x = 100 lies outside and is left out.
    ''' </summary>
    <Fact>
    Public Sub StartBuildsTheGridFromTheLiveChannels()
        Ui(Sub()
               Btn("B3D").PerformClick()
               Assert.True(F3d().Visible)
               CType(Ctl("LBx", F3d()), ListBox).SelectedIndex = 8
               CType(Ctl("LBy", F3d()), ListBox).SelectedIndex = 9
               CType(Ctl("LBz", F3d()), ListBox).SelectedIndex = 10
               Assert.Equal({9, 10, 11}, {GetF("gcx"), GetF("gcy"), GetF("gcz")})
               Ctl("TBymx", F3d()).Text = "50"
           End Sub)
        Click("BClr") : Click("BStart")
        Try
            Assert.True(CBool(Ui(Function() GetF("gon"))))
            Feed(9, 12) : Feed(10, 27) : Feed(11, 7.5)
            Assert.True(WaitFor(Function() Cell(2, 10) = 7.5F))
            Feed(9, 100) : Feed(11, 99)
            Assert.True(WaitFor(Function() Av(11) = 99))
            Dim t = Ui(Function() Val(Ctl("T1").Text))
            Assert.True(WaitFor(Function() Val(Ctl("T1").Text) > t + 0.5))
            Ui(Sub()
                   Dim g = CType(GetF("g"), Single(,))
                   For Each v In g : Assert.NotEqual(99.0F, v) : Next
                   Assert.Equal(7.5F, g(2, 10))
                   ' Moving the turn bar redraws bm from another angle.
                   Dim before = Png()
                   CType(Ctl("TRth", F3d()), TrackBar).Value = 90
                   Assert.Equal(0.9, CDbl(GetF("gth")), 6)
                   Assert.NotEqual(before, Png())
                   Assert.Same(GetF("bm"), CType(Ctl("PB3D", F3d()), PictureBox).Image)
               End Sub)
        Finally
            Click("BStart")
            Feed(9, 0) : Feed(10, 0) : Feed(11, 0)
            Ui(Sub()
                   Assert.False(CBool(GetF("gon")))
                   Ctl("TBymx", F3d()).Text = "100"
                   CType(Ctl("TRth", F3d()), TrackBar).Value = 30
                   CType(Ctl("LBx", F3d()), ListBox).SelectedIndex = 2
                   CType(Ctl("LBy", F3d()), ListBox).SelectedIndex = 3
                   CType(Ctl("LBz", F3d()), ListBox).SelectedIndex = 4
               End Sub)
            Click("BClr")
            Ui(Sub() Btn("B3D").PerformClick())
        End Try
        Assert.False(Ui(Function() F3d().Visible))
        Assert.Empty(Errors)
    End Sub

    ''' <summary>
    ''' The saved file has a head row with the x cells' lower edges and one row per y cell: on
    ''' x 0..100 and y 0..100, cell (2, 10) is row "50" and its third value.
    ''' </summary>
    <Fact>
    Public Sub SaveWritesTheGridToFile3d()
        Dim f = Path.Combine(RunDir, "grid3d.csv")
        Ui(Sub() Btn("B3D").PerformClick())
        Click("BStart") : Click("BStart")
        Ui(Sub()
               CType(GetF("g"), Single(,))(2, 10) = 4.25F
               SetF("file3d", f)
           End Sub)
        Try
            CallM("save3d")
            Dim rows = File.ReadAllLines(f)
            Assert.Equal(21, rows.Length)
            Assert.Equal("Power1: Trq1 Total \ Trq Dyno1,0,5,10", String.Join(",", rows(0).Split(","c).Take(4)))
            Dim r = rows(11).Split(","c)
            Assert.Equal(21, r.Length)
            Assert.Equal({"50", "0", "0", "4.25"}, r.Take(4).ToArray())
        Finally
            Click("BClr")
            Ui(Sub() Btn("B3D").PerformClick())
        End Try
    End Sub

End Class
