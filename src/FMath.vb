''' <summary>
''' A dialog that raises parameterless events when its save, up and down buttons are clicked,
''' leaving the work to whoever handles them.
''' </summary>
Public Class FMath

    Private Sub X(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.Closing
        Me.Hide()
        ' Cancelling the close keeps this form instance alive so it can be shown again.
        e.Cancel = True
    End Sub

    Public Event MathSet()
    Public Event Mathinc()
    Public Event Mathdec()

    Private Sub Bsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bsave.Click
        RaiseEvent MathSet()
    End Sub

    Private Sub Abort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Babort.Click
        ' Abort raises no event, so listeners are not notified.
        Me.Hide()
    End Sub

    Private Sub BLOADn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BLOADn.Click
        RaiseEvent Mathdec()
    End Sub

    Private Sub BLOADUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BLOADUp.Click
        RaiseEvent Mathinc()
    End Sub


End Class
