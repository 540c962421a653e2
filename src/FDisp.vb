''' <summary>
''' Keeps one window instance alive by cancelling every close and hiding it instead, so the cancel
''' button only hides it and the save button just raises DisSave for a subscriber to handle.
''' </summary>
Public Class FDisp

Public Event DisSave()

    Private Sub form_load()

    End Sub

    Private Sub X(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.Closing
        Me.Hide()
        e.Cancel = True
    End Sub

    Private Sub Babort_Click(sender As Object, e As EventArgs) Handles Babort.Click
        Me.Hide()
    End Sub

Private Sub But_Click(sender As Object, e As EventArgs) Handles Bsave.Click
    RaiseEvent DisSave()

End Sub
End Class
