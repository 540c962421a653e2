''' <summary>
''' A batch-command panel whose buttons either raise events for the host to handle or set shared DM6
''' flags: BatSkp for skip, BatWait cleared by the user button, and BATon cleared by abort, which
''' also hides the form.
''' </summary>
Public Class Fbat
    Public Event Help()
    Public Event start()
    Public Event skip()
    Public Event file()
    Public Event quit()
    Public Event OK()

    Private Sub Bhelp_Click(sender As Object, e As EventArgs) Handles Bhelp.Click
        ' The topic is stored before the event is raised, so it is already set when any handler
        ' runs.
        DM6.helps = "BAT"
        RaiseEvent Help()
    End Sub

    Private Sub Buser_Click(sender As Object, e As EventArgs) Handles Buser.Click
        ' This only acts while BatWait is set, so a second click leaves the colour and text alone.
        If DM6.BatWait Then
            DM6.BatWait = False
            Buser.BackColor = DM6.butcol0
            Buser.Text = "-"
        End If
    End Sub

    Private Sub BStart_Click(sender As Object, e As EventArgs) Handles BStart.Click
        RaiseEvent start()
    End Sub

    Private Sub Bskip_Click(sender As Object, e As EventArgs) Handles Bskip.Click
        DM6.BatSkp = True
    End Sub

    Private Sub Babort_Click(sender As Object, e As EventArgs) Handles Babort.Click
        DM6.BATon = False
        Me.Hide()
    End Sub

    Private Sub Bfile_Click(sender As Object, e As EventArgs) Handles Bfile.Click
        Dim openFileDialog1 As New OpenFileDialog()
        Dim result As DialogResult

        With openFileDialog1
            ' The dialog opens on the current BATFile; on cancel BATFile keeps its old value, yet
            ' the button text is still refreshed and file is still raised.
            .FileName = DM6.BATFile
            .DefaultExt = "BAT"
            .Filter = "BAT|*.bat"
            .Title = "Load Batch Command File"
            result = .ShowDialog()
            If result = Windows.Forms.DialogResult.OK Then
                DM6.BATFile = .FileName
            End If
        End With
        Bfile.Text = DM6.BATFile
        RaiseEvent file()
    End Sub
End Class
