' Turns clicks on the calibration window's buttons into parameterless events for outside listeners
' to handle, so the form itself does no calibration work. Closing the window only hides it, which
' keeps the instance and its control values for the next showing. Checking either the SAE or the
' ISO box clears the other, so at most one stays checked through the user's clicks.
Partial Public Class Fcals
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hiding first and then cancelling the close keeps the form object alive, so it can be shown
    ''' again without being recreated.
    ''' </summary>
    Private Sub X(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.Closing
        Me.Hide()
        ' Without this cancel the close would go ahead and the form would be disposed.
        e.Cancel = True

    End Sub

    Private Sub ButSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButSet.Click
        RaiseEvent CalSave()
    End Sub

    ''' <summary>
    ''' Hides the window without raising any event.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Me.Hide()
    End Sub

    Private Sub ButRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButRead.Click
        RaiseEvent CalRead()
    End Sub

    Private Sub ButBurn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButBurn.Click
        RaiseEvent CalBurn()

    End Sub

    Private Sub ButSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButSend.Click
        RaiseEvent CalSend()

    End Sub

    Private Sub BAF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BAF1.Click
        RaiseEvent AutoFrict()
    End Sub

    Private Sub Bhelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bhelp.Click
        ' DM6.helps is assigned before help is raised, so any handler that reads it sees "CAL".
        My.Forms.DM6.helps = "CAL"
        RaiseEvent help()

    End Sub

    Private Sub ButCTare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButCTare.Click
        RaiseEvent Tare1()
    End Sub

    Private Sub BSetTrq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSetTrq.Click
        RaiseEvent CalT1()

    End Sub

    Private Sub Bload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bload.Click
        RaiseEvent LoadAltCal()

    End Sub

    Private Sub Bsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bsave.Click
        RaiseEvent SavAltCal()

    End Sub

    Private Sub CBSAE_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBSAE.CheckedChanged
        If CBSAE.Checked Then
            ' Unchecking CBISO fires its own CheckedChanged, but that handler does nothing once
            ' CBISO is unchecked, so the two handlers never bounce back and forth.
            CBISO.Checked = False
        End If
    End Sub

    Private Sub CBISO_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBISO.CheckedChanged
        If CBISO.Checked Then
            CBSAE.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Parameterless delegate types matching the events raised above, so handlers receive no
    ''' arguments.
    ''' </summary>
    Public Delegate Sub AutoFrictEventHandler()
    Public Delegate Sub CalBurnEventHandler()
    Public Delegate Sub CalReadEventHandler()
    Public Delegate Sub CalSaveEventHandler()
    Public Delegate Sub CalSendEventHandler()
    Public Delegate Sub CalT1EventHandler()
    Public Delegate Sub LoadAltCalEventHandler()
    Public Delegate Sub SavAltCalEventHandler()
    Public Delegate Sub Tare1EventHandler()
End Class
