' Picks an alternate calibration CSV to load or save through file dialogs, and reads help entries
' from DM6.hlp in the same folder as the calibration file. The shared CalFile path ties these
' together: the dialogs update it, loadcals and savecals use it, and loadhelp takes its folder.
' Help entries fill the parallel helpi and helpt arrays, with ihm holding the count.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.DateAndTime
Imports System.Management
Imports System.IO.Ports
Imports System.IO
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class DM6
    Inherits System.Windows.Forms.Form

    Private Sub LoadAltCals() Handles Fcals.LoadAltCal
        Dim X As New OpenFileDialog
        Dim result As DialogResult
        ' The previous path is kept in CalFileO; cancelling leaves CalFile unchanged, and loadcals
        ' still runs on the current path.
        CalFileO = CalFile
        With X
            .FileName = CalFile
            .DefaultExt = "CSV"
            .Filter = "CSV|*.csv"
            .Title = "Calibration File"
            result = .ShowDialog()
            If result = Windows.Forms.DialogResult.OK Then
                CalFile = .FileName
            End If
        End With
        loadcals()
        If Fcals.Visible Then Fcals.Hide()
    End Sub

    Private Sub loadhelp()
        Console.Write("Loading Help... ")
        ' The folder part of CalFile, up to its last backslash, is kept: C:\cal\a.csv gives
        ' C:\cal\DM6.hlp.
        helpfile = Mid(CalFile, 1, CalFile.LastIndexOf("\") + 1) + "DM6.hlp"
        If File.Exists(helpfile) Then
            ih = 0
            Try
                Using srs2 As New StreamReader(helpfile)
                    Dim Line As String
                    Do
                        ' At the end of the stream the END sentinel is used, so the loop stops
                        ' even without an end line.
                        If srs2.Peek() = -1 Then
                            Line = "END"
                        Else
                            Line = srs2.ReadLine()
                        End If
                        ' Only lines starting with end, END or End stop reading.
                        If Len(Line) > 2 AndAlso (Mid(Line, 1, 3) = "end" Or Mid(Line, 1, 3) = "END" Or Mid(Line, 1, 3) = "End") Then Line = "END"
                        If Line <> "END" AndAlso InStr(Line, ",") > 0 Then
                            ' Entries start at index 1. For "abc","Hi`there" the key is ABC and
                            ' the text is Hi, a newline, then there.
                            ih = ih + 1
                            helpt(ih) = Mid(Line, InStr(Line, ",") + 1, Len(Line) - 1)
                            helpi(ih) = Mid(Line, 1, InStr(Line, ",") - 1)
                            helpi(ih) = helpi(ih).ToUpper
                            helpi(ih) = helpi(ih).Replace("""", "").Trim
                            helpt(ih) = helpt(ih).Replace("""", "").Trim
                            helpt(ih) = helpt(ih).Replace("`", System.Environment.NewLine).Trim
                        End If
                    Loop Until Line = "END"
                    ihm = ih
                    srs2.Close()
                    srs2.Dispose()
                End Using
            Catch ex As Exception
                ' Only a file-in-use error shows a message; other exceptions are ignored, leaving
                ' help partly or wholly unloaded.
                If InStr(ex.Message.ToString, "being used") > 0 Then
                    MsgBox(helpfile + " is being help open by another application." + [Char].ConvertFromUtf32(13) + "Continue without help support.")
                End If
            Finally
            End Try
        End If
        Console.Write("Got " + Str(ihm) + " Lines of Help... ")
    End Sub

    Private Sub saveAltCals() Handles Fcals.SavAltCal
        Dim X As New SaveFileDialog
        Dim result As DialogResult
        ' SetCals runs before the dialog, and savecals runs even when the dialog is cancelled,
        ' writing to the unchanged CalFile.
        SetCals()
        With X
            .FileName = CalFile
            .DefaultExt = "CSV"
            .Filter = "CSV|*.csv"
            .Title = "Calibration File"
            result = .ShowDialog()
            If result = Windows.Forms.DialogResult.OK Then
                CalFile = .FileName
            End If
        End With
        savecals()
    End Sub
End Class
