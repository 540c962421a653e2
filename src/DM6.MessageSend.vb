Partial Public Class DM6
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The message window's SEND: TBSend's text goes to the server as a "/MESSAGE|" message and is
    ''' added to TBMsg.
    ''' </summary>
    Private Sub FolSend() Handles Fol.SendTxt
        SendMessage("/MESSAGE|" & Fol.TBSend.Text)
        Fol.TBMsg.AppendText(vbCrLf + Fol.TBSend.Text)
        Fol.TBSend.Text = ""
    End Sub
End Class
