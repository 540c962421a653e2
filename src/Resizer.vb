''' <summary>
''' Scales a form's controls with the form. The first ResizeAllControls call records every
''' control's bounds and font size together with the form's ClientSize; each later call sets
''' them to the recorded values times the form's current ClientSize over the recorded one.
''' </summary>
Public Class Resizer
    Private Structure CtlLayout
        Dim Bounds As Rectangle
        Dim FontSize As Single
    End Structure

    Private ReadOnly Layout As New Dictionary(Of Control, CtlLayout)
    Private OrigSize As Size
    Private Recorded As Boolean

    Public Sub ResizeAllControls(ByVal thisForm As Control)
        ' A minimized form has a zero ClientSize; then nothing is recorded or scaled.
        If thisForm.ClientSize.Width = 0 Or thisForm.ClientSize.Height = 0 Then Exit Sub
        If Not Recorded Then
            OrigSize = thisForm.ClientSize
            For Each c As Control In thisForm.Controls
                Record(c, 1.0!, 1.0!)
            Next
            Recorded = True
            Exit Sub
        End If
        Dim rx As Single = thisForm.ClientSize.Width / OrigSize.Width
        Dim ry As Single = thisForm.ClientSize.Height / OrigSize.Height
        ScaleControls(thisForm, rx, ry)
    End Sub

    ''' <summary>
    ''' Stores c and the controls inside it as they would be at the recorded form size.
    ''' </summary>
    Private Sub Record(ByVal c As Control, ByVal rx As Single, ByVal ry As Single)
        Dim cl As CtlLayout
        cl.Bounds = New Rectangle(CInt(c.Left / rx), CInt(c.Top / ry), CInt(c.Width / rx), CInt(c.Height / ry))
        cl.FontSize = c.Font.Size / Math.Min(rx, ry)
        Layout(c) = cl
        For Each cc As Control In c.Controls
            Record(cc, rx, ry)
        Next
    End Sub

    Private Sub ScaleControls(ByVal parent As Control, ByVal rx As Single, ByVal ry As Single)
        For Each c As Control In parent.Controls
            ' A control added after the first call is recorded at the current scale.
            If Not Layout.ContainsKey(c) Then Record(c, rx, ry)
            Dim cl As CtlLayout = Layout(c)
            Try
                c.SetBounds(CInt(cl.Bounds.Left * rx), CInt(cl.Bounds.Top * ry), CInt(cl.Bounds.Width * rx), CInt(cl.Bounds.Height * ry))
                Dim fs As Single = Math.Max(1.0!, cl.FontSize * Math.Min(rx, ry))
                If Math.Abs(c.Font.Size - fs) > 0.1 Then c.Font = New Font(c.Font.FontFamily, fs, c.Font.Style, c.Font.Unit)
            Catch ex As Exception
                ' Some controls refuse new bounds (e.g. split panels); those keep their layout.
            End Try
            ScaleControls(c, rx, ry)
        Next
    End Sub
End Class
