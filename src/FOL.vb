Public Class FOL
    ''' <summary>
    ''' SendTxt carries no text; the handler reads TBSend itself.
    ''' </summary>
    Public Event SendTxt()


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        RaiseEvent SendTxt()     '  event to DM to send string

    End Sub


End Class
