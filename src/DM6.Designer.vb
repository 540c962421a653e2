Partial Class DM6
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DM6))
        Dim ChartArea5 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend5 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea6 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend6 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea7 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend7 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series7 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea8 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend8 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series8 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea9 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend9 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series9 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BTother = New System.Windows.Forms.Button()
        Me.TrkTtl = New System.Windows.Forms.TrackBar()
        Me.BST = New System.Windows.Forms.Button()
        Me.LGM2 = New System.Windows.Forms.Label()
        Me.LmodeT = New System.Windows.Forms.Label()
        Me.LGN2 = New System.Windows.Forms.Label()
        Me.LGT2 = New System.Windows.Forms.Label()
        Me.BTTLDn = New System.Windows.Forms.Button()
        Me.BPreTtl = New System.Windows.Forms.Button()
        Me.RBT5 = New System.Windows.Forms.RadioButton()
        Me.LtitL = New System.Windows.Forms.Label()
        Me.PBG2 = New System.Windows.Forms.PictureBox()
        Me.BTTLUp = New System.Windows.Forms.Button()
        Me.TBTTL = New System.Windows.Forms.TextBox()
        Me.RBT4 = New System.Windows.Forms.RadioButton()
        Me.RBT3 = New System.Windows.Forms.RadioButton()
        Me.RBT2 = New System.Windows.Forms.RadioButton()
        Me.RBT1 = New System.Windows.Forms.RadioButton()
        Me.LabTtl = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.BLother = New System.Windows.Forms.Button()
        Me.BSL = New System.Windows.Forms.Button()
        Me.LGM3 = New System.Windows.Forms.Label()
        Me.LmodeL = New System.Windows.Forms.Label()
        Me.LLoad = New System.Windows.Forms.Label()
        Me.LGN3 = New System.Windows.Forms.Label()
        Me.LGT3 = New System.Windows.Forms.Label()
        Me.LLoadTitle = New System.Windows.Forms.Label()
        Me.RBL5 = New System.Windows.Forms.RadioButton()
        Me.BLOADn = New System.Windows.Forms.Button()
        Me.BPreLoad = New System.Windows.Forms.Button()
        Me.BLOADUp = New System.Windows.Forms.Button()
        Me.TBLOAD = New System.Windows.Forms.TextBox()
        Me.LtitR = New System.Windows.Forms.Label()
        Me.PBG3 = New System.Windows.Forms.PictureBox()
        Me.RBL4 = New System.Windows.Forms.RadioButton()
        Me.RBL3 = New System.Windows.Forms.RadioButton()
        Me.RBL2 = New System.Windows.Forms.RadioButton()
        Me.RBL1 = New System.Windows.Forms.RadioButton()
        Me.TrkLoad = New System.Windows.Forms.TrackBar()
        Me.T1 = New System.Windows.Forms.TextBox()
        Me.T2 = New System.Windows.Forms.TextBox()
        Me.T3 = New System.Windows.Forms.TextBox()
        Me.LT1 = New System.Windows.Forms.Label()
        Me.LT2 = New System.Windows.Forms.Label()
        Me.LT3 = New System.Windows.Forms.Label()
        Me.LT6 = New System.Windows.Forms.Label()
        Me.LT5 = New System.Windows.Forms.Label()
        Me.LT4 = New System.Windows.Forms.Label()
        Me.T6 = New System.Windows.Forms.TextBox()
        Me.T5 = New System.Windows.Forms.TextBox()
        Me.T4 = New System.Windows.Forms.TextBox()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.BCom = New System.Windows.Forms.Button()
        Me.BDAQ = New System.Windows.Forms.Button()
        Me.BDIGX = New System.Windows.Forms.Button()
        Me.Brem = New System.Windows.Forms.Button()
        Me.BC16 = New System.Windows.Forms.Button()
        Me.BUTime = New System.Windows.Forms.Button()
        Me.Bcal = New System.Windows.Forms.Button()
        Me.BC13 = New System.Windows.Forms.Button()
        Me.B3D = New System.Windows.Forms.Button()
        Me.BDIO = New System.Windows.Forms.Button()
        Me.BBat = New System.Windows.Forms.Button()
        Me.BDRV = New System.Windows.Forms.Button()
        Me.ButLog = New System.Windows.Forms.Button()
        Me.Brec = New System.Windows.Forms.Button()
        Me.BC10 = New System.Windows.Forms.Button()
        Me.BiSav = New System.Windows.Forms.Button()
        Me.LL1 = New System.Windows.Forms.Label()
        Me.LL2 = New System.Windows.Forms.Label()
        Me.LL3 = New System.Windows.Forms.Label()
        Me.LL4 = New System.Windows.Forms.Label()
        Me.LL5 = New System.Windows.Forms.Label()
        Me.Chart2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart3 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Balarm = New System.Windows.Forms.Button()
        Me.BTare = New System.Windows.Forms.Button()
        Me.Bodo = New System.Windows.Forms.Button()
        Me.BScrn = New System.Windows.Forms.Button()
        Me.Bpow = New System.Windows.Forms.Button()
        Me.Bmath = New System.Windows.Forms.Button()
        Me.Bhelp = New System.Windows.Forms.Button()
        Me.PBG1 = New System.Windows.Forms.PictureBox()
        Me.Bfuel = New System.Windows.Forms.Button()
        Me.Bemis = New System.Windows.Forms.Button()
        Me.BAO = New System.Windows.Forms.Button()
        Me.Bprint = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Bobd = New System.Windows.Forms.Button()
        Me.BOnLine = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.BEOL = New System.Windows.Forms.Button()
        Me.Bcan = New System.Windows.Forms.Button()
        Me.LV2 = New System.Windows.Forms.Label()
        Me.LV1 = New System.Windows.Forms.Label()
        Me.LGN1 = New System.Windows.Forms.Label()
        Me.LGT1 = New System.Windows.Forms.Label()
        Me.LGM1 = New System.Windows.Forms.Label()
        Me.LPG1X = New System.Windows.Forms.Label()
        Me.LPG1Y1 = New System.Windows.Forms.Label()
        Me.LPG1Y2 = New System.Windows.Forms.Label()
        Me.LPG1Y3 = New System.Windows.Forms.Label()
        Me.LPG1Y4 = New System.Windows.Forms.Label()
        Me.LPG2Y4 = New System.Windows.Forms.Label()
        Me.LPG2Y3 = New System.Windows.Forms.Label()
        Me.LPG2Y2 = New System.Windows.Forms.Label()
        Me.LPG2Y1 = New System.Windows.Forms.Label()
        Me.LPG2X = New System.Windows.Forms.Label()
        Me.Chart4 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart5 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.LHY3 = New System.Windows.Forms.Label()
        Me.LHY2 = New System.Windows.Forms.Label()
        Me.LHY4 = New System.Windows.Forms.Label()
        Me.LHY1 = New System.Windows.Forms.Label()
        Me.LHY7 = New System.Windows.Forms.Label()
        Me.LHY6 = New System.Windows.Forms.Label()
        Me.LHY8 = New System.Windows.Forms.Label()
        Me.LHY5 = New System.Windows.Forms.Label()
        Me.LHY11 = New System.Windows.Forms.Label()
        Me.LHY10 = New System.Windows.Forms.Label()
        Me.LHY12 = New System.Windows.Forms.Label()
        Me.LHY9 = New System.Windows.Forms.Label()
        Me.PBV2 = New System.Windows.Forms.PictureBox()
        Me.PBV1 = New System.Windows.Forms.PictureBox()
        Me.LED5 = New System.Windows.Forms.PictureBox()
        Me.LED4 = New System.Windows.Forms.PictureBox()
        Me.LED3 = New System.Windows.Forms.PictureBox()
        Me.LED1 = New System.Windows.Forms.PictureBox()
        Me.LED2 = New System.Windows.Forms.PictureBox()
        Me.TBDate = New System.Windows.Forms.TextBox()
        Me.TBName = New System.Windows.Forms.TextBox()
        Me.TBSTAT = New System.Windows.Forms.TextBox()
        Me.T7 = New System.Windows.Forms.TextBox()
        Me.LT7 = New System.Windows.Forms.Label()
        Me.T8 = New System.Windows.Forms.TextBox()
        Me.LT8 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        CType(Me.TrkTtl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBG2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PBG3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrkLoad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBG1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBV2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBV1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LED5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LED4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LED3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LED1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LED2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.BTother)
        Me.Panel1.Controls.Add(Me.TrkTtl)
        Me.Panel1.Controls.Add(Me.BST)
        Me.Panel1.Controls.Add(Me.LGM2)
        Me.Panel1.Controls.Add(Me.LmodeT)
        Me.Panel1.Controls.Add(Me.LGN2)
        Me.Panel1.Controls.Add(Me.LGT2)
        Me.Panel1.Controls.Add(Me.BTTLDn)
        Me.Panel1.Controls.Add(Me.BPreTtl)
        Me.Panel1.Controls.Add(Me.RBT5)
        Me.Panel1.Controls.Add(Me.LtitL)
        Me.Panel1.Controls.Add(Me.PBG2)
        Me.Panel1.Controls.Add(Me.BTTLUp)
        Me.Panel1.Controls.Add(Me.TBTTL)
        Me.Panel1.Controls.Add(Me.RBT4)
        Me.Panel1.Controls.Add(Me.RBT3)
        Me.Panel1.Controls.Add(Me.RBT2)
        Me.Panel1.Controls.Add(Me.RBT1)
        Me.Panel1.Controls.Add(Me.LabTtl)
        Me.Panel1.Location = New System.Drawing.Point(0, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(375, 250)
        Me.Panel1.TabIndex = 12
        '
        'BTother
        '
        Me.BTother.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BTother.BackColor = System.Drawing.SystemColors.Control
        Me.BTother.Location = New System.Drawing.Point(26, 167)
        Me.BTother.Name = "BTother"
        Me.BTother.Size = New System.Drawing.Size(55, 22)
        Me.BTother.TabIndex = 30
        Me.BTother.Text = "OTHER"
        Me.ToolTip1.SetToolTip(Me.BTother, "Click to send Setpoint")
        Me.BTother.UseVisualStyleBackColor = False
        '
        'TrkTtl
        '
        Me.TrkTtl.Location = New System.Drawing.Point(76, 24)
        Me.TrkTtl.Maximum = 100
        Me.TrkTtl.Name = "TrkTtl"
        Me.TrkTtl.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrkTtl.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TrkTtl.RightToLeftLayout = True
        Me.TrkTtl.Size = New System.Drawing.Size(48, 168)
        Me.TrkTtl.TabIndex = 29
        Me.TrkTtl.TickFrequency = 10
        '
        'BST
        '
        Me.BST.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BST.BackColor = System.Drawing.SystemColors.Control
        Me.BST.Location = New System.Drawing.Point(68, 226)
        Me.BST.Name = "BST"
        Me.BST.Size = New System.Drawing.Size(48, 22)
        Me.BST.TabIndex = 26
        Me.BST.Text = "SEND"
        Me.ToolTip1.SetToolTip(Me.BST, "Click to send Setpoint")
        Me.BST.UseVisualStyleBackColor = False
        '
        'LGM2
        '
        Me.LGM2.BackColor = System.Drawing.Color.White
        Me.LGM2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LGM2.Location = New System.Drawing.Point(210, 188)
        Me.LGM2.Name = "LGM2"
        Me.LGM2.Size = New System.Drawing.Size(80, 20)
        Me.LGM2.TabIndex = 25
        Me.LGM2.Text = "Label2"
        Me.LGM2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LmodeT
        '
        Me.LmodeT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LmodeT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LmodeT.Location = New System.Drawing.Point(28, 60)
        Me.LmodeT.Name = "LmodeT"
        Me.LmodeT.Size = New System.Drawing.Size(43, 24)
        Me.LmodeT.TabIndex = 24
        Me.LmodeT.Text = "MM"
        Me.LmodeT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LGN2
        '
        Me.LGN2.BackColor = System.Drawing.Color.White
        Me.LGN2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LGN2.Location = New System.Drawing.Point(216, 212)
        Me.LGN2.Name = "LGN2"
        Me.LGN2.Size = New System.Drawing.Size(70, 24)
        Me.LGN2.TabIndex = 16
        Me.LGN2.Text = "Label2"
        Me.LGN2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LGT2
        '
        Me.LGT2.AutoSize = True
        Me.LGT2.BackColor = System.Drawing.Color.White
        Me.LGT2.Location = New System.Drawing.Point(130, 38)
        Me.LGT2.Name = "LGT2"
        Me.LGT2.Size = New System.Drawing.Size(39, 13)
        Me.LGT2.TabIndex = 15
        Me.LGT2.Text = "Label2"
        '
        'BTTLDn
        '
        Me.BTTLDn.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BTTLDn.BackColor = System.Drawing.SystemColors.Control
        Me.BTTLDn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTTLDn.Location = New System.Drawing.Point(6, 202)
        Me.BTTLDn.Name = "BTTLDn"
        Me.BTTLDn.Size = New System.Drawing.Size(23, 23)
        Me.BTTLDn.TabIndex = 14
        Me.BTTLDn.Text = "-"
        Me.BTTLDn.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTTLDn.UseVisualStyleBackColor = False
        '
        'BPreTtl
        '
        Me.BPreTtl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BPreTtl.BackColor = System.Drawing.SystemColors.Control
        Me.BPreTtl.Location = New System.Drawing.Point(5, 226)
        Me.BPreTtl.Name = "BPreTtl"
        Me.BPreTtl.Size = New System.Drawing.Size(58, 22)
        Me.BPreTtl.TabIndex = 13
        Me.BPreTtl.Text = "PRESET"
        Me.BPreTtl.UseVisualStyleBackColor = False
        '
        'RBT5
        '
        Me.RBT5.Location = New System.Drawing.Point(9, 166)
        Me.RBT5.Name = "RBT5"
        Me.RBT5.Size = New System.Drawing.Size(11, 17)
        Me.RBT5.TabIndex = 12
        Me.RBT5.TabStop = True
        Me.RBT5.UseVisualStyleBackColor = True
        '
        'LtitL
        '
        Me.LtitL.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LtitL.Location = New System.Drawing.Point(3, 1)
        Me.LtitL.Name = "LtitL"
        Me.LtitL.Size = New System.Drawing.Size(369, 25)
        Me.LtitL.TabIndex = 3
        Me.LtitL.Text = "LEFT TITLE LABEL"
        '
        'PBG2
        '
        Me.PBG2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PBG2.Image = CType(resources.GetObject("PBG2.Image"), System.Drawing.Image)
        Me.PBG2.Location = New System.Drawing.Point(125, 30)
        Me.PBG2.Name = "PBG2"
        Me.PBG2.Size = New System.Drawing.Size(250, 220)
        Me.PBG2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBG2.TabIndex = 11
        Me.PBG2.TabStop = False
        '
        'BTTLUp
        '
        Me.BTTLUp.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BTTLUp.BackColor = System.Drawing.SystemColors.Control
        Me.BTTLUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTTLUp.Location = New System.Drawing.Point(93, 202)
        Me.BTTLUp.Name = "BTTLUp"
        Me.BTTLUp.Size = New System.Drawing.Size(23, 23)
        Me.BTTLUp.TabIndex = 9
        Me.BTTLUp.Text = "+"
        Me.BTTLUp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTTLUp.UseVisualStyleBackColor = False
        '
        'TBTTL
        '
        Me.TBTTL.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBTTL.Location = New System.Drawing.Point(31, 200)
        Me.TBTTL.Name = "TBTTL"
        Me.TBTTL.Size = New System.Drawing.Size(58, 26)
        Me.TBTTL.TabIndex = 6
        Me.TBTTL.Text = "....................................................................................................." & _
            "..................................................................................................."
        Me.TBTTL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TBTTL, "Throttle Control Set Point")
        '
        'RBT4
        '
        Me.RBT4.Location = New System.Drawing.Point(9, 146)
        Me.RBT4.Name = "RBT4"
        Me.RBT4.Size = New System.Drawing.Size(50, 17)
        Me.RBT4.TabIndex = 4
        Me.RBT4.TabStop = True
        Me.RBT4.Text = "Drive"
        Me.RBT4.UseVisualStyleBackColor = True
        '
        'RBT3
        '
        Me.RBT3.Location = New System.Drawing.Point(9, 125)
        Me.RBT3.Name = "RBT3"
        Me.RBT3.Size = New System.Drawing.Size(59, 17)
        Me.RBT3.TabIndex = 3
        Me.RBT3.TabStop = True
        Me.RBT3.Text = "Torque"
        Me.RBT3.UseVisualStyleBackColor = True
        '
        'RBT2
        '
        Me.RBT2.Location = New System.Drawing.Point(9, 104)
        Me.RBT2.Name = "RBT2"
        Me.RBT2.Size = New System.Drawing.Size(56, 17)
        Me.RBT2.TabIndex = 2
        Me.RBT2.TabStop = True
        Me.RBT2.Text = "Speed"
        Me.RBT2.UseVisualStyleBackColor = True
        '
        'RBT1
        '
        Me.RBT1.Location = New System.Drawing.Point(9, 83)
        Me.RBT1.Name = "RBT1"
        Me.RBT1.Size = New System.Drawing.Size(60, 17)
        Me.RBT1.TabIndex = 1
        Me.RBT1.TabStop = True
        Me.RBT1.Text = "Manual"
        Me.RBT1.UseVisualStyleBackColor = True
        '
        'LabTtl
        '
        Me.LabTtl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabTtl.Location = New System.Drawing.Point(7, 26)
        Me.LabTtl.Name = "LabTtl"
        Me.LabTtl.Size = New System.Drawing.Size(82, 32)
        Me.LabTtl.TabIndex = 0
        Me.LabTtl.Text = "Throttle" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Control"
        Me.LabTtl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LabTtl, "Using Scaled Values when RED" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Set in Cals - Throttle Scaling")
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.BLother)
        Me.Panel2.Controls.Add(Me.BSL)
        Me.Panel2.Controls.Add(Me.LGM3)
        Me.Panel2.Controls.Add(Me.LmodeL)
        Me.Panel2.Controls.Add(Me.LLoad)
        Me.Panel2.Controls.Add(Me.LGN3)
        Me.Panel2.Controls.Add(Me.LGT3)
        Me.Panel2.Controls.Add(Me.LLoadTitle)
        Me.Panel2.Controls.Add(Me.RBL5)
        Me.Panel2.Controls.Add(Me.BLOADn)
        Me.Panel2.Controls.Add(Me.BPreLoad)
        Me.Panel2.Controls.Add(Me.BLOADUp)
        Me.Panel2.Controls.Add(Me.TBLOAD)
        Me.Panel2.Controls.Add(Me.LtitR)
        Me.Panel2.Controls.Add(Me.PBG3)
        Me.Panel2.Controls.Add(Me.RBL4)
        Me.Panel2.Controls.Add(Me.RBL3)
        Me.Panel2.Controls.Add(Me.RBL2)
        Me.Panel2.Controls.Add(Me.RBL1)
        Me.Panel2.Controls.Add(Me.TrkLoad)
        Me.Panel2.Location = New System.Drawing.Point(817, 1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(375, 250)
        Me.Panel2.TabIndex = 13
        '
        'BLother
        '
        Me.BLother.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BLother.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BLother.BackColor = System.Drawing.SystemColors.Control
        Me.BLother.Location = New System.Drawing.Point(294, 163)
        Me.BLother.Name = "BLother"
        Me.BLother.Size = New System.Drawing.Size(55, 22)
        Me.BLother.TabIndex = 29
        Me.BLother.Text = "OTHER"
        Me.BLother.UseVisualStyleBackColor = False
        '
        'BSL
        '
        Me.BSL.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BSL.BackColor = System.Drawing.SystemColors.Control
        Me.BSL.Location = New System.Drawing.Point(320, 226)
        Me.BSL.Name = "BSL"
        Me.BSL.Size = New System.Drawing.Size(48, 21)
        Me.BSL.TabIndex = 27
        Me.BSL.Text = "SEND"
        Me.ToolTip1.SetToolTip(Me.BSL, "Click to send Setpoint")
        Me.BSL.UseVisualStyleBackColor = False
        '
        'LGM3
        '
        Me.LGM3.BackColor = System.Drawing.Color.White
        Me.LGM3.Location = New System.Drawing.Point(85, 187)
        Me.LGM3.Name = "LGM3"
        Me.LGM3.Size = New System.Drawing.Size(80, 20)
        Me.LGM3.TabIndex = 26
        Me.LGM3.Text = "Label3"
        Me.LGM3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LmodeL
        '
        Me.LmodeL.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LmodeL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LmodeL.Location = New System.Drawing.Point(300, 62)
        Me.LmodeL.Name = "LmodeL"
        Me.LmodeL.Size = New System.Drawing.Size(43, 15)
        Me.LmodeL.TabIndex = 23
        Me.LmodeL.Text = "MM"
        Me.LmodeL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LLoad
        '
        Me.LLoad.Location = New System.Drawing.Point(291, 186)
        Me.LLoad.Name = "LLoad"
        Me.LLoad.Size = New System.Drawing.Size(49, 13)
        Me.LLoad.TabIndex = 22
        Me.LLoad.Text = "Label2"
        Me.LLoad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LGN3
        '
        Me.LGN3.BackColor = System.Drawing.Color.White
        Me.LGN3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LGN3.Location = New System.Drawing.Point(91, 212)
        Me.LGN3.Name = "LGN3"
        Me.LGN3.Size = New System.Drawing.Size(70, 24)
        Me.LGN3.TabIndex = 21
        Me.LGN3.Text = "Label2"
        Me.LGN3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LGT3
        '
        Me.LGT3.AutoSize = True
        Me.LGT3.BackColor = System.Drawing.Color.White
        Me.LGT3.Location = New System.Drawing.Point(5, 38)
        Me.LGT3.Name = "LGT3"
        Me.LGT3.Size = New System.Drawing.Size(39, 13)
        Me.LGT3.TabIndex = 20
        Me.LGT3.Text = "Label2"
        '
        'LLoadTitle
        '
        Me.LLoadTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LLoadTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LLoadTitle.Location = New System.Drawing.Point(289, 23)
        Me.LLoadTitle.Name = "LLoadTitle"
        Me.LLoadTitle.Size = New System.Drawing.Size(79, 39)
        Me.LLoadTitle.TabIndex = 15
        Me.LLoadTitle.Text = "Load" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Control"
        Me.LLoadTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RBL5
        '
        Me.RBL5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RBL5.Location = New System.Drawing.Point(354, 166)
        Me.RBL5.Name = "RBL5"
        Me.RBL5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RBL5.Size = New System.Drawing.Size(13, 17)
        Me.RBL5.TabIndex = 19
        Me.RBL5.TabStop = True
        Me.RBL5.UseVisualStyleBackColor = True
        '
        'BLOADn
        '
        Me.BLOADn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BLOADn.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BLOADn.BackColor = System.Drawing.SystemColors.Control
        Me.BLOADn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BLOADn.Location = New System.Drawing.Point(259, 202)
        Me.BLOADn.Name = "BLOADn"
        Me.BLOADn.Size = New System.Drawing.Size(23, 23)
        Me.BLOADn.TabIndex = 18
        Me.BLOADn.Text = "-"
        Me.BLOADn.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.BLOADn, "Decrease Setpoint")
        Me.BLOADn.UseVisualStyleBackColor = False
        '
        'BPreLoad
        '
        Me.BPreLoad.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BPreLoad.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BPreLoad.BackColor = System.Drawing.SystemColors.Control
        Me.BPreLoad.Location = New System.Drawing.Point(259, 226)
        Me.BPreLoad.Name = "BPreLoad"
        Me.BPreLoad.Size = New System.Drawing.Size(58, 21)
        Me.BPreLoad.TabIndex = 17
        Me.BPreLoad.Text = "PRESET"
        Me.BPreLoad.UseVisualStyleBackColor = False
        '
        'BLOADUp
        '
        Me.BLOADUp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BLOADUp.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BLOADUp.BackColor = System.Drawing.SystemColors.Control
        Me.BLOADUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BLOADUp.Location = New System.Drawing.Point(345, 202)
        Me.BLOADUp.Name = "BLOADUp"
        Me.BLOADUp.Size = New System.Drawing.Size(23, 23)
        Me.BLOADUp.TabIndex = 16
        Me.BLOADUp.Text = "+"
        Me.BLOADUp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.BLOADUp, "Increase Setpoint")
        Me.BLOADUp.UseVisualStyleBackColor = False
        '
        'TBLOAD
        '
        Me.TBLOAD.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TBLOAD.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBLOAD.Location = New System.Drawing.Point(284, 200)
        Me.TBLOAD.Name = "TBLOAD"
        Me.TBLOAD.Size = New System.Drawing.Size(58, 26)
        Me.TBLOAD.TabIndex = 15
        Me.TBLOAD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TBLOAD, "Dyno Load Set Point")
        '
        'LtitR
        '
        Me.LtitR.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LtitR.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LtitR.Location = New System.Drawing.Point(3, 1)
        Me.LtitR.Name = "LtitR"
        Me.LtitR.Size = New System.Drawing.Size(372, 25)
        Me.LtitR.TabIndex = 3
        Me.LtitR.Text = "RIGHT TITLE LABEL"
        Me.LtitR.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PBG3
        '
        Me.PBG3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PBG3.Image = CType(resources.GetObject("PBG3.Image"), System.Drawing.Image)
        Me.PBG3.Location = New System.Drawing.Point(0, 30)
        Me.PBG3.Name = "PBG3"
        Me.PBG3.Size = New System.Drawing.Size(250, 220)
        Me.PBG3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBG3.TabIndex = 11
        Me.PBG3.TabStop = False
        '
        'RBL4
        '
        Me.RBL4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RBL4.Location = New System.Drawing.Point(317, 143)
        Me.RBL4.Name = "RBL4"
        Me.RBL4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RBL4.Size = New System.Drawing.Size(50, 17)
        Me.RBL4.TabIndex = 4
        Me.RBL4.TabStop = True
        Me.RBL4.Text = "Drive"
        Me.RBL4.UseVisualStyleBackColor = True
        '
        'RBL3
        '
        Me.RBL3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RBL3.Location = New System.Drawing.Point(308, 122)
        Me.RBL3.Name = "RBL3"
        Me.RBL3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RBL3.Size = New System.Drawing.Size(59, 17)
        Me.RBL3.TabIndex = 3
        Me.RBL3.TabStop = True
        Me.RBL3.Text = "Torque"
        Me.RBL3.UseVisualStyleBackColor = True
        '
        'RBL2
        '
        Me.RBL2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RBL2.Location = New System.Drawing.Point(311, 101)
        Me.RBL2.Name = "RBL2"
        Me.RBL2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RBL2.Size = New System.Drawing.Size(56, 17)
        Me.RBL2.TabIndex = 2
        Me.RBL2.TabStop = True
        Me.RBL2.Text = "Speed"
        Me.RBL2.UseVisualStyleBackColor = True
        '
        'RBL1
        '
        Me.RBL1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RBL1.Location = New System.Drawing.Point(307, 80)
        Me.RBL1.Name = "RBL1"
        Me.RBL1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RBL1.Size = New System.Drawing.Size(60, 17)
        Me.RBL1.TabIndex = 1
        Me.RBL1.TabStop = True
        Me.RBL1.Text = "Manual"
        Me.RBL1.UseVisualStyleBackColor = True
        '
        'TrkLoad
        '
        Me.TrkLoad.Location = New System.Drawing.Point(253, 29)
        Me.TrkLoad.Maximum = 100
        Me.TrkLoad.Name = "TrkLoad"
        Me.TrkLoad.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrkLoad.Size = New System.Drawing.Size(48, 168)
        Me.TrkLoad.TabIndex = 28
        Me.TrkLoad.TickFrequency = 10
        '
        'T1
        '
        Me.T1.BackColor = System.Drawing.Color.Black
        Me.T1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T1.ForeColor = System.Drawing.Color.Lime
        Me.T1.Location = New System.Drawing.Point(1, 275)
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(119, 38)
        Me.T1.TabIndex = 13
        Me.T1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T2
        '
        Me.T2.BackColor = System.Drawing.Color.Black
        Me.T2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2.ForeColor = System.Drawing.Color.Lime
        Me.T2.Location = New System.Drawing.Point(122, 275)
        Me.T2.Name = "T2"
        Me.T2.Size = New System.Drawing.Size(119, 38)
        Me.T2.TabIndex = 15
        Me.T2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T3
        '
        Me.T3.BackColor = System.Drawing.Color.Black
        Me.T3.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3.ForeColor = System.Drawing.Color.Lime
        Me.T3.Location = New System.Drawing.Point(243, 275)
        Me.T3.Name = "T3"
        Me.T3.Size = New System.Drawing.Size(119, 38)
        Me.T3.TabIndex = 16
        Me.T3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LT1
        '
        Me.LT1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LT1.Location = New System.Drawing.Point(-6, 251)
        Me.LT1.Name = "LT1"
        Me.LT1.Size = New System.Drawing.Size(130, 23)
        Me.LT1.TabIndex = 17
        Me.LT1.Text = "Label5"
        Me.LT1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LT2
        '
        Me.LT2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LT2.Location = New System.Drawing.Point(121, 251)
        Me.LT2.Name = "LT2"
        Me.LT2.Size = New System.Drawing.Size(130, 23)
        Me.LT2.TabIndex = 18
        Me.LT2.Text = "Label6"
        Me.LT2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LT3
        '
        Me.LT3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LT3.Location = New System.Drawing.Point(245, 252)
        Me.LT3.Name = "LT3"
        Me.LT3.Size = New System.Drawing.Size(130, 23)
        Me.LT3.TabIndex = 19
        Me.LT3.Text = "Label7"
        Me.LT3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LT6
        '
        Me.LT6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LT6.Location = New System.Drawing.Point(949, 252)
        Me.LT6.Name = "LT6"
        Me.LT6.Size = New System.Drawing.Size(130, 23)
        Me.LT6.TabIndex = 25
        Me.LT6.Text = "Label8"
        Me.LT6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LT5
        '
        Me.LT5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LT5.Location = New System.Drawing.Point(832, 251)
        Me.LT5.Name = "LT5"
        Me.LT5.Size = New System.Drawing.Size(130, 23)
        Me.LT5.TabIndex = 24
        Me.LT5.Text = "Label9"
        Me.LT5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LT4
        '
        Me.LT4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LT4.Location = New System.Drawing.Point(708, 251)
        Me.LT4.Name = "LT4"
        Me.LT4.Size = New System.Drawing.Size(130, 23)
        Me.LT4.TabIndex = 23
        Me.LT4.Text = "Label10"
        Me.LT4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'T6
        '
        Me.T6.BackColor = System.Drawing.Color.Black
        Me.T6.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T6.ForeColor = System.Drawing.Color.Lime
        Me.T6.Location = New System.Drawing.Point(954, 275)
        Me.T6.Name = "T6"
        Me.T6.Size = New System.Drawing.Size(119, 38)
        Me.T6.TabIndex = 22
        Me.T6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T5
        '
        Me.T5.BackColor = System.Drawing.Color.Black
        Me.T5.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T5.ForeColor = System.Drawing.Color.Lime
        Me.T5.Location = New System.Drawing.Point(833, 275)
        Me.T5.Name = "T5"
        Me.T5.Size = New System.Drawing.Size(119, 38)
        Me.T5.TabIndex = 21
        Me.T5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T4
        '
        Me.T4.BackColor = System.Drawing.Color.Black
        Me.T4.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T4.ForeColor = System.Drawing.Color.Lime
        Me.T4.Location = New System.Drawing.Point(712, 275)
        Me.T4.Name = "T4"
        Me.T4.Size = New System.Drawing.Size(119, 38)
        Me.T4.TabIndex = 20
        Me.T4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Chart1
        '
        ChartArea5.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea5)
        Legend5.Enabled = False
        Legend5.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend5)
        Me.Chart1.Location = New System.Drawing.Point(307, 318)
        Me.Chart1.Name = "Chart1"
        Series5.ChartArea = "ChartArea1"
        Series5.Legend = "Legend1"
        Series5.Name = "Series1"
        Me.Chart1.Series.Add(Series5)
        Me.Chart1.Size = New System.Drawing.Size(579, 300)
        Me.Chart1.TabIndex = 26
        Me.Chart1.Text = "Chart1"
        '
        'BCom
        '
        Me.BCom.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BCom.BackColor = System.Drawing.SystemColors.Control
        Me.BCom.Location = New System.Drawing.Point(0, 679)
        Me.BCom.Name = "BCom"
        Me.BCom.Size = New System.Drawing.Size(58, 23)
        Me.BCom.TabIndex = 27
        Me.BCom.Text = "COMS"
        Me.ToolTip1.SetToolTip(Me.BCom, "RED: No coms to controller" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "GREEN: Coms OK" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Click to adjust Cop" & _
                "y Port, Baud Rate" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Also you can get on-line acess to another dyno" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "or allow acess to your " & _
                "dyno for trouble shooting")
        Me.BCom.UseVisualStyleBackColor = False
        '
        'BDAQ
        '
        Me.BDAQ.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BDAQ.BackColor = System.Drawing.SystemColors.Control
        Me.BDAQ.Location = New System.Drawing.Point(64, 679)
        Me.BDAQ.Name = "BDAQ"
        Me.BDAQ.Size = New System.Drawing.Size(58, 23)
        Me.BDAQ.TabIndex = 28
        Me.BDAQ.Text = "DAQ-X"
        Me.ToolTip1.SetToolTip(Me.BDAQ, "Opens Extended DAQ Controls" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Click to turn ON X-DAQ")
        Me.BDAQ.UseVisualStyleBackColor = False
        '
        'BDIGX
        '
        Me.BDIGX.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BDIGX.BackColor = System.Drawing.SystemColors.Control
        Me.BDIGX.Location = New System.Drawing.Point(128, 679)
        Me.BDIGX.Name = "BDIGX"
        Me.BDIGX.Size = New System.Drawing.Size(58, 23)
        Me.BDIGX.TabIndex = 29
        Me.BDIGX.Text = "DIG-X"
        Me.ToolTip1.SetToolTip(Me.BDIGX, "Opens Extension Digital I/O Controls" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Click to turn ON X-Digital I/O")
        Me.BDIGX.UseVisualStyleBackColor = False
        '
        'Brem
        '
        Me.Brem.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Brem.BackColor = System.Drawing.SystemColors.Control
        Me.Brem.Location = New System.Drawing.Point(192, 679)
        Me.Brem.Name = "Brem"
        Me.Brem.Size = New System.Drawing.Size(58, 23)
        Me.Brem.TabIndex = 30
        Me.Brem.Text = "REMOTE"
        Me.ToolTip1.SetToolTip(Me.Brem, "Assign Controls for Remote Control")
        Me.Brem.UseVisualStyleBackColor = False
        '
        'BC16
        '
        Me.BC16.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BC16.BackColor = System.Drawing.SystemColors.Control
        Me.BC16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BC16.Location = New System.Drawing.Point(1138, 679)
        Me.BC16.Name = "BC16"
        Me.BC16.Size = New System.Drawing.Size(50, 23)
        Me.BC16.TabIndex = 34
        Me.BC16.Text = "EXIT"
        Me.BC16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.BC16, "Saves Calibrations and EXITS" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "To exist without saving hit X")
        Me.BC16.UseVisualStyleBackColor = False
        '
        'BUTime
        '
        Me.BUTime.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BUTime.BackColor = System.Drawing.SystemColors.Control
        Me.BUTime.Location = New System.Drawing.Point(1071, 679)
        Me.BUTime.Name = "BUTime"
        Me.BUTime.Size = New System.Drawing.Size(58, 23)
        Me.BUTime.TabIndex = 33
        Me.BUTime.Text = "TIME"
        Me.ToolTip1.SetToolTip(Me.BUTime, "Click to RESET Time")
        Me.BUTime.UseVisualStyleBackColor = False
        '
        'Bcal
        '
        Me.Bcal.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Bcal.BackColor = System.Drawing.SystemColors.Control
        Me.Bcal.Location = New System.Drawing.Point(1007, 679)
        Me.Bcal.Name = "Bcal"
        Me.Bcal.Size = New System.Drawing.Size(58, 23)
        Me.Bcal.TabIndex = 32
        Me.Bcal.Text = "CALS"
        Me.ToolTip1.SetToolTip(Me.Bcal, "Edit Dynamometer Calibrations")
        Me.Bcal.UseVisualStyleBackColor = False
        '
        'BC13
        '
        Me.BC13.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BC13.BackColor = System.Drawing.SystemColors.Control
        Me.BC13.Location = New System.Drawing.Point(943, 679)
        Me.BC13.Name = "BC13"
        Me.BC13.Size = New System.Drawing.Size(58, 23)
        Me.BC13.TabIndex = 31
        Me.BC13.Text = "CHANNELS"
        Me.ToolTip1.SetToolTip(Me.BC13, "Edit Channel Properties")
        Me.BC13.UseVisualStyleBackColor = False
        '
        'B3D
        '
        Me.B3D.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.B3D.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.B3D.Location = New System.Drawing.Point(484, 679)
        Me.B3D.Name = "B3D"
        Me.B3D.Size = New System.Drawing.Size(58, 23)
        Me.B3D.TabIndex = 38
        Me.B3D.Text = "3D"
        Me.ToolTip1.SetToolTip(Me.B3D, "Opens screen & controls" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for viewing 3D Grafs")
        Me.B3D.UseVisualStyleBackColor = False
        '
        'BDIO
        '
        Me.BDIO.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BDIO.BackColor = System.Drawing.SystemColors.Control
        Me.BDIO.Location = New System.Drawing.Point(420, 679)
        Me.BDIO.Name = "BDIO"
        Me.BDIO.Size = New System.Drawing.Size(58, 23)
        Me.BDIO.TabIndex = 37
        Me.BDIO.Text = "DIO"
        Me.ToolTip1.SetToolTip(Me.BDIO, "Opens Digital I/O Display")
        Me.BDIO.UseVisualStyleBackColor = False
        '
        'BBat
        '
        Me.BBat.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BBat.BackColor = System.Drawing.SystemColors.Control
        Me.BBat.Location = New System.Drawing.Point(356, 679)
        Me.BBat.Name = "BBat"
        Me.BBat.Size = New System.Drawing.Size(58, 23)
        Me.BBat.TabIndex = 36
        Me.BBat.Text = "BATCH"
        Me.ToolTip1.SetToolTip(Me.BBat, "Opens Batch Control window")
        Me.BBat.UseVisualStyleBackColor = False
        '
        'BDRV
        '
        Me.BDRV.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BDRV.BackColor = System.Drawing.SystemColors.Control
        Me.BDRV.Location = New System.Drawing.Point(292, 679)
        Me.BDRV.Name = "BDRV"
        Me.BDRV.Size = New System.Drawing.Size(58, 23)
        Me.BDRV.TabIndex = 35
        Me.BDRV.Text = "DRIVE"
        Me.ToolTip1.SetToolTip(Me.BDRV, "Opens the Drvie Cycle display")
        Me.BDRV.UseVisualStyleBackColor = False
        '
        'ButLog
        '
        Me.ButLog.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ButLog.BackColor = System.Drawing.SystemColors.Control
        Me.ButLog.Location = New System.Drawing.Point(849, 679)
        Me.ButLog.Name = "ButLog"
        Me.ButLog.Size = New System.Drawing.Size(58, 23)
        Me.ButLog.TabIndex = 42
        Me.ButLog.Text = "LOG"
        Me.ToolTip1.SetToolTip(Me.ButLog, "RED: Logging OFF Click to turn ON" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "YELLOW: Logging SLOW (>2 sec)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "GREEN: Logging/ " & _
                "Click to Change Log file name/OFF Logging")
        Me.ButLog.UseVisualStyleBackColor = False
        '
        'Brec
        '
        Me.Brec.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Brec.BackColor = System.Drawing.SystemColors.Control
        Me.Brec.Location = New System.Drawing.Point(785, 679)
        Me.Brec.Name = "Brec"
        Me.Brec.Size = New System.Drawing.Size(58, 23)
        Me.Brec.TabIndex = 41
        Me.Brec.Text = "REC"
        Me.ToolTip1.SetToolTip(Me.Brec, "Records commands sent to Dyno Controller" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and saves to a BATCH file for re-running." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "BATCH" & _
                " file can also be edited, add loops...")
        Me.Brec.UseVisualStyleBackColor = False
        '
        'BC10
        '
        Me.BC10.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BC10.BackColor = System.Drawing.SystemColors.Control
        Me.BC10.Location = New System.Drawing.Point(721, 679)
        Me.BC10.Name = "BC10"
        Me.BC10.Size = New System.Drawing.Size(58, 23)
        Me.BC10.TabIndex = 40
        Me.BC10.Text = "NOTE"
        Me.ToolTip1.SetToolTip(Me.BC10, "Add a note to the Data File")
        Me.BC10.UseVisualStyleBackColor = False
        '
        'BiSav
        '
        Me.BiSav.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BiSav.BackColor = System.Drawing.SystemColors.Control
        Me.BiSav.Location = New System.Drawing.Point(657, 679)
        Me.BiSav.Name = "BiSav"
        Me.BiSav.Size = New System.Drawing.Size(58, 23)
        Me.BiSav.TabIndex = 39
        Me.BiSav.Text = "i-SAVE"
        Me.ToolTip1.SetToolTip(Me.BiSav, "Instant Save:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Saves all data once each time you click" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Default fine" & _
                "name is LOGFILE.DAT")
        Me.BiSav.UseVisualStyleBackColor = False
        '
        'LL1
        '
        Me.LL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LL1.Location = New System.Drawing.Point(485, 255)
        Me.LL1.Name = "LL1"
        Me.LL1.Size = New System.Drawing.Size(44, 23)
        Me.LL1.TabIndex = 52
        Me.LL1.Text = "Label11"
        Me.LL1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LL2
        '
        Me.LL2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LL2.Location = New System.Drawing.Point(530, 255)
        Me.LL2.Name = "LL2"
        Me.LL2.Size = New System.Drawing.Size(44, 23)
        Me.LL2.TabIndex = 53
        Me.LL2.Text = "Label12"
        Me.LL2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LL3
        '
        Me.LL3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LL3.Location = New System.Drawing.Point(574, 255)
        Me.LL3.Name = "LL3"
        Me.LL3.Size = New System.Drawing.Size(44, 23)
        Me.LL3.TabIndex = 54
        Me.LL3.Text = "Label13"
        Me.LL3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LL4
        '
        Me.LL4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LL4.Location = New System.Drawing.Point(620, 255)
        Me.LL4.Name = "LL4"
        Me.LL4.Size = New System.Drawing.Size(44, 23)
        Me.LL4.TabIndex = 55
        Me.LL4.Text = "Label14"
        Me.LL4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LL5
        '
        Me.LL5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LL5.Location = New System.Drawing.Point(664, 255)
        Me.LL5.Name = "LL5"
        Me.LL5.Size = New System.Drawing.Size(44, 23)
        Me.LL5.TabIndex = 56
        Me.LL5.Text = "Label15"
        Me.LL5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Chart2
        '
        ChartArea6.Name = "ChartArea1"
        Me.Chart2.ChartAreas.Add(ChartArea6)
        Legend6.Enabled = False
        Legend6.Name = "Legend1"
        Me.Chart2.Legends.Add(Legend6)
        Me.Chart2.Location = New System.Drawing.Point(1, 318)
        Me.Chart2.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.Chart2.Name = "Chart2"
        Series6.ChartArea = "ChartArea1"
        Series6.Legend = "Legend1"
        Series6.Name = "Series1"
        Me.Chart2.Series.Add(Series6)
        Me.Chart2.Size = New System.Drawing.Size(300, 300)
        Me.Chart2.TabIndex = 57
        Me.Chart2.Text = "Chart2"
        '
        'Chart3
        '
        ChartArea7.Name = "ChartArea1"
        Me.Chart3.ChartAreas.Add(ChartArea7)
        Legend7.Enabled = False
        Legend7.Name = "Legend1"
        Me.Chart3.Legends.Add(Legend7)
        Me.Chart3.Location = New System.Drawing.Point(892, 318)
        Me.Chart3.Name = "Chart3"
        Series7.ChartArea = "ChartArea1"
        Series7.Legend = "Legend1"
        Series7.Name = "Series1"
        Me.Chart3.Series.Add(Series7)
        Me.Chart3.Size = New System.Drawing.Size(300, 300)
        Me.Chart3.TabIndex = 58
        Me.Chart3.Text = "Chart3"
        '
        'Balarm
        '
        Me.Balarm.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Balarm.BackColor = System.Drawing.SystemColors.Control
        Me.Balarm.Location = New System.Drawing.Point(548, 650)
        Me.Balarm.Name = "Balarm"
        Me.Balarm.Size = New System.Drawing.Size(103, 52)
        Me.Balarm.TabIndex = 75
        Me.Balarm.Text = "ALARM"
        Me.ToolTip1.SetToolTip(Me.Balarm, "Clears or Sets the ALARM" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "RED: Alarm is ON" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "GREEN: Alarm OFF")
        Me.Balarm.UseVisualStyleBackColor = False
        '
        'BTare
        '
        Me.BTare.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BTare.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BTare.Location = New System.Drawing.Point(849, 650)
        Me.BTare.Name = "BTare"
        Me.BTare.Size = New System.Drawing.Size(58, 23)
        Me.BTare.TabIndex = 74
        Me.BTare.Text = "TARE"
        Me.ToolTip1.SetToolTip(Me.BTare, "Click to ZERO Torque Reading" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Double Click to Auto Tare when:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "RPM = 0 AND Load = 0")
        Me.BTare.UseVisualStyleBackColor = False
        '
        'Bodo
        '
        Me.Bodo.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Bodo.BackColor = System.Drawing.SystemColors.Control
        Me.Bodo.Location = New System.Drawing.Point(943, 650)
        Me.Bodo.Name = "Bodo"
        Me.Bodo.Size = New System.Drawing.Size(58, 23)
        Me.Bodo.TabIndex = 63
        Me.Bodo.Text = "Distance"
        Me.ToolTip1.SetToolTip(Me.Bodo, "ZERO Odometer")
        Me.Bodo.UseVisualStyleBackColor = False
        '
        'BScrn
        '
        Me.BScrn.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BScrn.BackColor = System.Drawing.SystemColors.Control
        Me.BScrn.Location = New System.Drawing.Point(785, 650)
        Me.BScrn.Name = "BScrn"
        Me.BScrn.Size = New System.Drawing.Size(58, 23)
        Me.BScrn.TabIndex = 73
        Me.BScrn.Text = "SCRN SHOT"
        Me.ToolTip1.SetToolTip(Me.BScrn, "Screen Shot to jpg")
        Me.BScrn.UseVisualStyleBackColor = False
        '
        'Bpow
        '
        Me.Bpow.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Bpow.BackColor = System.Drawing.SystemColors.Control
        Me.Bpow.Location = New System.Drawing.Point(1007, 650)
        Me.Bpow.Name = "Bpow"
        Me.Bpow.Size = New System.Drawing.Size(58, 23)
        Me.Bpow.TabIndex = 64
        Me.Bpow.Text = "POW-Alt"
        Me.ToolTip1.SetToolTip(Me.Bpow, "Electrical/Alternative Power")
        Me.Bpow.UseVisualStyleBackColor = False
        '
        'Bmath
        '
        Me.Bmath.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Bmath.BackColor = System.Drawing.SystemColors.Control
        Me.Bmath.Location = New System.Drawing.Point(1071, 650)
        Me.Bmath.Name = "Bmath"
        Me.Bmath.Size = New System.Drawing.Size(58, 23)
        Me.Bmath.TabIndex = 65
        Me.Bmath.Text = "MATH"
        Me.ToolTip1.SetToolTip(Me.Bmath, "Edit Math Channels")
        Me.Bmath.UseVisualStyleBackColor = False
        '
        'Bhelp
        '
        Me.Bhelp.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Bhelp.BackColor = System.Drawing.SystemColors.Control
        Me.Bhelp.Location = New System.Drawing.Point(1135, 650)
        Me.Bhelp.Name = "Bhelp"
        Me.Bhelp.Size = New System.Drawing.Size(58, 23)
        Me.Bhelp.TabIndex = 66
        Me.Bhelp.Text = "HELP"
        Me.ToolTip1.SetToolTip(Me.Bhelp, "Click to pull up a HELP display")
        Me.Bhelp.UseVisualStyleBackColor = False
        '
        'PBG1
        '
        Me.PBG1.Image = My.Resources.Resources.Gage_4
        Me.PBG1.Location = New System.Drawing.Point(451, 1)
        Me.PBG1.Name = "PBG1"
        Me.PBG1.Size = New System.Drawing.Size(290, 250)
        Me.PBG1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBG1.TabIndex = 14
        Me.PBG1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PBG1, "Click to select Channel")
        '
        'Bfuel
        '
        Me.Bfuel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Bfuel.BackColor = System.Drawing.SystemColors.Control
        Me.Bfuel.Location = New System.Drawing.Point(128, 650)
        Me.Bfuel.Name = "Bfuel"
        Me.Bfuel.Size = New System.Drawing.Size(58, 23)
        Me.Bfuel.TabIndex = 61
        Me.Bfuel.Text = "FUEL"
        Me.ToolTip1.SetToolTip(Me.Bfuel, "ON/OFF Fuel Scale Reading" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Reads Fuel Weight and g/s")
        Me.Bfuel.UseVisualStyleBackColor = False
        '
        'Bemis
        '
        Me.Bemis.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Bemis.BackColor = System.Drawing.SystemColors.Control
        Me.Bemis.Location = New System.Drawing.Point(64, 650)
        Me.Bemis.Name = "Bemis"
        Me.Bemis.Size = New System.Drawing.Size(58, 23)
        Me.Bemis.TabIndex = 60
        Me.Bemis.Text = "EMISS"
        Me.ToolTip1.SetToolTip(Me.Bemis, "Click to open Emissions Analyzer Controls")
        Me.Bemis.UseVisualStyleBackColor = False
        '
        'BAO
        '
        Me.BAO.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BAO.BackColor = System.Drawing.SystemColors.Control
        Me.BAO.Location = New System.Drawing.Point(292, 650)
        Me.BAO.Name = "BAO"
        Me.BAO.Size = New System.Drawing.Size(58, 23)
        Me.BAO.TabIndex = 67
        Me.BAO.Text = "AOUT"
        Me.ToolTip1.SetToolTip(Me.BAO, "Setup Analog Outouts")
        Me.BAO.UseVisualStyleBackColor = False
        '
        'Bprint
        '
        Me.Bprint.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Bprint.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Bprint.Location = New System.Drawing.Point(721, 650)
        Me.Bprint.Name = "Bprint"
        Me.Bprint.Size = New System.Drawing.Size(58, 23)
        Me.Bprint.TabIndex = 72
        Me.Bprint.Text = "PRINT"
        Me.ToolTip1.SetToolTip(Me.Bprint, "Prints Screen to Printer")
        Me.Bprint.UseVisualStyleBackColor = False
        '
        'Button26
        '
        Me.Button26.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button26.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Button26.Location = New System.Drawing.Point(657, 650)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(58, 23)
        Me.Button26.TabIndex = 71
        Me.Button26.Text = "Get RL"
        Me.ToolTip1.SetToolTip(Me.Button26, "Change Language")
        Me.Button26.UseVisualStyleBackColor = False
        '
        'Bobd
        '
        Me.Bobd.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Bobd.BackColor = System.Drawing.SystemColors.Control
        Me.Bobd.Location = New System.Drawing.Point(0, 650)
        Me.Bobd.Name = "Bobd"
        Me.Bobd.Size = New System.Drawing.Size(58, 23)
        Me.Bobd.TabIndex = 59
        Me.Bobd.Text = "OBD"
        Me.ToolTip1.SetToolTip(Me.Bobd, "Opens OBD Interface")
        Me.Bobd.UseVisualStyleBackColor = False
        '
        'BOnLine
        '
        Me.BOnLine.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BOnLine.BackColor = System.Drawing.SystemColors.ControlDark
        Me.BOnLine.Location = New System.Drawing.Point(484, 650)
        Me.BOnLine.Name = "BOnLine"
        Me.BOnLine.Size = New System.Drawing.Size(58, 23)
        Me.BOnLine.TabIndex = 70
        Me.BOnLine.Text = "ONLINE"
        Me.ToolTip1.SetToolTip(Me.BOnLine, "Online control of dyno")
        Me.BOnLine.UseVisualStyleBackColor = False
        '
        'Button28
        '
        Me.Button28.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button28.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Button28.Location = New System.Drawing.Point(420, 650)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(58, 23)
        Me.Button28.TabIndex = 69
        Me.Button28.Text = "Set RL"
        Me.ToolTip1.SetToolTip(Me.Button28, "4WD and Traction Control Dynos")
        Me.Button28.UseVisualStyleBackColor = False
        '
        'BEOL
        '
        Me.BEOL.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BEOL.BackColor = System.Drawing.SystemColors.Control
        Me.BEOL.Location = New System.Drawing.Point(356, 650)
        Me.BEOL.Name = "BEOL"
        Me.BEOL.Size = New System.Drawing.Size(58, 23)
        Me.BEOL.TabIndex = 68
        Me.BEOL.Text = "PRDXN"
        Me.ToolTip1.SetToolTip(Me.BEOL, "Production - End Of Line Testing Setup")
        Me.BEOL.UseVisualStyleBackColor = False
        '
        'Bcan
        '
        Me.Bcan.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Bcan.BackColor = System.Drawing.SystemColors.Control
        Me.Bcan.Location = New System.Drawing.Point(192, 650)
        Me.Bcan.Name = "Bcan"
        Me.Bcan.Size = New System.Drawing.Size(58, 23)
        Me.Bcan.TabIndex = 62
        Me.Bcan.Text = "CAN"
        Me.ToolTip1.SetToolTip(Me.Bcan, "Click for CAN BUS interface options")
        Me.Bcan.UseVisualStyleBackColor = False
        '
        'LV2
        '
        Me.LV2.BackColor = System.Drawing.Color.Transparent
        Me.LV2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LV2.Location = New System.Drawing.Point(747, 8)
        Me.LV2.Name = "LV2"
        Me.LV2.Size = New System.Drawing.Size(64, 25)
        Me.LV2.TabIndex = 78
        Me.LV2.Text = "Label11"
        Me.LV2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LV1
        '
        Me.LV1.BackColor = System.Drawing.Color.Transparent
        Me.LV1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LV1.Location = New System.Drawing.Point(381, 8)
        Me.LV1.Name = "LV1"
        Me.LV1.Size = New System.Drawing.Size(64, 25)
        Me.LV1.TabIndex = 79
        Me.LV1.Text = "Label11"
        Me.LV1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LGN1
        '
        Me.LGN1.BackColor = System.Drawing.Color.White
        Me.LGN1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LGN1.Location = New System.Drawing.Point(561, 215)
        Me.LGN1.Name = "LGN1"
        Me.LGN1.Size = New System.Drawing.Size(70, 24)
        Me.LGN1.TabIndex = 81
        Me.LGN1.Text = "Label2"
        Me.LGN1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LGT1
        '
        Me.LGT1.AutoSize = True
        Me.LGT1.BackColor = System.Drawing.Color.White
        Me.LGT1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LGT1.Location = New System.Drawing.Point(460, 6)
        Me.LGT1.Name = "LGT1"
        Me.LGT1.Size = New System.Drawing.Size(49, 16)
        Me.LGT1.TabIndex = 80
        Me.LGT1.Text = "Label2"
        Me.LGT1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LGM1
        '
        Me.LGM1.BackColor = System.Drawing.Color.White
        Me.LGM1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LGM1.Location = New System.Drawing.Point(555, 192)
        Me.LGM1.Name = "LGM1"
        Me.LGM1.Size = New System.Drawing.Size(80, 20)
        Me.LGM1.TabIndex = 82
        Me.LGM1.Text = "Label5"
        Me.LGM1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LPG1X
        '
        Me.LPG1X.AutoSize = True
        Me.LPG1X.BackColor = System.Drawing.Color.White
        Me.LPG1X.Location = New System.Drawing.Point(224, 603)
        Me.LPG1X.Name = "LPG1X"
        Me.LPG1X.Size = New System.Drawing.Size(39, 13)
        Me.LPG1X.TabIndex = 83
        Me.LPG1X.Text = "Label2"
        '
        'LPG1Y1
        '
        Me.LPG1Y1.AutoSize = True
        Me.LPG1Y1.BackColor = System.Drawing.Color.White
        Me.LPG1Y1.Location = New System.Drawing.Point(50, 318)
        Me.LPG1Y1.Name = "LPG1Y1"
        Me.LPG1Y1.Size = New System.Drawing.Size(39, 13)
        Me.LPG1Y1.TabIndex = 84
        Me.LPG1Y1.Text = "Label2"
        '
        'LPG1Y2
        '
        Me.LPG1Y2.AutoSize = True
        Me.LPG1Y2.BackColor = System.Drawing.Color.White
        Me.LPG1Y2.Location = New System.Drawing.Point(238, 318)
        Me.LPG1Y2.Name = "LPG1Y2"
        Me.LPG1Y2.Size = New System.Drawing.Size(39, 13)
        Me.LPG1Y2.TabIndex = 85
        Me.LPG1Y2.Text = "Label2"
        '
        'LPG1Y3
        '
        Me.LPG1Y3.AutoSize = True
        Me.LPG1Y3.BackColor = System.Drawing.Color.White
        Me.LPG1Y3.Location = New System.Drawing.Point(110, 318)
        Me.LPG1Y3.Name = "LPG1Y3"
        Me.LPG1Y3.Size = New System.Drawing.Size(39, 13)
        Me.LPG1Y3.TabIndex = 86
        Me.LPG1Y3.Text = "Label2"
        '
        'LPG1Y4
        '
        Me.LPG1Y4.AutoSize = True
        Me.LPG1Y4.BackColor = System.Drawing.Color.White
        Me.LPG1Y4.Location = New System.Drawing.Point(171, 318)
        Me.LPG1Y4.Name = "LPG1Y4"
        Me.LPG1Y4.Size = New System.Drawing.Size(39, 13)
        Me.LPG1Y4.TabIndex = 87
        Me.LPG1Y4.Text = "Label3"
        '
        'LPG2Y4
        '
        Me.LPG2Y4.AutoSize = True
        Me.LPG2Y4.BackColor = System.Drawing.Color.White
        Me.LPG2Y4.Location = New System.Drawing.Point(1063, 318)
        Me.LPG2Y4.Name = "LPG2Y4"
        Me.LPG2Y4.Size = New System.Drawing.Size(39, 13)
        Me.LPG2Y4.TabIndex = 92
        Me.LPG2Y4.Text = "Label3"
        '
        'LPG2Y3
        '
        Me.LPG2Y3.AutoSize = True
        Me.LPG2Y3.BackColor = System.Drawing.Color.White
        Me.LPG2Y3.Location = New System.Drawing.Point(1000, 318)
        Me.LPG2Y3.Name = "LPG2Y3"
        Me.LPG2Y3.Size = New System.Drawing.Size(39, 13)
        Me.LPG2Y3.TabIndex = 91
        Me.LPG2Y3.Text = "Label2"
        '
        'LPG2Y2
        '
        Me.LPG2Y2.AutoSize = True
        Me.LPG2Y2.BackColor = System.Drawing.Color.White
        Me.LPG2Y2.Location = New System.Drawing.Point(1129, 318)
        Me.LPG2Y2.Name = "LPG2Y2"
        Me.LPG2Y2.Size = New System.Drawing.Size(39, 13)
        Me.LPG2Y2.TabIndex = 90
        Me.LPG2Y2.Text = "Label2"
        '
        'LPG2Y1
        '
        Me.LPG2Y1.AutoSize = True
        Me.LPG2Y1.BackColor = System.Drawing.Color.White
        Me.LPG2Y1.Location = New System.Drawing.Point(940, 318)
        Me.LPG2Y1.Name = "LPG2Y1"
        Me.LPG2Y1.Size = New System.Drawing.Size(39, 13)
        Me.LPG2Y1.TabIndex = 89
        Me.LPG2Y1.Text = "Label2"
        '
        'LPG2X
        '
        Me.LPG2X.AutoSize = True
        Me.LPG2X.BackColor = System.Drawing.Color.White
        Me.LPG2X.Location = New System.Drawing.Point(1115, 603)
        Me.LPG2X.Name = "LPG2X"
        Me.LPG2X.Size = New System.Drawing.Size(39, 13)
        Me.LPG2X.TabIndex = 88
        Me.LPG2X.Text = "Label2"
        '
        'Chart4
        '
        ChartArea8.Name = "ChartArea1"
        Me.Chart4.ChartAreas.Add(ChartArea8)
        Legend8.Enabled = False
        Legend8.Name = "Legend1"
        Me.Chart4.Legends.Add(Legend8)
        Me.Chart4.Location = New System.Drawing.Point(307, 318)
        Me.Chart4.Name = "Chart4"
        Series8.ChartArea = "ChartArea1"
        Series8.Legend = "Legend1"
        Series8.Name = "Series1"
        Me.Chart4.Series.Add(Series8)
        Me.Chart4.Size = New System.Drawing.Size(579, 153)
        Me.Chart4.TabIndex = 93
        Me.Chart4.Text = "Chart4"
        '
        'Chart5
        '
        ChartArea9.Name = "ChartArea1"
        Me.Chart5.ChartAreas.Add(ChartArea9)
        Legend9.Enabled = False
        Legend9.Name = "Legend1"
        Me.Chart5.Legends.Add(Legend9)
        Me.Chart5.Location = New System.Drawing.Point(307, 465)
        Me.Chart5.Name = "Chart5"
        Series9.ChartArea = "ChartArea1"
        Series9.Legend = "Legend1"
        Series9.Name = "Series1"
        Me.Chart5.Series.Add(Series9)
        Me.Chart5.Size = New System.Drawing.Size(579, 153)
        Me.Chart5.TabIndex = 94
        Me.Chart5.Text = "Chart5"
        '
        'LHY3
        '
        Me.LHY3.AutoSize = True
        Me.LHY3.BackColor = System.Drawing.Color.White
        Me.LHY3.Location = New System.Drawing.Point(499, 318)
        Me.LHY3.Name = "LHY3"
        Me.LHY3.Size = New System.Drawing.Size(39, 13)
        Me.LHY3.TabIndex = 98
        Me.LHY3.Text = "Label3"
        '
        'LHY2
        '
        Me.LHY2.AutoSize = True
        Me.LHY2.BackColor = System.Drawing.Color.White
        Me.LHY2.Location = New System.Drawing.Point(435, 318)
        Me.LHY2.Name = "LHY2"
        Me.LHY2.Size = New System.Drawing.Size(39, 13)
        Me.LHY2.TabIndex = 97
        Me.LHY2.Text = "Label2"
        '
        'LHY4
        '
        Me.LHY4.AutoSize = True
        Me.LHY4.BackColor = System.Drawing.Color.White
        Me.LHY4.Location = New System.Drawing.Point(563, 318)
        Me.LHY4.Name = "LHY4"
        Me.LHY4.Size = New System.Drawing.Size(39, 13)
        Me.LHY4.TabIndex = 96
        Me.LHY4.Text = "Label2"
        '
        'LHY1
        '
        Me.LHY1.AutoSize = True
        Me.LHY1.BackColor = System.Drawing.Color.White
        Me.LHY1.Location = New System.Drawing.Point(371, 318)
        Me.LHY1.Name = "LHY1"
        Me.LHY1.Size = New System.Drawing.Size(39, 13)
        Me.LHY1.TabIndex = 95
        Me.LHY1.Text = "Label2"
        '
        'LHY7
        '
        Me.LHY7.AutoSize = True
        Me.LHY7.BackColor = System.Drawing.Color.White
        Me.LHY7.Location = New System.Drawing.Point(755, 319)
        Me.LHY7.Name = "LHY7"
        Me.LHY7.Size = New System.Drawing.Size(39, 13)
        Me.LHY7.TabIndex = 102
        Me.LHY7.Text = "Label3"
        '
        'LHY6
        '
        Me.LHY6.AutoSize = True
        Me.LHY6.BackColor = System.Drawing.Color.White
        Me.LHY6.Location = New System.Drawing.Point(691, 319)
        Me.LHY6.Name = "LHY6"
        Me.LHY6.Size = New System.Drawing.Size(39, 13)
        Me.LHY6.TabIndex = 101
        Me.LHY6.Text = "Label2"
        '
        'LHY8
        '
        Me.LHY8.AutoSize = True
        Me.LHY8.BackColor = System.Drawing.Color.White
        Me.LHY8.Location = New System.Drawing.Point(819, 319)
        Me.LHY8.Name = "LHY8"
        Me.LHY8.Size = New System.Drawing.Size(39, 13)
        Me.LHY8.TabIndex = 100
        Me.LHY8.Text = "Label2"
        '
        'LHY5
        '
        Me.LHY5.AutoSize = True
        Me.LHY5.BackColor = System.Drawing.Color.White
        Me.LHY5.Location = New System.Drawing.Point(627, 319)
        Me.LHY5.Name = "LHY5"
        Me.LHY5.Size = New System.Drawing.Size(39, 13)
        Me.LHY5.TabIndex = 99
        Me.LHY5.Text = "Label2"
        '
        'LHY11
        '
        Me.LHY11.AutoSize = True
        Me.LHY11.BackColor = System.Drawing.Color.White
        Me.LHY11.Location = New System.Drawing.Point(499, 465)
        Me.LHY11.Name = "LHY11"
        Me.LHY11.Size = New System.Drawing.Size(39, 13)
        Me.LHY11.TabIndex = 106
        Me.LHY11.Text = "Label3"
        '
        'LHY10
        '
        Me.LHY10.AutoSize = True
        Me.LHY10.BackColor = System.Drawing.Color.White
        Me.LHY10.Location = New System.Drawing.Point(435, 465)
        Me.LHY10.Name = "LHY10"
        Me.LHY10.Size = New System.Drawing.Size(39, 13)
        Me.LHY10.TabIndex = 105
        Me.LHY10.Text = "Label2"
        '
        'LHY12
        '
        Me.LHY12.AutoSize = True
        Me.LHY12.BackColor = System.Drawing.Color.White
        Me.LHY12.Location = New System.Drawing.Point(563, 465)
        Me.LHY12.Name = "LHY12"
        Me.LHY12.Size = New System.Drawing.Size(39, 13)
        Me.LHY12.TabIndex = 104
        Me.LHY12.Text = "Label2"
        '
        'LHY9
        '
        Me.LHY9.AutoSize = True
        Me.LHY9.BackColor = System.Drawing.Color.White
        Me.LHY9.Location = New System.Drawing.Point(371, 465)
        Me.LHY9.Name = "LHY9"
        Me.LHY9.Size = New System.Drawing.Size(39, 13)
        Me.LHY9.TabIndex = 103
        Me.LHY9.Text = "Label2"
        '
        'PBV2
        '
        Me.PBV2.Image = My.Resources.Resources.Verti
        Me.PBV2.Location = New System.Drawing.Point(741, 1)
        Me.PBV2.Name = "PBV2"
        Me.PBV2.Size = New System.Drawing.Size(75, 250)
        Me.PBV2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBV2.TabIndex = 77
        Me.PBV2.TabStop = False
        '
        'PBV1
        '
        Me.PBV1.Image = My.Resources.Resources.Verti
        Me.PBV1.Location = New System.Drawing.Point(376, 1)
        Me.PBV1.Name = "PBV1"
        Me.PBV1.Size = New System.Drawing.Size(75, 250)
        Me.PBV1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBV1.TabIndex = 76
        Me.PBV1.TabStop = False
        '
        'LED5
        '
        Me.LED5.Location = New System.Drawing.Point(667, 280)
        Me.LED5.Margin = New System.Windows.Forms.Padding(7, 3, 7, 3)
        Me.LED5.Name = "LED5"
        Me.LED5.Size = New System.Drawing.Size(37, 36)
        Me.LED5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LED5.TabIndex = 51
        Me.LED5.TabStop = False
        '
        'LED4
        '
        Me.LED4.Image = My.Resources.Resources.Gray_LED
        Me.LED4.Location = New System.Drawing.Point(623, 280)
        Me.LED4.Margin = New System.Windows.Forms.Padding(7, 3, 7, 3)
        Me.LED4.Name = "LED4"
        Me.LED4.Size = New System.Drawing.Size(37, 36)
        Me.LED4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LED4.TabIndex = 50
        Me.LED4.TabStop = False
        '
        'LED3
        '
        Me.LED3.Image = My.Resources.Resources.YELLO_LED
        Me.LED3.Location = New System.Drawing.Point(578, 280)
        Me.LED3.Margin = New System.Windows.Forms.Padding(7, 3, 7, 3)
        Me.LED3.Name = "LED3"
        Me.LED3.Size = New System.Drawing.Size(37, 36)
        Me.LED3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LED3.TabIndex = 49
        Me.LED3.TabStop = False
        '
        'LED1
        '
        Me.LED1.Image = My.Resources.Resources.GREEN_LED
        Me.LED1.Location = New System.Drawing.Point(488, 280)
        Me.LED1.Margin = New System.Windows.Forms.Padding(7, 3, 7, 3)
        Me.LED1.Name = "LED1"
        Me.LED1.Size = New System.Drawing.Size(37, 36)
        Me.LED1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LED1.TabIndex = 48
        Me.LED1.TabStop = False
        '
        'LED2
        '
        Me.LED2.Image = My.Resources.Resources.RED_LED
        Me.LED2.Location = New System.Drawing.Point(534, 280)
        Me.LED2.Margin = New System.Windows.Forms.Padding(7, 3, 7, 3)
        Me.LED2.Name = "LED2"
        Me.LED2.Size = New System.Drawing.Size(37, 36)
        Me.LED2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LED2.TabIndex = 47
        Me.LED2.TabStop = False
        '
        'TBDate
        '
        Me.TBDate.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TBDate.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TBDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TBDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBDate.Location = New System.Drawing.Point(889, 622)
        Me.TBDate.Name = "TBDate"
        Me.TBDate.Size = New System.Drawing.Size(302, 26)
        Me.TBDate.TabIndex = 28
        Me.TBDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TBName
        '
        Me.TBName.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TBName.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TBName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TBName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBName.Location = New System.Drawing.Point(0, 622)
        Me.TBName.Name = "TBName"
        Me.TBName.Size = New System.Drawing.Size(302, 26)
        Me.TBName.TabIndex = 107
        Me.TBName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TBSTAT
        '
        Me.TBSTAT.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TBSTAT.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TBSTAT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TBSTAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBSTAT.Location = New System.Drawing.Point(308, 622)
        Me.TBSTAT.Name = "TBSTAT"
        Me.TBSTAT.Size = New System.Drawing.Size(575, 26)
        Me.TBSTAT.TabIndex = 108
        Me.TBSTAT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T7
        '
        Me.T7.BackColor = System.Drawing.Color.Black
        Me.T7.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T7.ForeColor = System.Drawing.Color.Lime
        Me.T7.Location = New System.Drawing.Point(364, 275)
        Me.T7.Name = "T7"
        Me.T7.Size = New System.Drawing.Size(119, 38)
        Me.T7.TabIndex = 109
        Me.T7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LT7
        '
        Me.LT7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LT7.Location = New System.Drawing.Point(360, 252)
        Me.LT7.Name = "LT7"
        Me.LT7.Size = New System.Drawing.Size(130, 23)
        Me.LT7.TabIndex = 110
        Me.LT7.Text = "Label7"
        Me.LT7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'T8
        '
        Me.T8.BackColor = System.Drawing.Color.Black
        Me.T8.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T8.ForeColor = System.Drawing.Color.Lime
        Me.T8.Location = New System.Drawing.Point(1075, 274)
        Me.T8.Name = "T8"
        Me.T8.Size = New System.Drawing.Size(119, 38)
        Me.T8.TabIndex = 111
        Me.T8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LT8
        '
        Me.LT8.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LT8.Location = New System.Drawing.Point(1068, 252)
        Me.LT8.Name = "LT8"
        Me.LT8.Size = New System.Drawing.Size(130, 23)
        Me.LT8.TabIndex = 112
        Me.LT8.Text = "Label8"
        Me.LT8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DM6
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(1192, 702)
        Me.Controls.Add(Me.T8)
        Me.Controls.Add(Me.LT8)
        Me.Controls.Add(Me.LT7)
        Me.Controls.Add(Me.T7)
        Me.Controls.Add(Me.TBSTAT)
        Me.Controls.Add(Me.TBName)
        Me.Controls.Add(Me.TBDate)
        Me.Controls.Add(Me.LHY11)
        Me.Controls.Add(Me.LHY10)
        Me.Controls.Add(Me.LHY12)
        Me.Controls.Add(Me.LHY9)
        Me.Controls.Add(Me.LHY7)
        Me.Controls.Add(Me.LHY6)
        Me.Controls.Add(Me.LHY8)
        Me.Controls.Add(Me.LHY5)
        Me.Controls.Add(Me.LHY3)
        Me.Controls.Add(Me.LHY2)
        Me.Controls.Add(Me.LHY4)
        Me.Controls.Add(Me.LHY1)
        Me.Controls.Add(Me.Chart5)
        Me.Controls.Add(Me.Chart4)
        Me.Controls.Add(Me.LPG2Y4)
        Me.Controls.Add(Me.LPG2Y3)
        Me.Controls.Add(Me.LPG2Y2)
        Me.Controls.Add(Me.LPG2Y1)
        Me.Controls.Add(Me.LPG2X)
        Me.Controls.Add(Me.LPG1Y4)
        Me.Controls.Add(Me.LPG1Y3)
        Me.Controls.Add(Me.LPG1Y2)
        Me.Controls.Add(Me.LPG1Y1)
        Me.Controls.Add(Me.LPG1X)
        Me.Controls.Add(Me.LGM1)
        Me.Controls.Add(Me.LGN1)
        Me.Controls.Add(Me.LGT1)
        Me.Controls.Add(Me.LV1)
        Me.Controls.Add(Me.LV2)
        Me.Controls.Add(Me.PBV2)
        Me.Controls.Add(Me.PBV1)
        Me.Controls.Add(Me.Balarm)
        Me.Controls.Add(Me.BTare)
        Me.Controls.Add(Me.BScrn)
        Me.Controls.Add(Me.Bprint)
        Me.Controls.Add(Me.Button26)
        Me.Controls.Add(Me.BOnLine)
        Me.Controls.Add(Me.Button28)
        Me.Controls.Add(Me.BEOL)
        Me.Controls.Add(Me.BAO)
        Me.Controls.Add(Me.Bhelp)
        Me.Controls.Add(Me.Bmath)
        Me.Controls.Add(Me.Bpow)
        Me.Controls.Add(Me.Bodo)
        Me.Controls.Add(Me.Bcan)
        Me.Controls.Add(Me.Bfuel)
        Me.Controls.Add(Me.Bemis)
        Me.Controls.Add(Me.Bobd)
        Me.Controls.Add(Me.Chart3)
        Me.Controls.Add(Me.Chart2)
        Me.Controls.Add(Me.LL5)
        Me.Controls.Add(Me.LL4)
        Me.Controls.Add(Me.LL3)
        Me.Controls.Add(Me.LL2)
        Me.Controls.Add(Me.LL1)
        Me.Controls.Add(Me.LED5)
        Me.Controls.Add(Me.LED4)
        Me.Controls.Add(Me.LED3)
        Me.Controls.Add(Me.LED1)
        Me.Controls.Add(Me.LED2)
        Me.Controls.Add(Me.ButLog)
        Me.Controls.Add(Me.Brec)
        Me.Controls.Add(Me.BC10)
        Me.Controls.Add(Me.BiSav)
        Me.Controls.Add(Me.B3D)
        Me.Controls.Add(Me.BDIO)
        Me.Controls.Add(Me.BBat)
        Me.Controls.Add(Me.BDRV)
        Me.Controls.Add(Me.BC16)
        Me.Controls.Add(Me.BUTime)
        Me.Controls.Add(Me.Bcal)
        Me.Controls.Add(Me.BC13)
        Me.Controls.Add(Me.Brem)
        Me.Controls.Add(Me.BDIGX)
        Me.Controls.Add(Me.BDAQ)
        Me.Controls.Add(Me.BCom)
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.T6)
        Me.Controls.Add(Me.T5)
        Me.Controls.Add(Me.T4)
        Me.Controls.Add(Me.T3)
        Me.Controls.Add(Me.T2)
        Me.Controls.Add(Me.T1)
        Me.Controls.Add(Me.PBG1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.LT6)
        Me.Controls.Add(Me.LT5)
        Me.Controls.Add(Me.LT4)
        Me.Controls.Add(Me.LT3)
        Me.Controls.Add(Me.LT2)
        Me.Controls.Add(Me.LT1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "DM6"
        Me.Text = "Zephyrine Dynamics Dynamometer Monitor Gen 6"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.TrkTtl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBG2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PBG3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrkLoad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBG1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBV2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBV1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LED5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LED4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LED3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LED1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LED2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
