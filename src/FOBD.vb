''' <summary>
''' Dialog that does no work itself: its buttons raise parameterless events for a subscriber to
''' handle, and closing it only hides it.
''' </summary>
Public Class FOBD

    Event OBDSet()
    Event Com10()
    Event OBDSend()
    Event OBDCon()
    Event OBDChkErr()
    Event OBDClrErr()
    Event Help()

    ''' <summary>
    ''' Cancelling the close keeps the form instance alive, so it can be shown again with its
    ''' controls' state intact.
    ''' </summary>
    Private Sub X(sender As Object, e As FormClosingEventArgs) Handles Me.Closing
        Me.Hide()
        e.Cancel = True
    End Sub

    Sub Babort_Click(sender As System.Object, e As System.EventArgs) Handles Babort.Click
        Me.Hide()
    End Sub

    Sub Save_Click(sender As System.Object, e As System.EventArgs) Handles Bsave.Click
        ' Handlers run before the form hides, so they can still read its controls.
        RaiseEvent OBDSet()
        Me.Hide()
    End Sub

   Sub Bsend_Click(sender As System.Object, e As System.EventArgs) Handles Bsend.Click
        RaiseEvent OBDSend()
    End Sub

    Private Sub BConOL_Click(sender As System.Object, e As System.EventArgs) Handles Bconol.Click
        RaiseEvent OBDCon()
    End Sub

    Private Sub Bhelp_Click(sender As System.Object, e As System.EventArgs) Handles Bhelp.Click
        ' Set before raising Help so a Help handler can read it.
        My.Forms.DM6.helps = "OBD"
        RaiseEvent Help()
    End Sub

   Private Sub Bcheck_Click(sender As System.Object, e As System.EventArgs) Handles Bcheck.Click
        RaiseEvent OBDChkErr()
    End Sub

   Private Sub Bclr_Click(sender As System.Object, e As System.EventArgs) Handles Bclear.Click
        RaiseEvent OBDClrErr()
    End Sub


End Class
