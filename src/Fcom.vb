''' <summary>
''' Turns this form's button clicks into events for an owning object to handle, while the form
''' itself only hides or raises signals; closing is intercepted so the same instance can be shown
''' again.
''' </summary>
Public Class Fcom

    Public Event ComSet()
    Public Event Com10()
    Public Event ComSend()
    Public Event InterCon()
    Public Event Help()

    ''' <summary>
    ''' Hiding and then cancelling the close keeps the instance and its controls alive instead of
    ''' letting the form be disposed.
    ''' </summary>
    Private Sub X(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.Closing
        Me.Hide()
        e.Cancel = True
    End Sub

    Private Sub Bsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bsave.Click
        RaiseEvent ComSet()
    End Sub

    ''' <summary>
    ''' Abort raises no event, so handlers never learn of it.
    ''' </summary>
    Private Sub Abort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Babort.Click
        Me.Hide()
    End Sub

    Private Sub B10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B10.Click
        RaiseEvent Com10()
    End Sub

    Private Sub Bsend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bsend.Click
        RaiseEvent ComSend()
    End Sub

    Private Sub BConOL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BConOL.Click
        RaiseEvent InterCon()
    End Sub

    Private Sub Bhelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bhelp.Click
        ' The shared value is set before raising Help, so any Help handler can read it.
        DM6.helps = "COM"
        RaiseEvent Help()
    End Sub
End Class
