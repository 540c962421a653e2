''' <summary>
''' Window that hides rather than closes, so it can be shown again; save raises HistSet for a
''' listener, abort just hides.
''' </summary>
Public Class Fhist
    Event HistSet()
    Private Sub X(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.Closing
        Me.Hide()
        e.Cancel = True
    End Sub

    Private Sub Bsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bsave.Click
        ' Save does not hide the window itself, so it stays visible unless a HistSet handler hides
        ' it.
        RaiseEvent HistSet()
    End Sub

    Private Sub Abort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Babort.Click
        Me.Hide()
    End Sub
End Class
