''' <summary>
''' A reusable dialog where closing or aborting only hides the form, and saving just raises FSet for
''' whoever subscribes.
''' </summary>
Public Class Fpow

    Public Event FSet()
    ''' <summary>
    ''' Cancelling the close keeps this instance and its control values, so the same form can be
    ''' shown again.
    ''' </summary>
    Private Sub X(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.Closing
        Me.Hide()
        e.Cancel = True     'Only Hide() do NOT unload...
    End Sub

    ''' <summary>
    ''' Saving leaves the form visible; any closing is up to FSet's handlers.
    ''' </summary>
    Private Sub Bsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bsave.Click
        RaiseEvent FSet()
    End Sub

    Private Sub Abort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Babort.Click
        Me.Hide()
    End Sub

End Class
