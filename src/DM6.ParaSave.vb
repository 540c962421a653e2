Imports System.Windows.Forms.DataVisualization.Charting
Partial Public Class DM6
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' SET of the parametric graph dialog: stores the dialog's entries back into row PaGr (the
    ''' inverse of ParaClick, CBP1 being trace 2), applies them to PG(PaGr) and hides the dialog.
    ''' X takes the range of trace 1, Y that of trace 2; an automatic range is NaN.
    ''' </summary>
    Private Sub ParaSave() Handles Fgrafcal.ParaSave
        Para(PaGr, 1) = Fgrafcal.ComboBox1.SelectedIndex
        Para(PaGr, 2) = Fgrafcal.ComboBox2.SelectedIndex
        Para(PaGr, 3) = Fgrafcal.ComboBox3.SelectedIndex
        Para(PaGr, 4) = Fgrafcal.ComboBox4.SelectedIndex
        Para(PaGr, 5) = Fgrafcal.ComboBox5.SelectedIndex
        GrMn(PaGr, 1) = Val(Fgrafcal.TBN1.Text)
        GRMx(PaGr, 1) = Val(Fgrafcal.TBX1.Text)
        GrMn(PaGr, 2) = Val(Fgrafcal.TBN2.Text)
        GRMx(PaGr, 2) = Val(Fgrafcal.TBX2.Text)
        GrMn(PaGr, 3) = Val(Fgrafcal.TBN3.Text)
        GRMx(PaGr, 3) = Val(Fgrafcal.TBX3.Text)
        GrMn(PaGr, 4) = Val(Fgrafcal.TBN4.Text)
        GRMx(PaGr, 4) = Val(Fgrafcal.TBX4.Text)
        GrMn(PaGr, 5) = Val(Fgrafcal.TBN5.Text)
        GRMx(PaGr, 5) = Val(Fgrafcal.TBX5.Text)
        GrAuto(PaGr, 1) = Fgrafcal.CBA1.Checked
        GrAuto(PaGr, 2) = Fgrafcal.CBA2.Checked
        GRPt(PaGr, 2) = Fgrafcal.CBP1.Checked
        GrAuto(PaGr, 3) = Fgrafcal.CBA3.Checked
        GRPt(PaGr, 3) = Fgrafcal.CBP2.Checked
        GrAuto(PaGr, 4) = Fgrafcal.CBA4.Checked
        GRPt(PaGr, 4) = Fgrafcal.CBP3.Checked
        GrAuto(PaGr, 5) = Fgrafcal.CBA5.Checked
        GRPt(PaGr, 5) = Fgrafcal.CBP4.Checked
        GrGrid(PaGr) = Fgrafcal.CBGrid.Checked
        PUP(PaGr) = Val(Fgrafcal.TBUP.Text)
        Dim ca As ChartArea = PG(PaGr).ChartAreas(0)
        ca.AxisX.Minimum = If(GrAuto(PaGr, 1), Double.NaN, GrMn(PaGr, 1))
        ca.AxisX.Maximum = If(GrAuto(PaGr, 1), Double.NaN, GRMx(PaGr, 1))
        ca.AxisY.Minimum = If(GrAuto(PaGr, 2), Double.NaN, GrMn(PaGr, 2))
        ca.AxisY.Maximum = If(GrAuto(PaGr, 2), Double.NaN, GRMx(PaGr, 2))
        For i = 1 To 4
            PG(PaGr).Series(i - 1).ChartType = If(GRPt(PaGr, i + 1), SeriesChartType.Point, SeriesChartType.Line)
            PG(PaGr).Series(i - 1).Points.Clear()
        Next
        Fgrafcal.Hide()
        scrnref()
    End Sub

End Class
