' Closing or aborting only hides this form, while the save and help buttons raise events for the
' owner to handle.
Imports System
Imports System.IO.Ports
Public Class Fauto
    Public Event AutoDrvSet()
    Public Event help()
    ''' <summary>
    ''' Cancelling the close keeps this instance alive so it can be shown again.
    ''' </summary>
    Private Sub X(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.Closing
        Me.Hide()
        e.Cancel = True
        Return
    End Sub
    Private Sub BAbrt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BAbrt.Click
        Hide()
    End Sub

    Private Sub Bhelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bhelp.Click
        ' Set before raising help, so handlers, which run synchronously, already see the new
        ' value.
        DM6.helps = "DAT"
        RaiseEvent help()
    End Sub

    Private Sub BSav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSav.Click
        RaiseEvent AutoDrvSet()
    End Sub
End Class
