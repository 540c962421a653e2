' Form that does no CAN work itself: most button clicks and selection changes raise an event for
' an outside handler, while abort and the copy button act locally. Closing is turned into hiding,
' so one instance and its field values survive repeated showing.
Partial Public Class Fcan

    Public Event SetCAN()
    Public Event SendCAN()
    Public Event CANO_C()
    Public Event CanCH()
    Public Event CanportChange()
    Public Event Help()
    Private Sub BAbrt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BAbrt.Click
        Me.Hide()
    End Sub
    Private Sub BSav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSav.Click
        RaiseEvent SetCAN()
    End Sub
    Private Sub Bhelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bhelp.Click
        ' Set before raising Help, so a handler that reads DM6.helps sees the CAN topic.
        DM6.helps = "CAN"
        RaiseEvent Help()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        RaiseEvent SendCAN()
    End Sub
    Private Sub BOC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BOC.Click
        RaiseEvent CANO_C()
    End Sub

    Private Sub CBCH_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBCH.SelectedIndexChanged
        RaiseEvent CanCH()
    End Sub
    ''' <summary>
    ''' Cancelling the close keeps the form alive for reuse.
    ''' </summary>
    Private Sub X(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.Closing
        Me.Hide()
        e.Cancel = True
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Copies locally; no event tells handlers of the change.
        TBCmd.Text = TBCmdi.Text

    End Sub

    Private Sub TBP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBP.SelectedIndexChanged
        RaiseEvent CanportChange()

    End Sub
End Class
