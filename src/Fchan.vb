''' <summary>
''' A form for editing the settings of one channel at a time, where each setting is stored in public
''' parallel arrays indexed by channel number iCh. When the form becomes visible, fill copies
''' channel iCh's array values into the controls. When the user picks another channel, pull first
''' writes the controls back into the old channel's slot, and then fill shows the new one. Save also
''' pulls before raising SavChan, so subscribers read current values. Closing only hides the form,
''' so the instance and its arrays persist.
''' </summary>
Public Class Fchan
    ' globals for a channel
    Public A(100) As Single
    Public Amn(100) As Single
    Public Amx(100) As Single
    Public Aof(100) As Single
    Public Afkt(100) As Single
    Public AA1(100) As Single
    Public AA2(100) As Single
    Public aa3(100) As Single
    Public Aflt(100) As Single
    Public Amaj(100) As Single
    Public Amnr(100) As Single
    Public Acol(100) As Integer
    Public Athk(100) As Integer
    Public Adig(100) As Integer
    Public acod(100) As String
    Public Anam(100) As String
    Public Alab(100) As String
    Public Aunt(100) As String
    Public Alo(100) As Boolean
    Public Ahi(100) As Boolean
    Public Alog(100) As Boolean

    Public Event SavChan()
    Public Event help()

    Private Sub BSav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSav.Click
        Call pull()
        RaiseEvent SavChan()
    End Sub

    Private Sub BAbrt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BAbrt.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Set to False while ref changes ComboBox1 itself; otherwise chanchange would run pull and
    ''' overwrite channel iCh with whatever the controls still showed.
    ''' </summary>
    Dim refallow As Boolean

    Private Sub ref() Handles Me.VisibleChanged
        If Me.Visible Then
            refallow = False
            Me.ComboBox1.SelectedIndex = iCh - 1
            Call fill()
            refallow = True
        End If
    End Sub
    Private Sub chanchange() Handles ComboBox1.SelectedValueChanged
        If refallow = True Then
            ' Pull must precede the iCh change so edits land in the old channel; moving from combo
            ' index 2 to 4 saves channel 3, then shows channel 5.
            Call pull()
            iCh = Me.ComboBox1.SelectedIndex + 1
            Call fill()
        End If
    End Sub

    Private Sub fill()
        Lch.Text = "CHANNEL TO EDIT " & Str(iCh)
        Me.ComboColor.SelectedIndex = Acol(iCh)
        TBname.Text = Anam(iCh)
        TBUnit.Text = Aunt(iCh)
        TBFact.Text = inv(Afkt(iCh))
        TBOFF.Text = inv(Aof(iCh))
        TBFilt.Text = inv(Aflt(iCh))
        TBCod.Text = acod(iCh)
        TBMin.Text = inv(Amn(iCh))
        TBMax.Text = inv(Amx(iCh))
        TBA1.Text = inv(AA1(iCh))
        TBA2.Text = inv(AA2(iCh))
        TBA3.Text = inv(aa3(iCh))
        TBDEC.Text = Adig(iCh)
        TBwidth.Text = Athk(iCh)
        Tbmaj.Text = inv(Amaj(iCh))
        TBmnr.Text = inv(Amnr(iCh))
        CBLog.Checked = Alog(iCh)
        CBAlo.Checked = Alo(iCh)
        CBAhi.Checked = Ahi(iCh)
        Console.WriteLine("Fill CHAN " & Str(iCh))
        ' Only colour and width reach the preview series, through their own handlers; fill leaves
        ' it without points.
        CHRT.Series(0).Points.Clear()
    End Sub

    ' Val reads only a period as decimal separator, so values are shown that way.
    Private Function inv(ByVal v As Single) As String
        Return v.ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function

    Private Sub pull()

        Acol(iCh) = ComboColor.SelectedIndex
        Anam(iCh) = TBname.Text
        Aunt(iCh) = Me.TBUnit.Text
        ' Val stops at the first character it cannot parse, so "1,5" stores 1 and text with no
        ' leading number stores 0.
        Afkt(iCh) = Val(TBFact.Text)
        Aof(iCh) = Val(TBOFF.Text)
        Aflt(iCh) = Val(TBFilt.Text)
        acod(iCh) = TBCod.Text
        Amn(iCh) = Val(TBMin.Text)
        Amx(iCh) = Val(TBMax.Text)
        AA1(iCh) = Val(TBA1.Text)
        AA2(iCh) = Val(TBA2.Text)
        aa3(iCh) = Val(TBA3.Text)
        ' Val returns Double; assigning it to the Integer arrays rounds, so "2.6" becomes 3.
        Adig(iCh) = Val(TBDEC.Text)
        Athk(iCh) = Val(TBwidth.Text)
        Amaj(iCh) = Val(Tbmaj.Text)
        Amnr(iCh) = Val(TBmnr.Text)
        Alog(iCh) = CBLog.Checked
        Alo(iCh) = CBAlo.Checked
        Ahi(iCh) = CBAhi.Checked
        Console.WriteLine("Pull CHAN " & Str(iCh))
    End Sub

    Private Sub Fchan_X(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.Closing
        Me.Hide()
        ' Cancelling keeps the form alive so Show can reuse it with its arrays intact.
        e.Cancel = True
    End Sub


    Private Sub TBOf_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBOFF.LostFocus
        ' Offset and factor are also stored on leaving the box, before any Save or channel switch.
        Aof(iCh) = Val(TBOFF.Text)
    End Sub

    Private Sub TBFact_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBFact.LostFocus
        Afkt(iCh) = Val(TBFact.Text)
    End Sub


    Private Sub ComboColor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboColor.SelectedIndexChanged
        CHRT.Series(0).Color = DM6.col(ComboColor.SelectedIndex)
    End Sub

    Private Sub TBwidth_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBwidth.TextChanged
        CHRT.Series(0).BorderWidth = Val(TBwidth.Text)
    End Sub

    Private Sub Bhelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bhelp.Click
        ' Set before raising help so handlers can read which help topic applies.
        DM6.helps = "CHN"
        RaiseEvent help()
    End Sub
End Class
