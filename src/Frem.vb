Public Class Frem
    ''' <summary>
    ''' VR has slots 0 to 10, but only 1 to 8 are used. Edits stay in this array, since the Setrem
    ''' event carries no data.
    ''' </summary>
    Public VR(10) As Single
    Public Event help()
    Public Event Setrem()
    ''' <summary>
    ''' Each time the form is shown, slots 1 to 8 are reloaded from DM6.Vrem, so edits left after an
    ''' Abort or a close are thrown away.
    ''' </summary>
    Public Sub MyForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True Then
            For a As Integer = 1 To 8
                VR(a) = DM6.Vrem(a)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Cancelling the close and hiding instead keeps this form instance and its VR array alive, so
    ''' the form can be shown again.
    ''' </summary>
    Private Sub X(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.Closing
        Me.Hide()
        e.Cancel = True
    End Sub
    Private Sub Abort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Babort.Click
        Me.Hide()

    End Sub

    Private Sub Set_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bset.Click
        Me.Hide()
        RaiseEvent Setrem()
    End Sub

    Private Sub Bhelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bhelp.Click
        ' helps is set before the event is raised, so help handlers see "REM".
        DM6.helps = "REM"
        RaiseEvent help()
    End Sub

    Private Sub BV1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BV1.Click
        ' Val reads only the leading number: "12abc" gives 12, and empty text gives 0. The BV2 to
        ' BV8 handlers below fill slots 2 to 8 the same way.
        VR(1) = Val(Lv.Text.Trim)
    End Sub
    Private Sub BV2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BV2.Click
        VR(2) = Val(Lv.Text.Trim)
    End Sub
    Private Sub BV3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BV3.Click
        VR(3) = Val(Lv.Text.Trim)
    End Sub
    Private Sub BV4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BV4.Click
        VR(4) = Val(Lv.Text.Trim)
    End Sub
    Private Sub BV5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BV5.Click
        VR(5) = Val(Lv.Text.Trim)
    End Sub
    Private Sub BV6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BV6.Click
        VR(6) = Val(Lv.Text.Trim)
    End Sub
    Private Sub BV7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BV7.Click
        VR(7) = Val(Lv.Text.Trim)
    End Sub
    Private Sub BV8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BV8.Click
        VR(8) = Val(Lv.Text.Trim)
    End Sub
End Class
