Partial Public Class DM6

    ''' <summary>
    ''' Opens the 3D window with its angle bars at gth and gph, or hides it when it is open.
    ''' </summary>
    Private Sub B3D_Click(sender As System.Object, e As System.EventArgs) Handles B3D.Click
        If F3d.Visible Then
            F3d.Hide()
        Else
            F3d.TRth.Value = gth * 100 : F3d.TRph.Value = gph * 100
            F3d.Show()
            Draw3D()
        End If
    End Sub

    ''' <summary>
    ''' The lists are 0-based and the channels 1-based, as loadcals reads 3DX/3DY/3DZ back.
    ''' </summary>
    Private Sub G3DChan() Handles F3d.Chan
        gcx = F3d.LBx.SelectedIndex + 1 : gcy = F3d.LBy.SelectedIndex + 1 : gcz = F3d.LBz.SelectedIndex + 1
    End Sub

    ''' <summary>
    ''' The bars count hundredths of a radian, so 30 turns the view by 0.3.
    ''' </summary>
    Private Sub G3DTurn() Handles F3d.Turn
        gth = F3d.TRth.Value / 100 : gph = F3d.TRph.Value / 100
        Draw3D()
    End Sub

    ''' <summary>
    ''' START takes the x and y ranges from the window and sets gon; STOP clears it. The cell
    ''' sizes follow: x from 0 to 100 on 20 cells makes each cell 5 wide.
    ''' </summary>
    Private Sub G3DStart() Handles F3d.GStart
        If gon Then
            gon = False : F3d.BStart.Text = "START" : F3d.BStart.BackColor = butcol0
        Else
            gxmn = Val(F3d.TBxmn.Text) : gxmx = Val(F3d.TBxmx.Text)
            gymn = Val(F3d.TBymn.Text) : gymx = Val(F3d.TBymx.Text)
            gxg = (gxmx - gxmn) / gxs : gyg = (gymx - gymn) / gys
            gon = True : F3d.BStart.Text = "STOP" : F3d.BStart.BackColor = butcol1
        End If
    End Sub

    Private Sub G3DClear() Handles F3d.GClear
        Array.Clear(g, 0, g.Length)
        Draw3D()
    End Sub

    Private Sub G3DSave() Handles F3d.GSave
        Dim X As New SaveFileDialog
        With X
            .FileName = file3d
            .DefaultExt = "CSV"
            .Filter = "CSV|*.csv"
            .Title = "3D Grid File"
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                file3d = .FileName
                save3d()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Writes the grid to file3d: a head row with the channel names and the lower edge of each x
    ''' cell, then one row per y cell with its lower edge and its gxs values.
    ''' </summary>
    Private Sub save3d()
        Using writer As New System.IO.StreamWriter(file3d)
            Dim s As String = Alab(gcz) & ": " & Alab(gcy) & " \ " & Alab(gcx)
            For i = 0 To gxs - 1 : s &= "," & (gxmn + i * gxg).ToString : Next
            writer.WriteLine(s)
            For j = 0 To gys - 1
                s = (gymn + j * gyg).ToString
                For i = 0 To gxs - 1 : s &= "," & g(i, j).ToString : Next
                writer.WriteLine(s)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' At most every G3Dt seconds, A(gcz) goes into the cell of g(,) that A(gcx) and A(gcy) fall
    ''' in, and the grid is drawn. With x from 0 to 100 on 20 cells, A(gcx) = 12 falls in column
    ''' 2. Values below a range's minimum or at or above its maximum are left out.
    ''' </summary>
    Private Sub Graf3D()
        If time.TotalSeconds - G3DLast < G3Dt Then Exit Sub
        G3DLast = time.TotalSeconds
        If gxs > g.GetUpperBound(0) Or gys > g.GetUpperBound(1) Then ReDim g(gxs, gys)
        If gxg <= 0 Or gyg <= 0 Then Exit Sub
        If A(gcx) >= gxmn And A(gcx) < gxmx And A(gcy) >= gymn And A(gcy) < gymx Then
            gx = Math.Min(Int((A(gcx) - gxmn) / gxg), gxs - 1)
            gy = Math.Min(Int((A(gcy) - gymn) / gyg), gys - 1)
            g(gx, gy) = A(gcz)
        End If
        Draw3D()
    End Sub

    ''' <summary>
    ''' Draws g(,) as a wire frame into bm and shows it in F3d. The grid spans gs pixels each way
    ''' around the picture's centre, turned by gth about the vertical and tilted toward the viewer
    ''' by gph; the highest cell stands gf percent of gs above the lowest.
    ''' </summary>
    Private Sub Draw3D()
        If bm Is Nothing OrElse bm.Size <> F3d.PB3D.ClientSize Then
            If gd IsNot Nothing Then gd.Dispose()
            If bm IsNot Nothing Then bm.Dispose()
            bm = New Bitmap(F3d.PB3D.ClientSize.Width, F3d.PB3D.ClientSize.Height)
            gd = Graphics.FromImage(bm)
        End If
        ct = Math.Cos(gth) : st = Math.Sin(gth) : cp = Math.Cos(gph) : sp = Math.Sin(gph)
        gxss = gs / gxs : gyss = gs / gys
        gxo = bm.Width / 2 : gyo = bm.Height / 2
        gox = gxss * (gxs - 1) / 2 : goy = gyss * (gys - 1) / 2
        Dim zmn As Single = g(0, 0), zmx As Single = g(0, 0)
        For i = 0 To gxs - 1
            For j = 0 To gys - 1
                zmn = Math.Min(zmn, g(i, j)) : zmx = Math.Max(zmx, g(i, j))
            Next
        Next
        Dim zf As Double = If(zmx > zmn, gs * gf / 100 / (zmx - zmn), 0)
        gd.Clear(Color.White)
        For i = 0 To gxs - 1
            For j = 0 To gys - 1
                G3DPt(i, j, zmn, zf, gx1, gy1)
                If i < gxs - 1 Then G3DPt(i + 1, j, zmn, zf, gx2, gy2) : gd.DrawLine(Pens.Blue, gx1, gy1, gx2, gy2)
                If j < gys - 1 Then G3DPt(i, j + 1, zmn, zf, gx3, gy3) : gd.DrawLine(Pens.Blue, gx1, gy1, gx3, gy3)
            Next
        Next
        F3d.PB3D.Image = bm
        F3d.PB3D.Invalidate()
    End Sub

    ''' <summary>
    ''' Screen point of grid node (i, j): x across, y into the picture, z up, centred on the
    ''' grid's middle and half the surface's height.
    ''' </summary>
    Private Sub G3DPt(i As Integer, j As Integer, zmn As Single, zf As Double, ByRef px As Integer, ByRef py As Integer)
        Dim xw As Double = i * gxss - gox, yw As Double = j * gyss - goy
        Dim zw As Double = (g(i, j) - zmn) * zf - gs * gf / 200
        px = gxo + xw * ct - yw * st
        py = gyo - zw * cp - (xw * st + yw * ct) * sp
    End Sub
End Class
