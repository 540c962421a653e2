''' <summary>
''' A settings dialog whose toggle buttons keep their on/off state as the text "ON" or "OFF" on the
''' button itself, with Save raising ComSet and Help raising Help for handlers outside the form.
''' Closing is cancelled and the form only hides, so one instance and its button states persist
''' between showings.
''' </summary>
Public Class FDOA

    Private Sub X(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.Closing
        Me.Hide()
        ' Cancelling stops the close, so the form and its controls stay alive after Hide.
        e.Cancel = True
    End Sub

    Public Event ComSet()
    Private Sub Bsave_Click(sender As Object, e As System.EventArgs) Handles Bsave.Click
        RaiseEvent ComSet() 'this button will save all the settings
    End Sub
    Private Sub Abort_Click(sender As System.Object, e As System.EventArgs) Handles Babort.Click 'this button will abort the setting changes
        ' Hides without raising ComSet, so nothing is saved here and the toggles keep whatever
        ' text they were last switched to.
        Me.Hide()
    End Sub
    Public Event Help()
    Private Sub Bhelp_Click(sender As Object, e As System.EventArgs) Handles Bhelp.Click
        ' The topic is set before raising Help so that a handler reading DM6.helps sees "DOA".
        DM6.helps = "DOA"
        RaiseEvent Help()
    End Sub

    Private Sub BATO_Click(sender As System.Object, e As System.EventArgs) Handles BATO.Click

        ' Any text other than "ON" becomes "ON", so a blank initial text turns ON on the first
        ' click.
        If BATO.Text = "ON" Then
            BATO.Text = "OFF"

        Else
            BATO.Text = "ON"

        End If
    End Sub

    Private Sub Bhi_Click(sender As System.Object, e As System.EventArgs) Handles Bhi.Click
        If Bhi.Text = "ON" Then
            Bhi.Text = "OFF"
        Else
            Bhi.Text = "ON"
        End If

    End Sub

    Private Sub Blo_Click(sender As System.Object, e As System.EventArgs) Handles Blo.Click
        If Blo.Text = "ON" Then
            Blo.Text = "OFF"
        Else
            Blo.Text = "ON"
        End If

    End Sub

    Private Sub BAutoOn_Click(sender As System.Object, e As System.EventArgs) Handles BAutoOn.Click
        ' Tests for "OFF" rather than "ON", so here any other text, blank included, turns OFF.
        If BAutoOn.Text = "OFF" Then
            BAutoOn.Text = "ON"
        Else
            BAutoOn.Text = "OFF"
        End If


    End Sub

End Class
