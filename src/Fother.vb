Public Class Fother
    Public Event help()  ' define as event - passes to Dm6 where is executes
    Public Event SetOther()

    ''' <summary>
    ''' Cancelling keeps this instance and its entries alive for the next Show.
    ''' </summary>
    Private Sub X(sender As Object, e As FormClosingEventArgs) Handles Me.Closing
        Me.Hide()  ' Hides screen only
        e.Cancel = True  'will not allow the form to close!
    End Sub


    ''' <summary>
    ''' No event is raised, so edited boxes keep their text unapplied.
    ''' </summary>
    Private Sub Abort_Click(sender As Object, e As EventArgs) Handles Babort.Click
        Me.Hide()
    End Sub

    Private Sub Set_Click(sender As Object, e As EventArgs) Handles Bset.Click
        Me.Hide()
        RaiseEvent SetOther()

    End Sub

  
    Private Sub Bhelp_Click(sender As Object, e As EventArgs) Handles Bhelp.Click
        DM6.helps = "OTR"   ' specify which page of instructions for help
        RaiseEvent help()  ' catch the event in the main program (DM6) and execute
    End Sub
End Class
