''' <summary>
''' Each button hides the form or raises an event, and the help button records "PFP" in DM6.helps
''' before raising help.
''' </summary>
Public Class FPF
    Private Sub BAbrt_Click(sender As Object, e As System.EventArgs) Handles BAbrt.Click
        Me.Hide()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Hide()
        RaiseEvent EOL()

    End Sub

    Private Sub Bhelp_Click(sender As System.Object, e As System.EventArgs) Handles Bhelp.Click
        ' This is assigned before the event is raised, so any help handler reads "PFP" from
        ' DM6.helps.
        My.Forms.DM6.helps = "PFP"
        RaiseEvent help()

    End Sub
    Public Event EOL()
    Public Event help()
End Class
