' Draws scales onto the dashboard gauge images, drives the periodic refresh, runs the help popup
' and performs the friction auto-calibration. GageTicks paints minor ticks, major ticks and value
' labels onto gage(gi) for the gauge picked by the shared index gi, reading per-channel arrays
' through Gch(gi). Timer1 ticks call Receiver and then main. autofrict reads the shared A, raw,
' speed1 and Acel1 values and does nothing until StartAF arms it; StartAF also saves the old
' coefficients so that a rejected result can be restored. The help handlers share the index ih, so
' the up and down buttons step from whatever entry tolong last found.
Option Explicit On
Imports System
Imports System.IO.Ports
Imports System.Management
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Imaging
Partial Public Class DM6
    Inherits System.Windows.Forms.Form

    ' Sub-forms
    ' dashboard popups


    ''' <summary>
    ''' Build a tick scale around the gauge
    ''' </summary>
    Private Sub GageTicks()
        ' PBC is the pivot of the scale arc. PM1 and PM2 hold tick end points and are then reused
        ' as the top-left corner of each label. Point fields are Int32, so every computed
        ' coordinate is rounded when it is assigned.
        Dim PBC, PM1, PM2 As Point
        Dim lt, st As Int32
        Dim gx, gy As Int32

        gx = gage(gi).Width * 1.37
        gy = gage(gi).Height * 2 * 1.37

        ' Case 2 uses these fixed dimensions and the pivot set next; cases 1 and 3 set their own.
        gx = 279 : gy = 373

        ' Example: 0.77 * 373 = 287.21, so the pivot is (279, 287).
        PBC.X = gx : PBC.Y = 0.77 * gy '290
        ' Gtype selects the background image and the arc geometry; any other value leaves the
        ' image and labels untouched.
        Select Case Gtype(gi)
            Case 1
                ' php gauge
                gage(gi).Image = My.Resources.Gage_4
                GLT(gi).Text = Aunt(Gch(gi))
                GLM(gi).Hide()
                gx = 462 : gy = 520
                ' The pivot becomes (462, 468). The channel name is drawn 0.5 * gy below it and
                ' shifted left by part of its measured width.
                PBC.X = gx : PBC.Y = 0.9 * gy '290
                Using myGraph As Graphics = Graphics.FromImage(gage(gi).Image)
                    lt = myGraph.MeasureString(Anam(Gch(gi)), New Drawing.Font("Arial", 48, FontStyle.Bold)).Width
                    PM1.X = PBC.X - lt * 0.42 : PM1.Y = PBC.Y + 0.5 * gy
                    myGraph.DrawString(Anam(Gch(gi)), New Drawing.Font("Arial", 40, FontStyle.Bold), New SolidBrush(Color.Black), PM1)
                    ' gage labels
                    For i As Single = 0 To 100 Step 100 / (Amaj(Gch(gi)) * Amnr(Gch(gi)))
                        ' The angle Math.PI * i / 60 - Math.PI / 3 maps 0..100 onto a 300 degree
                        ' sweep. i = 0 gives -60 degrees (cos 0.5, sin -0.866, below and left of
                        ' the pivot), i = 50 gives 90 degrees (straight up) and i = 100 gives 240
                        ' degrees (below and right). Subtracting the cosine puts low values on the
                        ' left.
                        PM1.X = PBC.X - 0.92 * gx * Math.Cos(Math.PI * i / 60 - Math.PI / 3)
                        PM1.Y = PBC.Y - 0.8 * gy * Math.Sin(Math.PI * i / 60 - Math.PI / 3)
                        PM2.X = PBC.X - 0.97 * gx * Math.Cos(Math.PI * i / 60 - Math.PI / 3)
                        PM2.Y = PBC.Y - 0.85 * gy * Math.Sin(Math.PI * i / 60 - Math.PI / 3)
                        myGraph.DrawLine(MEDpen, PM1, PM2)
                    Next i
                    ' Each label's position comes from its own index, so rounding cannot add up
                    ' and the last label sits at exactly 100.
                    Using lblFont As New Drawing.Font("Arial", 40, FontStyle.Bold), lblBrush As New SolidBrush(Color.Black)
                    For k As Int32 = 0 To Amaj(Gch(gi))
                        ' With Amaj = 4 the major ticks fall at i = 0, 25, 50, 75 and 100. Each
                        ' label interpolates linearly from Amn to Amx, so Amn = 0 and Amx = 200
                        ' give 0, 50, 100, 150 and 200.
                        Dim i As Double = If(k = 0, 0, k * 100 / Amaj(Gch(gi)))
                        ' Only the two end labels are raised, by 7 percent of gy; middle labels
                        ' keep their arc position.
                        If i = 0 Or i = 100 Then st = gy * 0.07 Else st = 0
                        PM1.X = PBC.X - 0.87 * gx * Math.Cos(Math.PI * i / 60 - Math.PI / 3)
                        PM1.Y = PBC.Y - 0.75 * gy * Math.Sin(Math.PI * i / 60 - Math.PI / 3)
                        PM2.X = PBC.X - 0.97 * gx * Math.Cos(Math.PI * i / 60 - Math.PI / 3)
                        PM2.Y = PBC.Y - 0.85 * gy * Math.Sin(Math.PI * i / 60 - Math.PI / 3)
                        myGraph.DrawLine(FATpen, PM1, PM2)
                        lt = myGraph.MeasureString((Amn(Gch(gi)) + i * (Amx(Gch(gi)) - Amn(Gch(gi))) / 100).ToString(f(Adig(Gch(gi)))), lblFont).Width
                        ' Shifting the label left by a fraction of its measured text width roughly
                        ' centres it on its tick.
                        PM1.X = PBC.X - 0.78 * gx * Math.Cos(Math.PI * i / 60 - Math.PI / 3) - 0.05 * gx - lt * 0.92 * 0.28
                        PM1.Y = PBC.Y - 0.75 * gy * Math.Sin(Math.PI * i / 60 - Math.PI / 3) - st
                        myGraph.DrawString((Amn(Gch(gi)) + i * (Amx(Gch(gi)) - Amn(Gch(gi))) / 100).ToString(f(Adig(Gch(gi)))), lblFont, lblBrush, PM1)
                    Next k
                    End Using
                End Using
                ' end: php
            Case 2
                ' left to right
                gage(gi).Image = My.Resources.Gage_2
                GLT(gi).Text = Acod(Gch(gi))
                GLM(gi).Hide()
                Using myGraph As Graphics = Graphics.FromImage(gage(gi).Image)
                    ' labels
                    For i As Single = 0 To 100 Step 100 / (Amaj(Gch(gi)) * Amnr(Gch(gi)))
                        ' Here the angle is Math.PI * i / 100, a half circle. i = 0 is level with
                        ' the pivot on the left, 50 is straight up and 100 is level on the right.
                        PM1.X = PBC.X - 0.9 * gx * Math.Cos(Math.PI * i / 100)
                        PM1.Y = PBC.Y - 0.67 * gy * Math.Sin(Math.PI * i / 100)
                        PM2.X = PBC.X - 0.95 * gx * Math.Cos(Math.PI * i / 100)
                        PM2.Y = PBC.Y - 0.72 * gy * Math.Sin(Math.PI * i / 100)
                        myGraph.DrawLine(FINPen, PM1, PM2)
                    Next i
                    For k As Int32 = 0 To Amaj(Gch(gi))
                        Dim i As Single = If(k = 0, 0, k * 100 / Amaj(Gch(gi)))
                        If i = 0 Or i = 100 Then st = gy * 0.07 Else st = 0
                        PM1.X = PBC.X - 0.85 * gx * Math.Cos(Math.PI * i / 100)
                        PM1.Y = PBC.Y - 0.62 * gy * Math.Sin(Math.PI * i / 100)
                        PM2.X = PBC.X - 0.95 * gx * Math.Cos(Math.PI * i / 100)
                        PM2.Y = PBC.Y - 0.72 * gy * Math.Sin(Math.PI * i / 100)
                        myGraph.DrawLine(MEDpen, PM1, PM2)
                        lt = myGraph.MeasureString((Amn(Gch(gi)) + i * (Amx(Gch(gi)) - Amn(Gch(gi))) / 100).ToString(f(Adig(Gch(gi)))), New Drawing.Font("Arial", 20, FontStyle.Bold)).Width
                        PM1.X = PBC.X - 0.78 * gx * Math.Cos(Math.PI * i / 100) - 0.06 * gx - lt * 0.92 * 0.28
                        PM1.Y = PBC.Y - 0.63 * gy * Math.Sin(Math.PI * i / 100) - st
                        myGraph.DrawString((Amn(Gch(gi)) + i * (Amx(Gch(gi)) - Amn(Gch(gi))) / 100).ToString(f(Adig(Gch(gi)))), New Drawing.Font("Arial", 20, FontStyle.Bold), New SolidBrush(Color.Black), PM1)
                    Next k
                End Using
            Case 3
                ' Belt Slack
                gage(gi).Image = My.Resources.Gage5
                GLT(gi).Text = Acod(Gch(gi))
                GLM(gi).Hide()
                ' The pivot is (340, 400), at the bottom edge of this scale.
                gx = 680 : PBC.X = gx / 2 : gy = 400 : PBC.Y = gy * 1
                ' ss scales only the X radius of the ticks, by 0.72.
                Dim ss As Single = 0.72
                Using myGraph As Graphics = Graphics.FromImage(gage(gi).Image)
                    ' labels
                    For i As Single = 0 To 100 Step 100 / (Amaj(Gch(gi)) * Amnr(Gch(gi)))
                        ' Math.PI * (i / 200 + 0.25) spans 45 to 135 degrees, a quarter arc
                        ' centred above the pivot, with i = 0 at the upper left.
                        PM1.X = PBC.X - ss * 0.92 * gx * Math.Cos(Math.PI * (i / 200 + 0.25))
                        PM1.Y = PBC.Y - 0.63 * gy * Math.Sin(Math.PI * (i / 200 + 0.25))
                        PM2.X = PBC.X - ss * 0.95 * gx * Math.Cos(Math.PI * (i / 200 + 0.25))
                        PM2.Y = PBC.Y - 0.7 * gy * Math.Sin(Math.PI * (i / 200 + 0.25))
                        myGraph.DrawLine(FINPen, PM1, PM2)
                    Next i
                    For k As Int32 = 0 To Amaj(Gch(gi))
                        Dim i As Single = If(k = 0, 0, k * 100 / Amaj(Gch(gi)))
                        PM1.X = PBC.X - ss * 0.9 * gx * Math.Cos(Math.PI * (i / 200 + 0.25))
                        PM1.Y = PBC.Y - 0.55 * gy * Math.Sin(Math.PI * (i / 200 + 0.25))
                        PM2.X = PBC.X - ss * 0.95 * gx * Math.Cos(Math.PI * (i / 200 + 0.25))
                        PM2.Y = PBC.Y - 0.7 * gy * Math.Sin(Math.PI * (i / 200 + 0.25))
                        myGraph.DrawLine(MEDpen, PM1, PM2)
                        lt = myGraph.MeasureString((Amn(Gch(gi)) + i * (Amx(Gch(gi)) - Amn(Gch(gi))) / 100).ToString(f(Adig(Gch(gi)))), New Drawing.Font("Arial", 28, FontStyle.Bold)).Width
                        ' Labels in this case use a fixed 20 pixel left shift and a 5 pixel drop,
                        ' with no extra lift for the end labels.
                        PM1.X = PBC.X - 0.57 * gx * Math.Cos(Math.PI * (i / 200 + 0.25)) - lt * 0.3 - 20
                        PM1.Y = PBC.Y - 0.6 * gy * Math.Sin(Math.PI * (i / 200 + 0.25)) + 5
                        myGraph.DrawString((Amn(Gch(gi)) + i * (Amx(Gch(gi)) - Amn(Gch(gi))) / 100).ToString(f(Adig(Gch(gi)))), New Drawing.Font("Arial", 28, FontStyle.Bold), New SolidBrush(Color.Black), PM1)
                    Next k
                End Using
        End Select


    End Sub
    ''' <summary>
    ''' When ComP = 0 the tick runs every 200 ms. Each tick stores the time elapsed since Tzero in
    ''' raw(1) and A(1) before Receiver and main run, so both see the current timestamp. Otherwise
    ''' the tick slows to 2 s and only main runs.
    ''' </summary>
    Private Sub timeout() Handles Timer1.Tick
        ' get clock time
        If ComP = 0 Then
            Timer1.Interval = 200
            Console.WriteLine("Triggering Display...")
            Tlast = time.TotalSeconds
            raw(1) = (time - Tzero).TotalSeconds
            A(1) = raw(1)
            Receiver(Nothing, Nothing)
            main(Nothing, Nothing)
        Else
            Timer1.Interval = 2000
            Console.WriteLine("No Coms Tick...")
            main(Nothing, Nothing)
        End If
    End Sub

    ' help system
    Private Sub tolong0() Handles Bhelp.Click
        helps = "GEN" : tolong() ' show general help
    End Sub
    Private Sub tolong() Handles Fchan.help, Fcals.help, Fcom.Help, Fusb.Help, FDOA.Help, FBAT.Help, Fdrive.Help, Fauto.help, FAO.help, Fcan.Help, FEOL.Help, FPF.help, FOBD.Help, Frem.help, Fother.help
        Console.WriteLine("Seaking Help for " & helps)
        ' A second request while the popup is open just closes it.
        If Fhelp.Visible = True Then
            Fhelp.Hide()
        Else
            Fhelp.Lsub.Text = helps
            Fhelp.Show()
            ' ih is the shared field. It is left at the matching entry, so HelpUp and Helpdn step
            ' from there. With no match the loop ends at ihm + 1, and the check after the loop
            ' falls back to the last entry, helpt(ihm).
            For ih = 1 To ihm
                Console.WriteLine(helps & ", " & helpi(ih) & ", " & helpt(ih))
                If helpi(ih) = helps Then
                    Fhelp.TBHlp.Text = helpt(ih)
                    Exit For
                End If
            Next ih
            If ih >= ihm Then Fhelp.TBHlp.Text = helpt(ihm)
        End If
    End Sub
    Private Sub HelpUp() Handles Fhelp.HelpUp
        ' Wraps from ihm back to 1. After a failed search (ih = ihm + 1), the next press also
        ' lands on 1.
        ih = ih + 1 : If ih > ihm Then ih = 1
        Fhelp.Lsub.Text = helpi(ih)
        Fhelp.TBHlp.Text = helpt(ih)
    End Sub
    Private Sub Helpdn() Handles Fhelp.Helpdn
        ' Wraps from 1 back to ihm.
        ih = ih - 1 : If ih < 1 Then ih = ihm
        Fhelp.Lsub.Text = helpi(ih)
        Fhelp.TBHlp.Text = helpt(ih)
    End Sub
    Private Sub StartAF() Handles Fcals.AutoFrict
        Dim ires As Int32 = MessageBox.Show("Zero Torque and Spin dyno up to high speed." _
                                            & vbCr & "Remove power/clutch Motor/Engine and hit OK" _
                                            & vbCr & "Or Cancel this window to exit.", _
                                            "Auto Calibrate Friction", MessageBoxButtons.OKCancel)
        ' On OK the current coefficients are saved in FT1..FT3 so that a rejected result can be
        ' put back, the accumulators are cleared and FACon arms autofrict. Cancel changes nothing.
        If ires = DialogResult.OK Then
            FT1 = Fo1 : FT2 = FF1 : FT3 = FQ1
            AFD1 = 0 : AFD3 = 0 : AFc = 0 : FACon = True
        End If
    End Sub
    Private Sub autofrict()

        ' Nothing happens until StartAF sets FACon. Each call adds at most one sample, to one band
        ' only.
        If FACon = True Then
            STATs = "FRICT. AUTOCAL DYNO RPM = " & A(2).ToString("N0")
            ' The first call records the dyno speed A(2) as AFStart, and the three speed bands
            ' below are fractions of it.
            AFc += 1 : If AFc = 1 Then
                AFStart = A(2) : AFc1 = 0 : AFc2 = 0 : AFc3 = 0 : X1 = 0 : X2 = 0 : X3 = 0 : Y1 = 0 : Y2 = 0 : Y3 = 0
            End If
            ' get slope average of last three
            Dim af As Single = speed1
            ' With AFStart = 4000 the bands are: low below 600, mid from 600 to 2000, high from
            ' 2000 to 3400; speeds of 3400 and above are ignored. In each single-line If, every
            ' colon statement is conditional, so a band stops collecting after three samples. Y
            ' sums the negated product Acel1 * inert1, and the low and high bands also sum the
            ' scaled raw(3) reading into AFD3 and AFD1.
            If af < CSng(0.15 * AFStart) Then
                ' trigger low
                If AFc3 < 3 Then AFc3 += 1 : X3 += speed1 : Y3 -= Acel1 * inert1 : AFD3 += raw(3) * Afkt(3) + Aof(3)
            ElseIf af < CSng(0.5 * AFStart) Then
                ' trigger mid
                If AFc2 < 3 Then AFc2 += 1 : X2 += speed1 : Y2 -= Acel1 * inert1
            ElseIf af < CSng(0.85 * AFStart) Then
                ' trigger high
                If AFc1 < 3 Then AFc1 += 1 : X1 += speed1 : Y1 -= Acel1 * inert1 : AFD1 += raw(3) * Afkt(3) + Aof(3)
            End If
            ' check for AF end conditions
            Dim n3 As Int32 = AFc3
            ' n3 keeps the real low-band count before AFc3 is forced to 3 when A(2) reaches zero.
            ' A stop after one low sample therefore averages over one sample, not three.
            If A(2) = 0 Then
                AFc3 = 3
            End If

            If AFc3 = 3 Then
                FACon = False
                ' Every sum is divided by the number of samples its band received.
                X1 = X1 / Math.Max(AFc1, 1) : X2 = X2 / Math.Max(AFc2, 1) : X3 = X3 / Math.Max(n3, 1) : Y1 = Y1 / Math.Max(AFc1, 1) : Y2 = Y2 / Math.Max(AFc2, 1) : Y3 = Y3 / Math.Max(n3, 1) : AFD1 = AFD1 / Math.Max(AFc1, 1) : AFD3 = AFD3 / Math.Max(n3, 1)
                Console.WriteLine("RPMs: " & Str(X1) & " " & Str(X2) & " " & Str(X3))
                Console.WriteLine("Torques " & Str(Y1) & " " & Str(Y2) & " " & Str(Y3))
                ' Fo1, FF1 and FQ1 are the constant, linear and square terms of the parabola
                ' through the three band averages. Example: speeds 3000, 2000 and 1000 with
                ' torques 3, 2 and 1 give FQ1 = 0, FF1 = 0.001 and Fo1 = 0.
                Fo1 = (X3 * (X2 * (X2 - X3) * Y1 + X1 * (X3 - X1) * Y2) + X1 * (X1 - X2) * X2 * Y3) / ((X1 - X2) * (X1 - X3) * (X2 - X3))
                FF1 = (X3 * X3 * (Y1 - Y2) + X1 * X1 * (Y2 - Y3) + X2 * X2 * (Y3 - Y1)) / ((X1 - X2) * (X1 - X3) * (X2 - X3))
                FQ1 = (X3 * (Y2 - Y1) + X2 * (Y1 - Y3) + X1 * (Y3 - Y2)) / ((X1 - X2) * (X1 - X3) * (X2 - X3))

                ' The line through (X3, AFD3) and (X1, AFD1) is the dyno reading against speed.
                ' Its slope and intercept are subtracted from the fitted terms.
                Dim Slope1 As Single = (AFD1 - AFD3) / (X1 - X3)
                FF1 = FF1 - Slope1
                Fo1 = (Fo1 - (AFD3 - (Slope1 * X3)))
                Console.WriteLine("Dyno Frict1: " & AFD3.ToString("N3") & "   Dyno Frict3: " & AFD1.ToString("N3"))
                ' A negative square term falls back to a straight line through the high and low
                ' averages, with the same dyno line still subtracted.
                If FQ1 < 0 Then ' try linear
                    FQ1 = 0
                    FF1 = (Y1 - Y3) / (X1 - X3) - Slope1
                    Fo1 = (Y3 - AFD3) - X3 * FF1
                End If
                ' The coefficients are cut to 3, 9 and 10 decimals before they are shown and
                ' stored.
                Fo1 = Math.Truncate(Fo1 * 1000) / 1000
                FF1 = Int(FF1 * 1000000000) / 1000000000
                FQ1 = Math.Truncate(FQ1 * 10000000000.0) / 10000000000.0
                Dim check As Int32 = MessageBox.Show("Previous: Offset = " & FT1.ToString("n3") _
                & "   Factor = " & FT2.ToString("n5") _
                & "   QUAD = " & FT3.ToString("E3") _
                & vbCr & "Current:  Offset = " & Fo1.ToString("n3") _
                & "   Factor = " & FF1.ToString("n5") _
                & "   QUAD = " & FQ1.ToString("E3") _
                & vbCr & "Dyno Offset: " & (Y1 - (X1 * Slope1)).ToString("N3") & "  Slope: " & Slope1.ToString("N3") & " REMOVED" &
                vbCr & "OK to Accept, Cancel to Reject", "Friction Auto Calibration Results", MessageBoxButtons.OKCancel) ' message
                STATs = ""
                ' A result of 2 is DialogResult.Cancel, which restores the saved coefficients.
                ' Otherwise the accepted values are written to the Fcals text boxes.
                If check = 2 Then
                    Fo1 = FT1 : FF1 = FT2 : FQ1 = FT3
                Else
                    Fcals.TBFO1.Text = Fo1
                    Fcals.TBFF1.Text = FF1
                    Fcals.TBFQ1.Text = FQ1
                End If
            End If
        End If
    End Sub
End Class
