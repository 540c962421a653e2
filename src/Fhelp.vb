Public Class Fhelp
    ''' <summary>
    ''' HelpUp asks for the next help topic and Helpdn for the previous one; the main window
    ''' fills Lsub and TBHlp.
    ''' </summary>
    Public Event HelpUp()
    Public Event Helpdn()

    Private Sub X(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.Closing
        ' Only hide, so the form can be shown again.
        Me.Hide()
        e.Cancel = True
    End Sub

    Private Sub BUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BUp.Click
        RaiseEvent HelpUp()
    End Sub

    Private Sub BDn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BDn.Click
        RaiseEvent Helpdn()
    End Sub

    Private Sub BClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BClose.Click
        Me.Hide()
    End Sub

End Class
