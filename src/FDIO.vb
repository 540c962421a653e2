Public Class FDIO
    ''' <summary>
    ''' Each event carries the 1-based number of the clicked button, taken from its name: BDI3
    ''' gives 3. DI asks to rename an input, DOT to toggle an output, DOA to edit an output's
    ''' automation.
    ''' </summary>
    Public Event DI(ByVal n As Integer)
    Public Event DOT(ByVal n As Integer)
    Public Event DOA(ByVal n As Integer)

    Private Sub X(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.Closing
        ' Only hide, so the buttons the main window holds stay alive.
        Me.Hide()
        e.Cancel = True
    End Sub

    Private Function ButNum(ByVal sender As Object) As Integer
        Return CInt(Val(Mid(CType(sender, Control).Name, 4)))
    End Function

    Private Sub BDI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BDI1.Click, BDI2.Click, BDI3.Click, BDI4.Click, BDI5.Click, BDI6.Click, BDI7.Click, BDI8.Click
        RaiseEvent DI(ButNum(sender))
    End Sub

    Private Sub BDO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BDO1.Click, BDO2.Click, BDO3.Click, BDO4.Click, BDO5.Click, BDO6.Click, BDO7.Click, BDO8.Click
        RaiseEvent DOT(ButNum(sender))
    End Sub

    Private Sub BDA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BDA1.Click, BDA2.Click, BDA3.Click, BDA4.Click, BDA5.Click, BDA6.Click, BDA7.Click, BDA8.Click
        RaiseEvent DOA(ButNum(sender))
    End Sub

End Class
