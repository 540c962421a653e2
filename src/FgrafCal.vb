''' <summary>
''' Acts as a reusable window: closing only hides it, Save raises ParaSave for subscribers, and
''' Abort hides it without raising anything.
''' </summary>
Public Class FgrafCal
    Private Sub X(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.Closing
        Me.Hide()
        ' Cancelling keeps the instance alive for reuse.
        e.Cancel = True
    End Sub
    Event ParaSave()
    Private Sub Bsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bsave.Click
        RaiseEvent ParaSave()
    End Sub
    Private Sub Abort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Babort.Click
        Me.Hide()
    End Sub
End Class
