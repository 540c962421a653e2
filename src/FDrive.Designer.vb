<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FDrive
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
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.Bhelp = New System.Windows.Forms.Button()
        Me.Babort = New System.Windows.Forms.Button()
        Me.BStart = New System.Windows.Forms.Button()
        Me.Bfull = New System.Windows.Forms.Button()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TBT = New System.Windows.Forms.TextBox()
        Me.TBSpeed = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TBL = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TBTTL = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TBG = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TBC = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TBB = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Bfile = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CBRep = New System.Windows.Forms.CheckBox()
        Me.CBAT = New System.Windows.Forms.CheckBox()
        Me.BAT = New System.Windows.Forms.Button()
        Me.CBERR = New System.Windows.Forms.CheckBox()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Bhelp
        '
        Me.Bhelp.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Bhelp.Location = New System.Drawing.Point(498, 477)
        Me.Bhelp.Name = "Bhelp"
        Me.Bhelp.Size = New System.Drawing.Size(59, 23)
        Me.Bhelp.TabIndex = 36
        Me.Bhelp.Text = "HELP"
        Me.Bhelp.UseVisualStyleBackColor = True
        '
        'Babort
        '
        Me.Babort.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Babort.Location = New System.Drawing.Point(791, 477)
        Me.Babort.Name = "Babort"
        Me.Babort.Size = New System.Drawing.Size(59, 23)
        Me.Babort.TabIndex = 35
        Me.Babort.Text = "EXIT"
        Me.Babort.UseVisualStyleBackColor = True
        '
        'BStart
        '
        Me.BStart.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.BStart.Location = New System.Drawing.Point(579, 477)
        Me.BStart.Name = "BStart"
        Me.BStart.Size = New System.Drawing.Size(77, 23)
        Me.BStart.TabIndex = 34
        Me.BStart.Text = "START"
        Me.BStart.UseVisualStyleBackColor = True
        '
        'Bfull
        '
        Me.Bfull.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Bfull.Location = New System.Drawing.Point(1, 477)
        Me.Bfull.Name = "Bfull"
        Me.Bfull.Size = New System.Drawing.Size(88, 23)
        Me.Bfull.TabIndex = 37
        Me.Bfull.Text = "FULL SCREEN"
        Me.Bfull.UseVisualStyleBackColor = True
        '
        'Chart1
        '
        Me.Chart1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(1, 3)
        Me.Chart1.Name = "Chart1"
        Series1.ChartArea = "ChartArea1"
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Size = New System.Drawing.Size(849, 430)
        Me.Chart1.TabIndex = 38
        Me.Chart1.Text = "Chart1"
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(21, 436)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 13)
        Me.Label1.TabIndex = 39
        Me.Label1.Text = "TIME"
        '
        'TBT
        '
        Me.TBT.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.TBT.Location = New System.Drawing.Point(4, 452)
        Me.TBT.Name = "TBT"
        Me.TBT.Size = New System.Drawing.Size(71, 20)
        Me.TBT.TabIndex = 40
        Me.TBT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TBSpeed
        '
        Me.TBSpeed.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.TBSpeed.Location = New System.Drawing.Point(91, 452)
        Me.TBSpeed.Name = "TBSpeed"
        Me.TBSpeed.Size = New System.Drawing.Size(55, 20)
        Me.TBSpeed.TabIndex = 42
        Me.TBSpeed.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(96, 436)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 13)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "SPEED"
        '
        'TBL
        '
        Me.TBL.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.TBL.Location = New System.Drawing.Point(162, 452)
        Me.TBL.Name = "TBL"
        Me.TBL.Size = New System.Drawing.Size(45, 20)
        Me.TBL.TabIndex = 45
        Me.TBL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(166, 436)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 13)
        Me.Label4.TabIndex = 44
        Me.Label4.Text = "LOAD"
        '
        'TBTTL
        '
        Me.TBTTL.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.TBTTL.Location = New System.Drawing.Point(223, 451)
        Me.TBTTL.Name = "TBTTL"
        Me.TBTTL.Size = New System.Drawing.Size(40, 20)
        Me.TBTTL.TabIndex = 47
        Me.TBTTL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(210, 436)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 13)
        Me.Label5.TabIndex = 46
        Me.Label5.Text = "THROTTLE"
        '
        'TBG
        '
        Me.TBG.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.TBG.Location = New System.Drawing.Point(279, 451)
        Me.TBG.Name = "TBG"
        Me.TBG.Size = New System.Drawing.Size(40, 20)
        Me.TBG.TabIndex = 49
        Me.TBG.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(280, 435)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 13)
        Me.Label6.TabIndex = 48
        Me.Label6.Text = "GEAR"
        '
        'TBC
        '
        Me.TBC.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.TBC.Location = New System.Drawing.Point(335, 451)
        Me.TBC.Name = "TBC"
        Me.TBC.Size = New System.Drawing.Size(40, 20)
        Me.TBC.TabIndex = 51
        Me.TBC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(328, 435)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 13)
        Me.Label7.TabIndex = 50
        Me.Label7.Text = "CLUTCH"
        '
        'TBB
        '
        Me.TBB.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.TBB.Location = New System.Drawing.Point(391, 451)
        Me.TBB.Name = "TBB"
        Me.TBB.Size = New System.Drawing.Size(40, 20)
        Me.TBB.TabIndex = 53
        Me.TBB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(389, 435)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(43, 13)
        Me.Label8.TabIndex = 52
        Me.Label8.Text = "BREAK"
        '
        'Bfile
        '
        Me.Bfile.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Bfile.Location = New System.Drawing.Point(448, 439)
        Me.Bfile.Name = "Bfile"
        Me.Bfile.Size = New System.Drawing.Size(402, 32)
        Me.Bfile.TabIndex = 55
        Me.Bfile.Text = "CLICK TO SELECT DRIVE FILE"
        Me.Bfile.UseVisualStyleBackColor = True
        '
        'CBRep
        '
        Me.CBRep.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CBRep.AutoSize = True
        Me.CBRep.Location = New System.Drawing.Point(689, 481)
        Me.CBRep.Name = "CBRep"
        Me.CBRep.Size = New System.Drawing.Size(61, 17)
        Me.CBRep.TabIndex = 76
        Me.CBRep.Text = "Repeat"
        Me.ToolTip1.SetToolTip(Me.CBRep, "Continously Repeats Cycle")
        Me.CBRep.UseVisualStyleBackColor = True
        '
        'CBAT
        '
        Me.CBAT.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.CBAT.AutoSize = True
        Me.CBAT.Location = New System.Drawing.Point(108, 481)
        Me.CBAT.Name = "CBAT"
        Me.CBAT.Size = New System.Drawing.Size(123, 17)
        Me.CBAT.TabIndex = 72
        Me.CBAT.Text = "Auto Throttle Control"
        Me.CBAT.UseVisualStyleBackColor = True
        '
        'BAT
        '
        Me.BAT.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.BAT.Location = New System.Drawing.Point(237, 477)
        Me.BAT.Name = "BAT"
        Me.BAT.Size = New System.Drawing.Size(141, 23)
        Me.BAT.TabIndex = 73
        Me.BAT.Text = "AUTO THROTTLE CALS"
        Me.BAT.UseVisualStyleBackColor = True
        '
        'CBERR
        '
        Me.CBERR.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CBERR.AutoSize = True
        Me.CBERR.Location = New System.Drawing.Point(403, 480)
        Me.CBERR.Name = "CBERR"
        Me.CBERR.Size = New System.Drawing.Size(83, 17)
        Me.CBERR.TabIndex = 75
        Me.CBERR.Text = "Report Error"
        Me.CBERR.UseVisualStyleBackColor = True
        '
        'FDrive
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(850, 500)
        Me.Controls.Add(Me.CBRep)
        Me.Controls.Add(Me.CBERR)
        Me.Controls.Add(Me.BAT)
        Me.Controls.Add(Me.CBAT)
        Me.Controls.Add(Me.Bfile)
        Me.Controls.Add(Me.TBB)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TBC)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TBG)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TBTTL)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TBL)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TBSpeed)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TBT)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.Bfull)
        Me.Controls.Add(Me.Bhelp)
        Me.Controls.Add(Me.Babort)
        Me.Controls.Add(Me.BStart)
        Me.Name = "FDrive"
        Me.Text = "Drive Cycle Interface"
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Bhelp As System.Windows.Forms.Button
    Friend WithEvents Babort As System.Windows.Forms.Button
    Friend WithEvents BStart As System.Windows.Forms.Button
    Friend WithEvents Bfull As System.Windows.Forms.Button
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TBT As System.Windows.Forms.TextBox
    Friend WithEvents TBSpeed As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TBL As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TBTTL As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TBG As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TBC As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TBB As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Bfile As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents CBAT As System.Windows.Forms.CheckBox
    Friend WithEvents BAT As System.Windows.Forms.Button
    Friend WithEvents CBERR As System.Windows.Forms.CheckBox
    Friend WithEvents CBRep As System.Windows.Forms.CheckBox
End Class
