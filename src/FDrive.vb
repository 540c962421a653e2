''' <summary>
''' A form that controls a drive-cycle run by switching the shared DM6 run flag and timers, and by
''' raising events so its host can load the chosen file, close, show help or show the auto throttle
''' form. The run state is kept in three places that must agree: DM6.DrvOn, DM6.DrvT0 and the BStart
''' caption. When a paused run resumes, its start time is shifted back by the DM6.DrvT seconds
''' already counted.
''' </summary>
Public Class FDrive

    Public Event LoadDrv() 'event is raised when a file is loaded
    Public Event CloseDrv() 'event is raised when the form is closed
    Public Event Help() 'event to initiate from form help interface
    Public Event DRVrec()
    Public Event AutoDrvLoad()

    Private Sub X(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.Closing
        'user is prevented from closing the form
        e.Cancel = True
        RaiseEvent CloseDrv()
    End Sub

    Private Sub BStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BStart.Click
        ' The flag is flipped before the caption is checked, so a START press turns the run on,
        ' then restarts the clock and clears the error.
        DM6.DrvOn = Not DM6.DrvOn
        If DM6.DrvOn And BStart.Text = "START" Then
            DM6.DrvT0 = DM6.time.TotalSeconds
            DM6.DrvErr = 0.0F
        End If
        If BStart.Text = "CONTINUE" Then
            ' For example, with DrvT at 40 and time at 100, DrvT0 becomes 60, so time minus DrvT0
            ' picks up again at 40.
            DM6.DrvT0 = DM6.time.TotalSeconds - DM6.DrvT
        End If

        ' The caption names the next action: PAUSE while running, CONTINUE otherwise.
        BStart.Text = "CONTINUE"
        If DM6.DrvOn Then BStart.Text = "PAUSE"
    End Sub

    Private Sub Abort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Babort.Click
        ' CloseDrv is raised before DrvOn is cleared, so its handlers still see the run as on.
        RaiseEvent CloseDrv()
        DM6.DrvOn = False
        BStart.Text = "START"
    End Sub

    Private Sub BConOL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bfull.Click
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub Bhelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bhelp.Click
        DM6.helps = "DRV"
        RaiseEvent Help()
    End Sub

    Private Sub Bfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bfile.Click
        Dim dlg As New OpenFileDialog
        Dim result As DialogResult
        With dlg
            .FileName = DM6.DrvFile ' Default file name
            .DefaultExt = "DRV" ' Default file extension
            .Filter = "DRV|*.drv" ' Filter files by extension 
            .Title = "Load Drive Cycle File"
            result = .ShowDialog()
            If result = Windows.Forms.DialogResult.OK Then
                ' If the dialog is cancelled, DrvFile keeps its earlier value, but LoadDrv is
                ' still raised.
                DM6.DrvFile = .FileName
            End If
        End With

        Bfile.Text = DM6.DrvFile
        RaiseEvent LoadDrv()

    End Sub

    Private Sub Bstop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' This only acts on a running run, and it resets the caption so the next press starts
        ' fresh.
        If DM6.DrvOn Then
            BStart.Text = "START"
            DM6.DrvOn = False
            RaiseEvent CloseDrv()
        End If
    End Sub

    Private Sub BAT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BAT.Click
        'displays auto throttle form
        If DM6.Fauto.Visible Then
            ' The button works as a toggle: a visible auto throttle form is hidden, otherwise the
            ' host is asked to load it.
            DM6.Fauto.Hide()
        Else
            RaiseEvent AutoDrvLoad()
        End If
    End Sub

End Class
