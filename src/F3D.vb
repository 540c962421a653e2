Public Class F3D
    ''' <summary>
    ''' Chan: a channel list changed. Turn: an angle bar moved (values are hundredths of a
    ''' radian). GStart toggles the accumulation, GClear empties the grid, GSave writes it to a file.
    ''' </summary>
    Public Event Chan()
    Public Event Turn()
    Public Event GStart()
    Public Event GClear()
    Public Event GSave()

    Private Sub X(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.Closing
        ' Only hide, so the channel lists keep their items and selections.
        Me.Hide()
        e.Cancel = True
    End Sub

    Private Sub LB_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LBx.SelectedIndexChanged, LBy.SelectedIndexChanged, LBz.SelectedIndexChanged
        RaiseEvent Chan()
    End Sub

    Private Sub TR_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TRth.ValueChanged, TRph.ValueChanged
        RaiseEvent Turn()
    End Sub

    Private Sub BStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BStart.Click
        RaiseEvent GStart()
    End Sub

    Private Sub BClr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BClr.Click
        RaiseEvent GClear()
    End Sub

    Private Sub BSav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSav.Click
        RaiseEvent GSave()
    End Sub

End Class
