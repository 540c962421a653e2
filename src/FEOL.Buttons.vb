' Turns the form's button clicks into hiding the form or raising events for its listeners; only
' the abort and evaluate buttons hide it.
Partial Public Class FEOL
    Inherits System.Windows.Forms.Form

    Private Sub BSav_Click(sender As System.Object, e As System.EventArgs) Handles BSav.Click
        RaiseEvent SetEol()
    End Sub

    Private Sub BAbrt_Click(sender As System.Object, e As System.EventArgs) Handles BAbrt.Click
        ' Abort raises no event, so SetEol is never raised on this path.
        Hide()
    End Sub

    Private Sub Beval_Click(sender As System.Object, e As System.EventArgs) Handles Beval.Click
        Hide()
        RaiseEvent PFEval()
    End Sub

    Private Sub Bhelp_Click(sender As System.Object, e As System.EventArgs) Handles Bhelp.Click
        ' The topic is set before Help is raised, so handlers reading DM6.helps see "EOL".
        DM6.helps = "EOL"
        RaiseEvent Help()
    End Sub

    Public Delegate Sub HelpEventHandler()
    Public Delegate Sub PFEvalEventHandler()
    Public Delegate Sub SetEolEventHandler()

End Class
