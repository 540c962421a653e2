Imports System.Threading

''' <summary>
''' Batch scripts from the batch window (BATCH button), run by main's ticks against the
''' controller-less run: what the script queues for the controller (SC) is read after each tick.
''' </summary>
Public Class BatchTests
    ''' <summary>
    ''' Commands the batch queued for the controller, in order; AfterTick fills it from SC after
    ''' each tick.
    ''' </summary>
    Private ReadOnly Sent As New List(Of String)
    ''' <summary>
    ''' SC as it stood after the previous tick, so AfterTick can tell this tick's new commands from
    ''' leftovers.
    ''' </summary>
    Private scLeft As String = ""

    Public Sub New()
        Harness.Start()
        ' The speed limits (U/O) compare with the dyno speeds, which no frame sets in this run.
        Ui(Sub()
               SetF("speed1", 0F) : SetF("Speed2", 0F)
           End Sub)
    End Sub

    ' After a tick, SC holds what Receiver left of the previous tick's queue plus this tick's commands.
    Private Sub AfterTick(s As Object, e As EventArgs)
        ' Appending "" turns a Nothing SC into an empty string.
        Dim sc As String = CStr(GetF("SC")) & ""
        ' Receiver has taken the first command of the previous queue, so the rest after its first
        ' comma is what can still lead SC now.
        Dim rest As String = If(InStr(scLeft, ",") > 0, Mid(scLeft, InStr(scLeft, ",") + 1), "")
        ' For example, scLeft "M500,P300" and SC "P300,X" give rest "P300" and new "X"; with no
        ' comma in scLeft, rest is empty and all of SC counts as new.
        Dim nw As String = If(sc.StartsWith(rest), sc.Substring(rest.Length), sc).TrimStart(","c)
        If nw <> "" Then Sent.AddRange(nw.Split(","c))
        scLeft = sc
    End Sub

    ' Opens the batch window, loads BATFile as FILE does once its dialog is answered, presses START.
    Private Sub StartBatch(file As String, Optional script As String = Nothing)
        ' Without a script, the file already in the run directory is loaded as it is, as the
        ' replay of a recording does.
        If script IsNot Nothing Then IO.File.WriteAllText(Path.Combine(RunDir, file), script)
        Ui(Sub()
               SetF("BATFile", file)
               ' BBat is pressed only while FBAT is hidden, so a test can start with the window
               ' already open.
               If Not Ctl("FBAT").Visible Then Btn("BBat").PerformClick()
               CallM("BatFileLoad")
               ' Hooked before START so the first tick's commands are caught; each add must be
               ' matched by a removal, or AfterTick would run twice per tick and record each
               ' command twice.
               AddHandler CType(GetF("Timer1"), Windows.Forms.Timer).Tick, AddressOf AfterTick
               CType(Ctl("BStart", GetF("FBAT")), Button).PerformClick()
           End Sub)
    End Sub

    Private Sub WaitEnd()
        ' The batch is done once BATon goes false, within 30 s.
        Assert.True(WaitFor(Function() Not CBool(GetF("BATon")), 30000))
        Ui(Sub() RemoveHandler CType(GetF("Timer1"), Windows.Forms.Timer).Tick, AddressOf AfterTick)
    End Sub

    <Fact>
    Public Sub ScriptRunsItsCommandsInOrderWaitsForContinueAndReportsABadIf()
        ' ANNs is saved and put back at the end, so the script's comment lines do not stay in the
        ' annotations.
        Dim anns As String = GetF("ANNs")
        StartBatch("C:\Focus\DM6Batch.BAT",
            "V1,=5          'V1 = 5" & vbLf & "LM50,0.4" & vbLf & "1" & vbLf & "V1,+1" & vbLf & "J1,2" & vbLf &
            "C V1 is $V1" & vbLf & "I,V1,>,6,2" & vbLf & "TM90" & vbLf & "2" & vbLf & "TM30,0.2" & vbLf &
            "U1,10" & vbLf & "U1,0" & vbLf & "O1,5" & vbLf & "WPress CONTINUE" & vbLf & "I,V12,>,1,1" & vbLf &
            "E" & vbLf & "LM99" & vbLf & "END" & vbLf & "LM98")
        Dim fbat As Form = GetF("FBAT")
        ' While the batch runs, START reads PAUSE.
        Assert.Equal("PAUSE", Ui(Function() Ctl("BStart", fbat).Text))
        Assert.True(WaitFor(Function() Ctl("Buser", fbat).Text = "CONTINUE"))
        ' Lets a few ticks pass while the script sits at its W line, before the checks below.
        Thread.Sleep(600)
        Ui(Sub()
               Assert.Equal("Press CONTINUE ", Ctl("TBDialog", fbat).Text)
               Assert.Contains(" V1 is  7 ", CStr(GetF("ANNs")))
               ' LM50 set the load box to 50.
               Assert.Equal(50, Val(Ctl("TBLOAD").Text))
               Btn("Buser", fbat).PerformClick()
           End Sub)
        WaitEnd()
        Ui(Sub()
               Assert.StartsWith("Error in IF statment line  15", Ctl("TBDialog", fbat).Text)
               Assert.Equal("START", Ctl("BStart", fbat).Text)
               Assert.False(fbat.Visible)
               SetF("ANNs", anns)
           End Sub)
        ' LM50 is sent as M500 and TM30 as P300; V1 reaches 7, above 6, so the IF jumps to label 2
        ' and TM90 is never sent, nor is LM99 after E.
        Assert.Equal({"M500", "P300", "X"}, Sent)
        Assert.Empty(Errors)
    End Sub

    <Fact>
    Public Sub InnerLoopRunsItsBodyOnEveryPassOfTheOuterLoop()
        Dim anns As String = GetF("ANNs")
        ' Each J repeats its body twice, so the inner loop adds 2 on each of the 2 outer passes:
        ' V1 = 4.
        StartBatch("C:\Focus\DM6Batch.BAT", "V1,=0" & vbLf & "3" & vbLf & "4" & vbLf & "V1,+1" & vbLf & "J4,2" & vbLf & "J3,2" & vbLf & "C V1 is $V1" & vbLf & "E")
        WaitEnd()
        Ui(Sub()
               Assert.Contains(" V1 is  4 ", CStr(GetF("ANNs")))
               SetF("ANNs", anns)
           End Sub)
    End Sub

    <Fact>
    Public Sub RecordingMadeWithRecReplays()
        Dim brec As Button = Ctl("Brec")
        Ui(Sub() brec.PerformClick())
        StartBatch("rec.BAT", "LM20,0.6" & vbLf & "TM40,0.6" & vbLf & "LM30,0.6")
        WaitEnd()
        ' Stopping REC asks where to save; cancelled, it saves beside the log file as .BAT.
        File.Delete(Path.Combine(RunDir, "C:\Focus\DM6Log.BAT"))
        ' Not Ui: pressing Brec opens the save dialog, and the test thread must stay free to find
        ' that dialog and close it.
        Form.BeginInvoke(New Action(Sub() brec.PerformClick()))
        Dim dlg As Form = Nothing
        Assert.True(WaitFor(Function()
                                dlg = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Text = "Command Recording File to SAVE")
                                Return dlg IsNot Nothing
                            End Function))
        Ui(Sub() dlg.Close())
        Dim recorded As String = "C:\Focus\DM6Log.BAT"
        Assert.True(WaitFor(Function() File.Exists(Path.Combine(RunDir, recorded)) AndAlso File.ReadAllText(Path.Combine(RunDir, recorded)).Contains("END")))
        ' The recording writes "LM 20,0." where the script had LM20,0.6.
        Assert.StartsWith("LM 20,0.", IO.File.ReadAllLines(Path.Combine(RunDir, recorded))(0))
        ' Cleared so only the replay's commands are compared.
        Sent.Clear() : scLeft = ""
        StartBatch(recorded)
        WaitEnd()
        ' Replayed, the three recorded lines give the same commands as the script: M200, P400,
        ' M300.
        Assert.Equal({"M200", "P400", "M300"}, Sent)
    End Sub

    <Fact>
    Public Sub StartPausesAndResumesAndAnUnreadableFileLeavesTheBatchStopped()
        StartBatch("C:\Focus\DM6Batch.BAT", "LM10,30" & vbLf & "E")
        Dim bstart As Button = Ctl("BStart", GetF("FBAT"))
        Ui(Sub() bstart.PerformClick())
        Dim t As Single = Ui(Function() CSng(GetF("BATT")))
        Thread.Sleep(600)
        Ui(Sub()
               Assert.Equal("START", bstart.Text)
               ' While paused, BATT does not advance.
               Assert.Equal(t, CSng(GetF("BATT")))
               bstart.PerformClick()
           End Sub)
        Assert.True(WaitFor(Function() CSng(GetF("BATT")) > t))
        Assert.Equal("PAUSE", Ui(Function() bstart.Text))
        Ui(Sub()
               SetF("BATFile", "C:\Focus\none.BAT")
               CallM("BatFileLoad")
               Assert.StartsWith("Cannot read C:\Focus\none.BAT", Ctl("TBDialog", GetF("FBAT")).Text)
               Assert.Equal("START", bstart.Text)
               Assert.False(CBool(GetF("BATon")))
               ' WaitEnd is not used here, so the batch is aborted and the handler removed by
               ' hand; BATFile is reset for the other tests.
               CType(Ctl("Babort", GetF("FBAT")), Button).PerformClick()
               RemoveHandler CType(GetF("Timer1"), Windows.Forms.Timer).Tick, AddressOf AfterTick
               SetF("BATFile", "C:\Focus\DM6Batch.BAT")
           End Sub)
    End Sub
End Class
