''' <summary>
''' A settings form for a communications port that does no port work itself: its buttons raise
''' events for whichever class listens to apply settings, toggle the port or send data.
''' </summary>
Public Class Fusb
    ''' <summary>
    ''' Cancelling the close and hiding keeps this instance and its handlers alive so it can be
    ''' reopened.
    ''' </summary>
    Private Sub X(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.Closing
        Me.Hide()
        e.Cancel = True
    End Sub

    Public Event ComSet() 'SET PORT OPTIONS
    Private Sub Bsave_Click(sender As System.Object, e As System.EventArgs) Handles Bsave.Click
        RaiseEvent ComSet()
    End Sub

    ''' <summary>
    ''' Abort raises no event, so no listener acts.
    ''' </summary>
    Private Sub Abort_Click(sender As System.Object, e As System.EventArgs) Handles Babort.Click
        Me.Hide()
    End Sub

    Public Event Com10() 'PORT ON OFF
    Private Sub B10_Click(sender As System.Object, e As System.EventArgs) Handles B10.Click
        RaiseEvent Com10()
    End Sub

    Public Event ComSend() 'SEND DATA
    Private Sub Bsend_Click(sender As System.Object, e As System.EventArgs) Handles Bsend.Click
        RaiseEvent ComSend()
    End Sub

    Public Event Help()
    Private Sub Bhelp_Click(sender As System.Object, e As System.EventArgs) Handles Bhelp.Click
        ' Set before raising Help so its handlers read "COM".
        DM6.helps = "COM"
        RaiseEvent Help()
    End Sub

    Public Event InterCon()

End Class
