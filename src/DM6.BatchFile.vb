Imports System.IO
Partial Public Class DM6
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' FILE in the batch window: reads BATFile into BATcmd/BATarg, one command a line with its
    ''' argument after the first comma ("LM50,4.2"); text after an apostrophe is a comment and an
    ''' END line closes the file. A line whose command starts with a digit is a label: BATlpIndx of
    ''' its number points at it for J and I. BATT1 adds up the hold times of the L and T commands.
    ''' </summary>
    Private Sub BatFileLoad() Handles FBAT.file
        Dim ln As String, n As Integer = 0
        BATon = False : BATpause = False : FBAT.BStart.Text = "START"
        BATT = 0 : BATT1 = 0
        Array.Clear(BATlpIndx, 0, BATlpIndx.Length)
        Try
            Using sr As New StreamReader(BATFile)
                Do Until sr.EndOfStream
                    ln = sr.ReadLine()
                    If InStr(ln, "'") > 0 Then ln = Mid(ln, 1, InStr(ln, "'") - 1)
                    ln = ln.Trim
                    If ln = "" Then Continue Do
                    If UCase(ln) = "END" Then Exit Do
                    n += 1
                    If InStr(ln, ",") > 0 Then
                        BATcmd(n) = Mid(ln, 1, InStr(ln, ",") - 1).Trim
                        BATarg(n) = Mid(ln, InStr(ln, ",") + 1).Trim
                    Else
                        BATcmd(n) = ln : BATarg(n) = ""
                    End If
                    Select Case Mid(BATcmd(n), 1, 1)
                        Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9" : BATlpIndx(Val(BATcmd(n))) = n
                        Case "L", "T" : BATT1 += Val(BATarg(n))
                    End Select
                Loop
            End Using
            BATmax = n
            BATcmd(n + 1) = "" : BATarg(n + 1) = ""
            FBAT.TBDialog.Text = BATmax.ToString & " commands loaded from " & BATFile
            FBAT.LPn.Text = "1: " & BATcmd(1) & " " & BATarg(1)
        Catch ex As Exception
            BATmax = 0 : BATcmd(1) = "" : BATarg(1) = ""
            Console.WriteLine("Batch file not read: " & ex.Message)
            FBAT.TBDialog.Text = "Cannot read " & BATFile & ": " & ex.Message
        End Try
        FBAT.Ltime.Text = BATT.ToString("F1") + "/" + BATT1.ToString("F1")
    End Sub

    ''' <summary>
    ''' START runs the loaded script from its first command (batch steps to BATind + 1 first);
    ''' while it runs the button reads PAUSE and toggles BATpause.
    ''' </summary>
    Private Sub BatStart() Handles FBAT.start
        If BATon Then
            BATpause = Not BATpause
            FBAT.BStart.Text = If(BATpause, "START", "PAUSE")
            Exit Sub
        End If
        Array.Clear(BATlpCnt, 0, BATlpCnt.Length)
        BATind = 0 : BATT = 0 : BATcmdTime = 0 : BATcmDur = 0
        BATpause = False : BatSkp = False : BatWait = False
        BATon = True
        FBAT.BStart.Text = "PAUSE"
    End Sub
End Class
