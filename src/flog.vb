Public Class flog

   Private Sub X(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.Closing
      ' Cancelling the close keeps this instance and its settings for the next Show.
      Me.Hide()
      e.Cancel = True
   End Sub

    Private Sub Bsave_Click(sender As System.Object, e As System.EventArgs) Handles Bsave.Click
        ' Val reads only leading digits and gives 0 for empty or non-numeric text, so such input
        ' always falls back to the controller rate.
        DM6.logint = Val(TBInterval.Text)
        If DM6.logint < DM6.AvDT Then
            ' Rounds up to milliseconds, e.g. AvDT 0.12345 gives 0.124.
            DM6.logint = -Int(-DM6.AvDT * 1000) / 1000    'prevent logging faster than we ping the controller

        End If
        Me.Hide()

    End Sub

    Private Sub Abort_Click(sender As System.Object, e As System.EventArgs) Handles Babort.Click
        Me.Hide()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Each click flips the flag; button and label text follow the new state.
        DM6.LOG = Not DM6.LOG
        If DM6.LOG Then         'logging on
            Button1.Text = "LOGGING ON"
            LLOG.Text = "ON"
        Else                   'logging off
            Button1.Text = "LOGGING OFF"
            LLOG.Text = "OFF"
        End If

    End Sub

    Private Sub ButFile_Click(sender As System.Object, e As System.EventArgs) Handles ButFile.Click
        Dim aa As DialogResult
        Dim a As New SaveFileDialog    ' file name and file dialog parameters
        With a
            .FileName = DM6.savefile    '  filename is saved in savefile from before
            .DefaultExt = "CSV"  ' Default extension
            .Filter = "CSV|*.csv"      ' filters to CSV files
            .Title = "DATA File to LOG to"     ' Dialog title

            aa = .ShowDialog   ' show the dialog

            If aa = DialogResult.OK Then
                DM6.savefile = .FileName
                FileClose(2)

                DM6.LogFirst = True     'since new file - first record will need to have titles record

                ButFile.Text = DM6.savefile
            End If
        End With
        a.Dispose()

    End Sub
End Class
