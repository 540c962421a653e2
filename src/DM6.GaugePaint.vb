' Draws gauge needles during Paint events using the shared pens aPen and BPen, whose Width is set
' to 2 before any line is drawn. GagePaint works on gauge gi (1 to 3 only), sizes itself from
' gage(gi), turns A(Gch(gi)) into a fraction of the Amn to Amx span, and clamps that fraction.
' Gtype(gi) then chooses one of three sweeps: a wide 1.67π arc, a semicircle, or a flattened top
' arc. fgpaint repeats the third sweep on Fchan.PB1, reading its value and limits from text boxes.
' Each needle is a shaft from corr2 to the tip corr3, plus two sides from corr4 and corr5 to the
' same tip.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms.DataVisualization.Charting


Partial Public Class DM6
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Typed as Object, so Width and the pen passed to DrawLine are resolved late, at run time; it
    ''' draws each needle's shaft.
    ''' </summary>
    Dim aPen As Object
    ''' <summary>
    ''' Draws the two arrowhead sides that meet the shaft at its tip.
    ''' </summary>
    Dim BPen As Object

    Private Sub GagePaint(sender As Object, e As System.Windows.Forms.PaintEventArgs)

        Dim corr2, corr3 As Point
        Dim corr4, corr5, center As Point
        Dim x1, y1, r, angle As Integer

        ' Any gi outside 1 to 3 leaves the surface unpainted.
        If gi < 4 And gi > 0 Then


            ' Width / 2 is a Double that is rounded into the Integer r; y1 starts as the full
            ' height and each style scales it.
            r = gage(gi).Width / 2
            y1 = gage(gi).Height

            aPen.Width = 2.0F
            BPen.Width = 2.0F
            Select Case Gtype(gi)

                Case 1
                    ' Style 1 pivots at the middle of the control.
                    y1 = y1 / 2
                    center.X = r
                    center.Y = y1
                    Dim yTop As Integer = 0.03 * y1
                    Dim yBottom As Integer = 0.16 * y1
                    Dim angle3 As Double

                    ' Only Amx = 0 forces the fraction to 0. Otherwise, for example, A = 75, Amn =
                    ' 50 and Amx = 150 give 0.25.
                    If Amx(Gch(gi)) <> 0 Then
                        angle3 = (A(Gch(gi)) - Amn(Gch(gi))) / (Amx(Gch(gi)) - Amn(Gch(gi)))
                    Else
                        angle3 = 0
                    End If

                    ' Over range draws rows k from yTop to yBottom. Each row starts at 1.18r + 2k
                    ' and ends at 0.98 of the width, so the red band gets shorter toward the
                    ' bottom. angle is reused here as that x start.
                    If A(Gch(gi)) > Amx(Gch(gi)) Then

                        x1 = 2 * r * 0.98



                        For k = yTop To yBottom
                            angle = 1.18 * r + k * 2
                            e.Graphics.DrawLine(Pens.Red, angle, k, x1, k)
                        Next
                    End If

                    ' NaN becomes 0, and values outside 0 to 1 are parked just beyond each end of
                    ' the scale rather than exactly on it.
                    If Double.IsNaN(angle3) Then angle3 = 0
                    If angle3 < 0 Then angle3 = -0.01
                    If angle3 > 1 Then angle3 = 1.01
                    ' At t = 0 the angle is about −1.04 rad (cos ≈ 0.51, sin ≈ −0.86), which puts
                    ' the tip left of and below the pivot. The separate 0.9r and 0.85·y1 radii
                    ' make the path elliptical on a non-square control.
                    corr3.X = center.X - 0.9 * r * Math.Cos(1.67 * Math.PI * angle3 - 1.0367255756846319)
                    corr3.Y = center.Y - 0.85 * y1 * Math.Sin(1.67 * Math.PI * angle3 - 1.0367255756846319)
                    corr2.X = center.X - 0.08 * r * Math.Cos(1.67 * Math.PI * angle3 - 1.0367255756846319)
                    corr2.Y = center.Y - 0.08 * y1 * Math.Sin(1.67 * Math.PI * angle3 - 1.0367255756846319)
                    ' Rotating ±0.07 rad at the short 0.08 radius gives the two base points of a
                    ' narrow wedge.
                    corr4.X = center.X - 0.08 * r * Math.Cos(1.67 * Math.PI * angle3 - 0.07 - 1.0367255756846319)
                    corr4.Y = center.Y - 0.08 * y1 * Math.Sin(1.67 * Math.PI * angle3 - 0.07 - 1.0367255756846319)
                    corr5.X = center.X - 0.08 * r * Math.Cos(1.67 * Math.PI * angle3 + 0.07 - 1.0367255756846319)
                    corr5.Y = center.Y - 0.08 * y1 * Math.Sin(1.67 * Math.PI * angle3 + 0.07 - 1.0367255756846319)
                    e.Graphics.DrawLine(aPen, corr2, corr3)
                    e.Graphics.DrawLine(BPen, corr4, corr3)
                    e.Graphics.DrawLine(BPen, corr5, corr3)


                Case 2
                    center.X = r
                    center.Y = 0.77 * y1
                    Dim angle3 As Double
                    ' There is no Amx guard here; a NaN quotient is reset to 0 by the next line.
                    angle3 = (A(Gch(gi)) - Amn(Gch(gi))) / (Amx(Gch(gi)) - Amn(Gch(gi)))
                    If Double.IsNaN(angle3) Then angle3 = 0
                    If angle3 < 0 Then angle3 = -0.01
                    If angle3 > 1 Then angle3 = 1.01
                    ' A half circle: t = 0 puts the tip 0.8r left of the pivot, t = 0.5 puts it
                    ' 0.6·y1 straight up, and t = 1 puts it on the right.
                    corr3.X = center.X - 0.8 * r * Math.Cos(3.141592653589793 * angle3)
                    corr3.Y = center.Y - 0.6 * y1 * Math.Sin(3.1415926535897931 * angle3)
                    corr2.X = center.X - 0.1 * r * Math.Cos(3.1415926535897931 * angle3)
                    corr2.Y = center.Y - 0.06 * y1 * Math.Sin(3.1415926535897931 * angle3)
                    corr4.X = center.X - 0.1 * r * Math.Cos(3.1415926535897931 * angle3 - 0.07)
                    corr4.Y = center.Y - 0.06 * y1 * Math.Sin(3.1415926535897931 * angle3 - 0.07)
                    corr5.X = center.X - 0.1 * r * Math.Cos(3.1415926535897931 * angle3 + 0.07)
                    corr5.Y = center.Y - 0.06 * y1 * Math.Sin(3.1415926535897931 * angle3 + 0.07)
                    e.Graphics.DrawLine(aPen, corr2, corr3)
                    e.Graphics.DrawLine(BPen, corr4, corr3)
                    e.Graphics.DrawLine(BPen, corr5, corr3)

                Case 3
                    center.X = r
                    center.Y = 0.78 * y1
                    Dim angle3 As Double
                    angle3 = (A(Gch(gi)) - Amn(Gch(gi))) / (Amx(Gch(gi)) - Amn(Gch(gi)))
                    If Double.IsNaN(angle3) Then angle3 = 0
                    If angle3 < 0 Then angle3 = -0.01
                    If angle3 > 1 Then angle3 = 1.01

                    ' The x phase runs from 0.25π to 0.75π. With the 1.4 factor the tip moves from
                    ' about 0.06r to 1.94r. Tip y is measured from 0.32·y1 rather than from the
                    ' pivot and rises 0.12·y1 at mid scale.
                    corr3.X = center.X - 0.95 * r * Math.Cos(3.1415926535897931 * (0.5 * angle3 + 0.25)) * 1.4
                    corr3.Y = 0.32 * y1 - 0.12 * y1 * Math.Sin(3.1415926535897931 * angle3)
                    corr2.X = center.X - 0.58 * r * Math.Cos(3.1415926535897931 * (0.5 * angle3 + 0.25)) * 1.4
                    corr2.Y = center.Y - 0.07 * y1 * Math.Sin(3.1415926535897931 * angle3)
                    ' The sides are offset by ±0.005π in x phase and ±0.03 in y phase.
                    corr4.X = center.X - 0.58 * r * Math.Cos(3.1415926535897931 * (0.5 * angle3 + 0.25 - 0.005)) * 1.4
                    corr4.Y = center.Y - 0.07 * y1 * Math.Sin(3.1415926535897931 * angle3 - 0.03)
                    corr5.X = center.X - 0.58 * r * Math.Cos(3.1415926535897931 * (0.5 * angle3 + 0.25 + 0.005)) * 1.4
                    corr5.Y = center.Y - 0.07 * y1 * Math.Sin(3.1415926535897931 * angle3 + 0.03)

                    e.Graphics.DrawLine(aPen, corr2, corr3)
                    e.Graphics.DrawLine(BPen, corr4, corr3)
                    e.Graphics.DrawLine(BPen, corr5, corr3)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Val reads the leading number of each text box and returns 0 for text with no number.
    ''' </summary>
    Private Sub fgpaint(sender As Object, e As System.Windows.Forms.PaintEventArgs)

        Dim angle As Double
        Dim r, l As Integer
        Dim corr2, corr3 As Point
        Dim corr4, corr5, center As Point

        r = Fchan.PB1.Width / 2
        l = Fchan.PB1.Height

        aPen.Width = 2.0F
        BPen.Width = 2.0F

        center.X = r
        center.Y = 0.78 * l
        angle = (Val(Fchan.Lvalue.Text) - Val(Fchan.TBMin.Text)) / (Val(Fchan.TBMax.Text) - Val(Fchan.TBMin.Text))
        ' A max field that reads 0 pins the needle just past full scale, whatever the value.
        If angle > 1 Or (Val(Fchan.TBMax.Text) = 0) Then angle = 1.01
        If angle < 0 Then angle = -0.01
        ' These coefficients match Style 3 of GagePaint, so the same fraction draws the same
        ' needle shape in both places.
        corr3.X = center.X - 0.95 * r * Math.Cos(3.1415926535897931 * (0.5 * angle + 0.25)) * 1.4
        corr3.Y = 0.32 * l - 0.12 * l * Math.Sin(3.1415926535897931 * angle)
        corr2.X = center.X - 0.58 * r * Math.Cos(3.1415926535897931 * (0.5 * angle + 0.25)) * 1.4
        corr2.Y = center.Y - 0.07 * l * Math.Sin(3.1415926535897931 * angle)
        corr4.X = center.X - 0.58 * r * Math.Cos(3.1415926535897931 * (0.5 * angle + 0.25 - 0.005)) * 1.4
        corr4.Y = center.Y - 0.07 * l * Math.Sin(3.1415926535897931 * angle - 0.03)
        corr5.X = center.X - 0.58 * r * Math.Cos(3.1415926535897931 * (0.5 * angle + 0.25 + 0.005)) * 1.4
        corr5.Y = center.Y - 0.07 * l * Math.Sin(3.1415926535897931 * angle + 0.03)

        e.Graphics.DrawLine(aPen, corr2, corr3)
        e.Graphics.DrawLine(BPen, corr4, corr3)
        e.Graphics.DrawLine(BPen, corr5, corr3)
    End Sub

 
End Class
