' Two tests drive the end-of-line feature of the running DM6 through Harness. The first fills and
' saves FEOL, runs a batch file through FBAT and answers its CONTINUE prompt, then reads the CSV
' database and opens FPF from EVALUATE. The second calls EOLBat directly on the criteria arrays.
' Both write into the program's live arrays, so each puts its values back at the end.
Imports System.Threading

''' <summary>
''' End-of-line testing: the setup window (FEOL), a batch with P commands against the
''' controller-less run (channel 1 is the time, channel 9 "AI 1" follows raw(9)), the database
''' file and the pass/fail window (FPF).
''' </summary>
Public Class EolTests
    Public Sub New()
        Harness.Start()
    End Sub

    Private Function F(name As String) As Form
        Return GetF(name)
    End Function
    Private Sub Pick(frm As Form, box As String, i As Integer)
        CType(Ctl(box, frm), ComboBox).SelectedIndex = i
    End Sub

    <Fact>
    Public Sub BatchWithPCommandsWritesTheDatabaseAndThePassFailWindowShowsTheVerdicts()
        ' The same name goes into TBDB below, and it is joined to RunDir the way Harness joins the
        ' shipped files, so this is the file the program writes.
        Dim db As String = Path.Combine(RunDir, "C:\Focus\EOLtest.CSV")
        IO.File.Delete(db)
        CType(GetF("raw"), Single())(9) = 3
        Dim alog() As Boolean = GetF("Alog")
        ' These two logged channels give the database its "Time,AI 1," head row and its two-value
        ' data row.
        alog(1) = True : alog(9) = True ' channels logged (Fchan's log boxes)
        Dim feol As Form = F("FEOL"), fbat As Form = F("FBAT"), fpf As Form = F("FPF")
        ' Setup: phase 1 "Idle" passes when the time > 0.5 and fails when AI 1 > 2; the global
        ' row fails when the time < 0.
        Ui(Sub()
               CallM("BEOL_Click")
               Ctl("TBDB", feol).Text = "C:\Focus\EOLtest.CSV" : Ctl("TBP", feol).Text = "P-7"
               Ctl("TBNP", feol).Text = "1" : Ctl("TBNP1", feol).Text = "Idle"
               ' Criterion 1 (channel index 0, relation index 0) appears in the database as "PASS
               ' >, .5" on Time, and criterion 2 (index 8, relation 2) as "FAIL >, 2" on AI 1.
               Pick(feol, "cc11", 0) : Pick(feol, "CR11", 0) : Ctl("TBV11", feol).Text = "0.5"
               Pick(feol, "cc12", 8) : Pick(feol, "CR12", 2) : Ctl("TBV12", feol).Text = "2"
               ' The global row, relation index 3, appears as "FAIL <, 0" on Time, which passes
               ' while the time is positive.
               Pick(feol, "CBGC1", 0) : Pick(feol, "CRG1", 3) : Ctl("TBVG1", feol).Text = "0"
               Btn("BSav", feol).PerformClick()
               Assert.False(feol.Visible)
           End Sub)
        IO.File.WriteAllText(Path.Combine(RunDir, "eol.BAT"), "PO" & vbLf & "P1" & vbLf & "PC1" & vbLf & "WTesting" & vbLf & "PC0" & vbLf & "PW" & vbLf & "PS" & vbLf & "E")
        Ui(Sub()
               SetF("BATFile", "eol.BAT")
               Btn("BBat").PerformClick()
               ' BATFile is set first so BatFileLoad reads eol.BAT from the current directory,
               ' which Harness made RunDir.
               CallM("BatFileLoad")
               Btn("BStart", fbat).PerformClick()
           End Sub)
        Assert.True(WaitFor(Function() Ctl("Buser", fbat).Text = "CONTINUE"))
        Thread.Sleep(500)
        Ui(Sub()
               Assert.Equal("Idle", Ctl("Lph", fbat).Text)
               Assert.Equal("0.5", Ctl("LG1", fbat).Text)
               Assert.Equal("2", Ctl("LG2", fbat).Text)
               ' AI 1 reads 3, above the 2 of its fail criterion, so LF2 turns red while LF1 (time
               ' above 0.5) turns green.
               Assert.Equal("3", Ctl("LF2", fbat).Text)
               Assert.Equal(Color.Green, Ctl("LF1", fbat).ForeColor)
               Assert.Equal(Color.Red, Ctl("LF2", fbat).ForeColor)
               Assert.Equal(GetF("butcol0"), Ctl("LF1", fbat).BackColor)
               Assert.Equal(GetF("butcol2"), Ctl("LF2", fbat).BackColor)
               Btn("Buser", fbat).PerformClick()
           End Sub)
        Assert.True(WaitFor(Function() Not CBool(GetF("BATon"))))
        Dim rows() As String = IO.File.ReadAllLines(db)
        Assert.Equal(5, rows.Length)
        Assert.StartsWith("""EOL TEST STARTING: ", rows(0))
        Assert.Contains("Part:P-7", rows(0))
        Assert.Equal("""Time,AI 1,""", rows(1))
        Assert.Matches("^""[0-9.]+,3,""$", rows(2))
        Assert.Matches("^"",Time, [0-9.]+,FAIL <, 0,PASS,,", rows(3))
        Assert.Matches("^""Idle,Time, [0-9.]+,PASS >, \.5,PASS,AI 1, 3,FAIL >, 2,FAIL,", rows(4))

        ' EVALUATE shows the same verdicts; CRYTERIA goes back to the setup window.
        Ui(Sub()
               CallM("BEOL_Click")
               Btn("Beval", feol).PerformClick()
               Dim g As DataGridView = Ctl("Gpf", fpf)
               Assert.True(fpf.Visible And Not feol.Visible)
               Assert.Equal("Idle", g(1, 1).Value)
               Assert.Equal("AI 1", g(6, 1).Value)
               Assert.Equal(Color.LightGreen, g(3, 1).Style.BackColor)
               Assert.Equal(Color.Red, g(7, 1).Style.BackColor)
               ' Column 18 holds each row's verdict: row 1 is the failed phase, row 0 the global
               ' row, and row 2 shows "-".
               Assert.Equal("FAIL", g(18, 1).Value)
               Assert.Equal("PASS", g(18, 0).Value)
               Assert.Equal("-", g(18, 2).Value)
               Btn("Bhelp", fpf).PerformClick()
               Assert.Equal("PFP", Ctl("Lsub", F("Fhelp")).Text)
               Btn("Bhelp", fpf).PerformClick()
               Btn("Button1", fpf).PerformClick()
               Assert.True(feol.Visible And Not fpf.Visible)
               Btn("BAbrt", feol).PerformClick()
           End Sub)
        CType(GetF("raw"), Single())(9) = 0 : alog(1) = False : alog(9) = False
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub PassBelowAndEmptyCriteriaLetThePhasePass()
        Dim ch(,) As Integer = GetF("EOLCh"), c(,) As Integer = GetF("EOLC"), v(,) As Single = GetF("EOLV")
        Dim fl(,) As Boolean = GetF("EOLF")
        Ui(Sub()
               ' A is set inside this one UI call, so the timer's cycle cannot rescale it from
               ' raw(9) before EOLBat reads it.
               CType(GetF("A"), Single())(9) = 3
               SetF("EOLph", 2)
               ' PASS < 5 passes for 3; criteria 0 (none) never fail.
               ch(2, 1) = 9 : c(2, 1) = 2 : v(2, 1) = 5
               CallM("EOLBat")
               ' All four flags of phase 2 stay False: 3 is below the 5 of the first criterion,
               ' and the unset ones raise nothing.
               Assert.Equal({False, False, False, False}, {fl(2, 1), fl(2, 2), fl(2, 3), fl(2, 4)})
               Assert.True(CBool(GetF("EOLPASS")))
               ch(2, 1) = 0 : c(2, 1) = 0 : v(2, 1) = 0
               SetF("EOLph", 0)
           End Sub)
    End Sub
End Class
