<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fchan
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Lch = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TBname = New System.Windows.Forms.TextBox()
        Me.TBUnit = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TBFact = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TBOFF = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Lraw = New System.Windows.Forms.Label()
        Me.Lvalue = New System.Windows.Forms.Label()
        Me.TBMin = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TBA1 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TBA2 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TBA3 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TBMax = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TBmnr = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Tbmaj = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TBwidth = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TBDEC = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TBFilt = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ComboColor = New System.Windows.Forms.ComboBox()
        Me.BSav = New System.Windows.Forms.Button()
        Me.BAbrt = New System.Windows.Forms.Button()
        Me.CBAhi = New System.Windows.Forms.CheckBox()
        Me.CBAlo = New System.Windows.Forms.CheckBox()
        Me.CBLog = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TBCod = New System.Windows.Forms.TextBox()
        Me.CHRT = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PB1 = New System.Windows.Forms.PictureBox()
        Me.Bhelp = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.CHRT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(12, 21)
        Me.ComboBox1.MaxDropDownItems = 100
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(142, 21)
        Me.ComboBox1.TabIndex = 0
        '
        'Lch
        '
        Me.Lch.AutoSize = True
        Me.Lch.Location = New System.Drawing.Point(25, 5)
        Me.Lch.Name = "Lch"
        Me.Lch.Size = New System.Drawing.Size(104, 13)
        Me.Lch.TabIndex = 1
        Me.Lch.Text = "CHANNEL TO EDIT"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(200, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "NAME"
        '
        'TBname
        '
        Me.TBname.Location = New System.Drawing.Point(182, 21)
        Me.TBname.Name = "TBname"
        Me.TBname.Size = New System.Drawing.Size(76, 20)
        Me.TBname.TabIndex = 2
        Me.TBname.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TBUnit
        '
        Me.TBUnit.Location = New System.Drawing.Point(342, 22)
        Me.TBUnit.Name = "TBUnit"
        Me.TBUnit.Size = New System.Drawing.Size(55, 20)
        Me.TBUnit.TabIndex = 4
        Me.TBUnit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(352, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "UNITS"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(0, 58)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "RAW VALUE"
        '
        'TBFact
        '
        Me.TBFact.Location = New System.Drawing.Point(86, 75)
        Me.TBFact.Name = "TBFact"
        Me.TBFact.Size = New System.Drawing.Size(55, 20)
        Me.TBFact.TabIndex = 5
        Me.TBFact.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(91, 59)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(50, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "FACTOR"
        '
        'TBOFF
        '
        Me.TBOFF.Location = New System.Drawing.Point(171, 75)
        Me.TBOFF.Name = "TBOFF"
        Me.TBOFF.Size = New System.Drawing.Size(55, 20)
        Me.TBOFF.TabIndex = 6
        Me.TBOFF.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(173, 59)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 13)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "OFFSET"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(143, 72)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(28, 29)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "+"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(68, 70)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(25, 29)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "x"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(224, 73)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(28, 29)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "="
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(255, 59)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(90, 13)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "DISPLAY VALUE"
        '
        'Lraw
        '
        Me.Lraw.AutoSize = True
        Me.Lraw.Location = New System.Drawing.Point(17, 80)
        Me.Lraw.Name = "Lraw"
        Me.Lraw.Size = New System.Drawing.Size(22, 13)
        Me.Lraw.TabIndex = 17
        Me.Lraw.Text = "0.0"
        '
        'Lvalue
        '
        Me.Lvalue.AutoSize = True
        Me.Lvalue.Location = New System.Drawing.Point(276, 81)
        Me.Lvalue.Name = "Lvalue"
        Me.Lvalue.Size = New System.Drawing.Size(22, 13)
        Me.Lvalue.TabIndex = 18
        Me.Lvalue.Text = "0.0"
        '
        'TBMin
        '
        Me.TBMin.Location = New System.Drawing.Point(12, 131)
        Me.TBMin.Name = "TBMin"
        Me.TBMin.Size = New System.Drawing.Size(55, 20)
        Me.TBMin.TabIndex = 8
        Me.TBMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(14, 115)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(56, 13)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "MINIMUM"
        '
        'TBA1
        '
        Me.TBA1.Location = New System.Drawing.Point(95, 131)
        Me.TBA1.Name = "TBA1"
        Me.TBA1.Size = New System.Drawing.Size(55, 20)
        Me.TBA1.TabIndex = 9
        Me.TBA1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(97, 115)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 13)
        Me.Label13.TabIndex = 21
        Me.Label13.Text = "ALARM 1"
        '
        'TBA2
        '
        Me.TBA2.Location = New System.Drawing.Point(178, 131)
        Me.TBA2.Name = "TBA2"
        Me.TBA2.Size = New System.Drawing.Size(55, 20)
        Me.TBA2.TabIndex = 10
        Me.TBA2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(180, 115)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(53, 13)
        Me.Label14.TabIndex = 23
        Me.Label14.Text = "ALARM 2"
        '
        'TBA3
        '
        Me.TBA3.Location = New System.Drawing.Point(261, 131)
        Me.TBA3.Name = "TBA3"
        Me.TBA3.Size = New System.Drawing.Size(55, 20)
        Me.TBA3.TabIndex = 11
        Me.TBA3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(263, 115)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(53, 13)
        Me.Label15.TabIndex = 25
        Me.Label15.Text = "ALARM 3"
        '
        'TBMax
        '
        Me.TBMax.Location = New System.Drawing.Point(344, 131)
        Me.TBMax.Name = "TBMax"
        Me.TBMax.Size = New System.Drawing.Size(55, 20)
        Me.TBMax.TabIndex = 12
        Me.TBMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(343, 115)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(59, 13)
        Me.Label16.TabIndex = 27
        Me.Label16.Text = "MAXIMUM"
        '
        'TBmnr
        '
        Me.TBmnr.Location = New System.Drawing.Point(346, 197)
        Me.TBmnr.Name = "TBmnr"
        Me.TBmnr.Size = New System.Drawing.Size(55, 20)
        Me.TBmnr.TabIndex = 17
        Me.TBmnr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(340, 181)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(70, 13)
        Me.Label17.TabIndex = 37
        Me.Label17.Text = "MINOR TICK"
        '
        'Tbmaj
        '
        Me.Tbmaj.Location = New System.Drawing.Point(263, 197)
        Me.Tbmaj.Name = "Tbmaj"
        Me.Tbmaj.Size = New System.Drawing.Size(55, 20)
        Me.Tbmaj.TabIndex = 16
        Me.Tbmaj.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(254, 181)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(71, 13)
        Me.Label18.TabIndex = 35
        Me.Label18.Text = "MAJOR TICK"
        '
        'TBwidth
        '
        Me.TBwidth.Location = New System.Drawing.Point(180, 197)
        Me.TBwidth.Name = "TBwidth"
        Me.TBwidth.Size = New System.Drawing.Size(55, 20)
        Me.TBwidth.TabIndex = 15
        Me.TBwidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(172, 181)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(71, 13)
        Me.Label19.TabIndex = 33
        Me.Label19.Text = "LINE WIDTH"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(99, 181)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(44, 13)
        Me.Label20.TabIndex = 31
        Me.Label20.Text = "COLOR"
        '
        'TBDEC
        '
        Me.TBDEC.Location = New System.Drawing.Point(14, 197)
        Me.TBDEC.Name = "TBDEC"
        Me.TBDEC.Size = New System.Drawing.Size(55, 20)
        Me.TBDEC.TabIndex = 13
        Me.TBDEC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(5, 181)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(73, 13)
        Me.Label21.TabIndex = 29
        Me.Label21.Text = "DEC PLACES"
        '
        'TBFilt
        '
        Me.TBFilt.Location = New System.Drawing.Point(358, 75)
        Me.TBFilt.Name = "TBFilt"
        Me.TBFilt.Size = New System.Drawing.Size(33, 20)
        Me.TBFilt.TabIndex = 7
        Me.TBFilt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(351, 59)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(44, 13)
        Me.Label22.TabIndex = 40
        Me.Label22.Text = "FILTER"
        '
        'ComboColor
        '
        Me.ComboColor.FormattingEnabled = True
        Me.ComboColor.Items.AddRange(New Object() {"BLACK", "BLUE", "RED", "GREEN", "YELLOW", "GRAY", "Dark RED", "Light BLUE", "PURPLE", "Dark GREEN"})
        Me.ComboColor.Location = New System.Drawing.Point(90, 197)
        Me.ComboColor.MaxDropDownItems = 10
        Me.ComboColor.Name = "ComboColor"
        Me.ComboColor.Size = New System.Drawing.Size(64, 21)
        Me.ComboColor.TabIndex = 14
        '
        'BSav
        '
        Me.BSav.Location = New System.Drawing.Point(369, 398)
        Me.BSav.Name = "BSav"
        Me.BSav.Size = New System.Drawing.Size(49, 23)
        Me.BSav.TabIndex = 47
        Me.BSav.Text = "SET"
        Me.BSav.UseVisualStyleBackColor = True
        '
        'BAbrt
        '
        Me.BAbrt.Location = New System.Drawing.Point(1, 398)
        Me.BAbrt.Name = "BAbrt"
        Me.BAbrt.Size = New System.Drawing.Size(52, 23)
        Me.BAbrt.TabIndex = 48
        Me.BAbrt.Text = "ABORT"
        Me.BAbrt.UseVisualStyleBackColor = True
        '
        'CBAhi
        '
        Me.CBAhi.AutoSize = True
        Me.CBAhi.Location = New System.Drawing.Point(232, 155)
        Me.CBAhi.Name = "CBAhi"
        Me.CBAhi.Size = New System.Drawing.Size(133, 17)
        Me.CBAhi.TabIndex = 49
        Me.CBAhi.Text = "ALARM IF > ALARM 3"
        Me.CBAhi.UseVisualStyleBackColor = True
        '
        'CBAlo
        '
        Me.CBAlo.AutoSize = True
        Me.CBAlo.Location = New System.Drawing.Point(63, 155)
        Me.CBAlo.Name = "CBAlo"
        Me.CBAlo.Size = New System.Drawing.Size(133, 17)
        Me.CBAlo.TabIndex = 50
        Me.CBAlo.Text = "ALARM IF < ALARM 1"
        Me.CBAlo.UseVisualStyleBackColor = True
        '
        'CBLog
        '
        Me.CBLog.AutoSize = True
        Me.CBLog.Location = New System.Drawing.Point(47, 233)
        Me.CBLog.Name = "CBLog"
        Me.CBLog.Size = New System.Drawing.Size(126, 17)
        Me.CBLog.TabIndex = 51
        Me.CBLog.Text = "LOG TO DATABASE"
        Me.CBLog.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(282, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "CODE"
        '
        'TBCod
        '
        Me.TBCod.Location = New System.Drawing.Point(272, 21)
        Me.TBCod.Name = "TBCod"
        Me.TBCod.Size = New System.Drawing.Size(55, 20)
        Me.TBCod.TabIndex = 3
        Me.TBCod.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CHRT
        '
        ChartArea1.Name = "ChartArea1"
        Me.CHRT.ChartAreas.Add(ChartArea1)
        Legend1.Enabled = False
        Legend1.Name = "Legend1"
        Me.CHRT.Legends.Add(Legend1)
        Me.CHRT.Location = New System.Drawing.Point(3, 280)
        Me.CHRT.Name = "CHRT"
        Series1.ChartArea = "ChartArea1"
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Me.CHRT.Series.Add(Series1)
        Me.CHRT.Size = New System.Drawing.Size(215, 109)
        Me.CHRT.TabIndex = 58
        Me.CHRT.Text = "Chart2"
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(4, 280)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(214, 109)
        Me.PictureBox2.TabIndex = 42
        Me.PictureBox2.TabStop = False
        '
        'PB1
        '
        Me.PB1.ErrorImage = My.Resources.Resources.Gage5
        Me.PB1.Image = My.Resources.Resources.Gage5
        Me.PB1.Location = New System.Drawing.Point(228, 240)
        Me.PB1.Name = "PB1"
        Me.PB1.Size = New System.Drawing.Size(182, 149)
        Me.PB1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB1.TabIndex = 41
        Me.PB1.TabStop = False
        '
        'Bhelp
        '
        Me.Bhelp.Location = New System.Drawing.Point(171, 398)
        Me.Bhelp.Name = "Bhelp"
        Me.Bhelp.Size = New System.Drawing.Size(59, 23)
        Me.Bhelp.TabIndex = 59
        Me.Bhelp.Text = "HELP"
        Me.Bhelp.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(20, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(122, 12)
        Me.Label1.TabIndex = 60
        Me.Label1.Text = "Can add channels in CAL file"
        '
        'Fchan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(418, 424)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Bhelp)
        Me.Controls.Add(Me.CHRT)
        Me.Controls.Add(Me.CBLog)
        Me.Controls.Add(Me.CBAlo)
        Me.Controls.Add(Me.CBAhi)
        Me.Controls.Add(Me.BAbrt)
        Me.Controls.Add(Me.BSav)
        Me.Controls.Add(Me.ComboColor)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PB1)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.TBFilt)
        Me.Controls.Add(Me.TBmnr)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Tbmaj)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.TBwidth)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.TBDEC)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.TBMax)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.TBA3)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.TBA2)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.TBA1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TBMin)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Lvalue)
        Me.Controls.Add(Me.Lraw)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TBOFF)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TBFact)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TBUnit)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TBCod)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TBname)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Lch)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Label8)
        Me.Name = "Fchan"
        Me.Text = "Edit Channel Properties"
        CType(Me.CHRT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Lch As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TBname As System.Windows.Forms.TextBox
    Friend WithEvents TBUnit As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TBFact As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TBOFF As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Lraw As System.Windows.Forms.Label
    Friend WithEvents Lvalue As System.Windows.Forms.Label
    Friend WithEvents TBMin As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TBA1 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TBA2 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TBA3 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TBMax As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TBmnr As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Tbmaj As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TBwidth As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TBDEC As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TBFilt As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents PB1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ComboColor As System.Windows.Forms.ComboBox
    Friend WithEvents BSav As System.Windows.Forms.Button
    Friend WithEvents BAbrt As System.Windows.Forms.Button
    Friend WithEvents CBAhi As System.Windows.Forms.CheckBox
    Friend WithEvents CBAlo As System.Windows.Forms.CheckBox
    Friend WithEvents CBLog As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TBCod As System.Windows.Forms.TextBox
    Friend WithEvents CHRT As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Bhelp As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
