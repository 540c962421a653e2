' Catches any exception left unhandled, shows the user its message, and then writes the message to
' file number 2.
Namespace My

    Partial Friend Class MyApplication

        Private Sub myapplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            MsgBox("Sorry, Got an error and Program is terminating." & vbCr & "Error will be logged to Log file." & vbCr & "Error: " & e.Exception.Message, MsgBoxStyle.OkOnly)
            ' File number 2 must already be open through FileOpen, or this WriteLine throws as
            ' well.
            WriteLine(2, "Unhandeled Error: ")
            WriteLine(2, e.Exception.Message)
        End Sub

    End Class

End Namespace
