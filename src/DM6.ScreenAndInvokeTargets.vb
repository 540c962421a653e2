Partial Public Class DM6
    Inherits System.Windows.Forms.Form

    Delegate Sub DelegateSub()

    ''' <summary>
    ''' Invoke targets of DoRead, which runs on a thread-pool thread.
    ''' </summary>
    Private Sub Tex()
        Fcom.TBRead.AppendText(vbCrLf + RXraw)
    End Sub
    Private Sub FolText()
        Fol.TBMsg.AppendText(vbCrLf + RXraw)
    End Sub
    Private Sub FolHide()
        Fol.Hide()
    End Sub
    Private Sub FolShow()
        Fol.Show()
    End Sub

    ''' <summary>
    ''' Integer value of a hexadecimal string: "00FF" gives 255.
    ''' </summary>
    Private Function THex(ByVal s As String) As Integer
        Return Convert.ToInt32(s.Trim, 16)
    End Function

    ''' <summary>
    ''' Runs on the UI thread for every line Receiver read: AvDT is the time since the previous
    ''' line, then the cycle runs as timeout runs it without a controller.
    ''' </summary>
    Private Sub at()
        time = Now - StartTime
        If time.TotalSeconds > Tlast Then AvDT = time.TotalSeconds - Tlast
        Tlast = time.TotalSeconds
        raw(1) = (time - Tzero).TotalSeconds
        A(1) = raw(1)
        main(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Re-applies the display settings to the main window.
    ''' </summary>
    Private Sub scrnref()
        LtitL.Text = titl
        LtitR.Text = titr
        For gi = 1 To 3
            GageTicks()
        Next
        For vi = 1 To 2 : lv(vi).Text = Acod(Vch(vi)) : Next
        For i = 1 To 5 : LedLab(i).Text = Acod(Lch(i)) : Next
        For i = 1 To 8 : Ldisp(i).Text = Anam(Tch(i)) : Next
        For i = 1 To 8
            Chart1.Series(i - 1).Color = col(Acol(GH(i)))
            Chart1.Series(i - 1).BorderWidth = Athk(GH(i))
            LH(i).Text = Anam(GH(i)) : LH(i).ForeColor = col(Acol(GH(i)))
            If i <= 4 Then
                Chart4.Series(i - 1).Color = col(Acol(GH(i)))
                Chart4.Series(i - 1).BorderWidth = Athk(GH(i))
                Chart5.Series(i - 1).Color = col(Acol(GH(i + 4)))
                Chart5.Series(i - 1).BorderWidth = Athk(GH(i + 4))
                LH(i + 8).Text = Anam(GH(i + 4)) : LH(i + 8).ForeColor = col(Acol(GH(i + 4)))
            End If
        Next
        Chart1.ChartAreas(0).AxisX.Minimum = 0 : Chart1.ChartAreas(0).AxisX.Maximum = GHT1
        Chart4.ChartAreas(0).AxisX.Minimum = 0 : Chart4.ChartAreas(0).AxisX.Maximum = GHT1
        Chart5.ChartAreas(0).AxisX.Minimum = 0 : Chart5.ChartAreas(0).AxisX.Maximum = GHT2
        For Each c In {Chart1, Chart4}
            c.ChartAreas(0).AxisX.MajorGrid.Enabled = GHG1 : c.ChartAreas(0).AxisY.MajorGrid.Enabled = GHG1
        Next
        Chart5.ChartAreas(0).AxisX.MajorGrid.Enabled = GHG2 : Chart5.ChartAreas(0).AxisY.MajorGrid.Enabled = GHG2
        If GHSep Then
            Chart1.Hide() : Chart4.Show() : Chart5.Show()
            For j = 5 To 8 : LH(j).Hide() : Next
            For j = 9 To 12 : LH(j).Show() : LH(j).BringToFront() : Next
        Else
            Chart4.Hide() : Chart5.Hide() : Chart1.Show()
            For j = 9 To 12 : LH(j).Hide() : Next
            For j = 1 To 8 : LH(j).Show() : LH(j).BringToFront() : Next
        End If
        For k = 1 To 2
            LPGA(k, 1).Text = Anam(Para(k, 1))
            For i = 1 To 4
                PG(k).Series(i - 1).Color = col(Acol(Para(k, i + 1)))
                PG(k).Series(i - 1).BorderWidth = Athk(Para(k, i + 1))
                LPGA(k, i + 1).Text = If(Para(k, i + 1) > 0, Anam(Para(k, i + 1)), "")
                LPGA(k, i + 1).ForeColor = col(Acol(Para(k, i + 1)))
            Next
            PG(k).ChartAreas(0).AxisX.MajorGrid.Enabled = GrGrid(k)
            PG(k).ChartAreas(0).AxisY.MajorGrid.Enabled = GrGrid(k)
        Next
        RBL5.Text = Acod(CHload)
        RBT5.Text = Acod(CHttl)
    End Sub

    ''' <summary>
    ''' Digital outputs set to automatic follow their channel: above DOGT the output takes state
    ''' DOGO, below DOLT state DOLO, and DOAT seconds after the last such trigger state DOAO. A
    ''' changed output word is written with DOWrite.
    ''' </summary>
    Private Sub autodig()
        Dim w As Integer = raw(22)
        For i = 1 To 8
            If DOAuto(i) AndAlso DOCH(i) > 0 Then
                Dim st As Integer = -1
                If A(DOCH(i)) > DOGT(i) Then st = DOGO(i)
                If A(DOCH(i)) < DOLT(i) Then st = DOLO(i)
                If st >= 0 Then
                    DTgTime(i) = time.TotalSeconds
                ElseIf DOAT(i) > 0 AndAlso time.TotalSeconds - DTgTime(i) > DOAT(i) Then
                    st = DOAO(i)
                End If
                If st = 1 Then w = w Or (1 << (i - 1))
                If st = 0 Then w = w And Not (1 << (i - 1))
            End If
        Next
        If w <> raw(22) AndAlso w <> DIGO Then
            DIGO = w
            DOWrite(w)
        End If
    End Sub

End Class
