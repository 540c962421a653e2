Partial Class Fcals
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.CBTP1 = New System.Windows.Forms.CheckBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.TBScaleTH = New System.Windows.Forms.TextBox()
        Me.TBScaleTL = New System.Windows.Forms.TextBox()
        Me.CBTTlScale = New System.Windows.Forms.CheckBox()
        Me.LTorque = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.TBTargT = New System.Windows.Forms.TextBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.BSetTrq = New System.Windows.Forms.Button()
        Me.CBPS = New System.Windows.Forms.CheckBox()
        Me.CBTS = New System.Windows.Forms.CheckBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.TBMAXR1 = New System.Windows.Forms.TextBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.TBMaxT1 = New System.Windows.Forms.TextBox()
        Me.TBDP = New System.Windows.Forms.TextBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.TBTTTkd = New System.Windows.Forms.TextBox()
        Me.TBTTTkI = New System.Windows.Forms.TextBox()
        Me.TBTTTkP = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.TBKDT = New System.Windows.Forms.TextBox()
        Me.TBKIT = New System.Windows.Forms.TextBox()
        Me.TBKPT = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TBRLM1 = New System.Windows.Forms.TextBox()
        Me.TBRLA1 = New System.Windows.Forms.TextBox()
        Me.TBRLF1 = New System.Windows.Forms.TextBox()
        Me.TBTKI1 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TBTKD1 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TBTKP1 = New System.Windows.Forms.TextBox()
        Me.TBSKI1 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TBSKD1 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TBSKP1 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TBType1 = New System.Windows.Forms.TextBox()
        Me.BAF1 = New System.Windows.Forms.Button()
        Me.TBInert1 = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ButCTare = New System.Windows.Forms.Button()
        Me.TBDiam1 = New System.Windows.Forms.TextBox()
        Me.LS1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TBV12 = New System.Windows.Forms.TextBox()
        Me.TBALT1 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TBppr1 = New System.Windows.Forms.TextBox()
        Me.TBALR1 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TBV11 = New System.Windows.Forms.TextBox()
        Me.TBFF1 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TBFQ1 = New System.Windows.Forms.TextBox()
        Me.TBTcal1 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TBFO1 = New System.Windows.Forms.TextBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.TBTL = New System.Windows.Forms.TextBox()
        Me.TBTR = New System.Windows.Forms.TextBox()
        Me.TBName = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.ButSet = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ButRead = New System.Windows.Forms.Button()
        Me.ButSend = New System.Windows.Forms.Button()
        Me.ButBurn = New System.Windows.Forms.Button()
        Me.Bhelp = New System.Windows.Forms.Button()
        Me.Bload = New System.Windows.Forms.Button()
        Me.Bsave = New System.Windows.Forms.Button()
        Me.CBClsLog = New System.Windows.Forms.CheckBox()
        Me.TBWp = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TBWr = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TBWt = New System.Windows.Forms.TextBox()
        Me.CBAutoWeather = New System.Windows.Forms.CheckBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.CBSAE = New System.Windows.Forms.CheckBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TBAltOfs = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TBAltFact = New System.Windows.Forms.TextBox()
        Me.TBIPP = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.TBIPA = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TBIPC = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.CBTP2 = New System.Windows.Forms.CheckBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.TBTKI2 = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.TBTKD2 = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.TBTKP2 = New System.Windows.Forms.TextBox()
        Me.TBSKI2 = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.TBSKD2 = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.TBSKP2 = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.TBType2 = New System.Windows.Forms.TextBox()
        Me.BAF2 = New System.Windows.Forms.Button()
        Me.TBInert2 = New System.Windows.Forms.TextBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.TBdiam2 = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.TBV22 = New System.Windows.Forms.TextBox()
        Me.TBMaxT2 = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.TBPPR2 = New System.Windows.Forms.TextBox()
        Me.TBMaxR2 = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.TBV21 = New System.Windows.Forms.TextBox()
        Me.TBFF2 = New System.Windows.Forms.TextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.TBFQ2 = New System.Windows.Forms.TextBox()
        Me.TBTcal2 = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.TBFO2 = New System.Windows.Forms.TextBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.TBPPR3 = New System.Windows.Forms.TextBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.TBV31 = New System.Windows.Forms.TextBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.TBV32 = New System.Windows.Forms.TextBox()
        Me.LRunTime = New System.Windows.Forms.Label()
        Me.Lping = New System.Windows.Forms.Label()
        Me.CBISO = New System.Windows.Forms.CheckBox()
        Me.Lcomp = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.CBTP1)
        Me.Panel1.Controls.Add(Me.Label87)
        Me.Panel1.Controls.Add(Me.Label86)
        Me.Panel1.Controls.Add(Me.TBScaleTH)
        Me.Panel1.Controls.Add(Me.TBScaleTL)
        Me.Panel1.Controls.Add(Me.CBTTlScale)
        Me.Panel1.Controls.Add(Me.LTorque)
        Me.Panel1.Controls.Add(Me.Label85)
        Me.Panel1.Controls.Add(Me.TBTargT)
        Me.Panel1.Controls.Add(Me.Label84)
        Me.Panel1.Controls.Add(Me.BSetTrq)
        Me.Panel1.Controls.Add(Me.CBPS)
        Me.Panel1.Controls.Add(Me.CBTS)
        Me.Panel1.Controls.Add(Me.Label83)
        Me.Panel1.Controls.Add(Me.TBMAXR1)
        Me.Panel1.Controls.Add(Me.Label82)
        Me.Panel1.Controls.Add(Me.TBMaxT1)
        Me.Panel1.Controls.Add(Me.TBDP)
        Me.Panel1.Controls.Add(Me.Label79)
        Me.Panel1.Controls.Add(Me.Label73)
        Me.Panel1.Controls.Add(Me.Label72)
        Me.Panel1.Controls.Add(Me.TBTTTkd)
        Me.Panel1.Controls.Add(Me.TBTTTkI)
        Me.Panel1.Controls.Add(Me.TBTTTkP)
        Me.Panel1.Controls.Add(Me.Label69)
        Me.Panel1.Controls.Add(Me.Label70)
        Me.Panel1.Controls.Add(Me.Label71)
        Me.Panel1.Controls.Add(Me.TBKDT)
        Me.Panel1.Controls.Add(Me.TBKIT)
        Me.Panel1.Controls.Add(Me.TBKPT)
        Me.Panel1.Controls.Add(Me.Label68)
        Me.Panel1.Controls.Add(Me.Label29)
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.TBRLM1)
        Me.Panel1.Controls.Add(Me.TBRLA1)
        Me.Panel1.Controls.Add(Me.TBRLF1)
        Me.Panel1.Controls.Add(Me.TBTKI1)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.TBTKD1)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.TBTKP1)
        Me.Panel1.Controls.Add(Me.TBSKI1)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.TBSKD1)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.TBSKP1)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.TBType1)
        Me.Panel1.Controls.Add(Me.BAF1)
        Me.Panel1.Controls.Add(Me.TBInert1)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.ButCTare)
        Me.Panel1.Controls.Add(Me.TBDiam1)
        Me.Panel1.Controls.Add(Me.LS1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.TBV12)
        Me.Panel1.Controls.Add(Me.TBALT1)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.TBppr1)
        Me.Panel1.Controls.Add(Me.TBALR1)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.TBV11)
        Me.Panel1.Controls.Add(Me.TBFF1)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.TBFQ1)
        Me.Panel1.Controls.Add(Me.TBTcal1)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.TBFO1)
        Me.Panel1.Controls.Add(Me.Label75)
        Me.Panel1.Controls.Add(Me.Label76)
        Me.Panel1.Location = New System.Drawing.Point(3, 52)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(817, 188)
        Me.Panel1.TabIndex = 0
        '
        'CBTP1
        '
        Me.CBTP1.AutoSize = True
        Me.CBTP1.Location = New System.Drawing.Point(380, 162)
        Me.CBTP1.Name = "CBTP1"
        Me.CBTP1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CBTP1.Size = New System.Drawing.Size(78, 17)
        Me.CBTP1.TabIndex = 196
        Me.CBTP1.Text = "Torq Invert"
        Me.CBTP1.UseVisualStyleBackColor = True
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(270, 101)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(14, 13)
        Me.Label87.TabIndex = 195
        Me.Label87.Text = "V"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(210, 101)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(16, 13)
        Me.Label86.TabIndex = 194
        Me.Label86.Text = "to"
        '
        'TBScaleTH
        '
        Me.TBScaleTH.Location = New System.Drawing.Point(229, 98)
        Me.TBScaleTH.Name = "TBScaleTH"
        Me.TBScaleTH.Size = New System.Drawing.Size(41, 20)
        Me.TBScaleTH.TabIndex = 193
        '
        'TBScaleTL
        '
        Me.TBScaleTL.Location = New System.Drawing.Point(165, 98)
        Me.TBScaleTL.Name = "TBScaleTL"
        Me.TBScaleTL.Size = New System.Drawing.Size(41, 20)
        Me.TBScaleTL.TabIndex = 192
        '
        'CBTTlScale
        '
        Me.CBTTlScale.AutoSize = True
        Me.CBTTlScale.Location = New System.Drawing.Point(87, 98)
        Me.CBTTlScale.Name = "CBTTlScale"
        Me.CBTTlScale.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CBTTlScale.Size = New System.Drawing.Size(79, 17)
        Me.CBTTlScale.TabIndex = 191
        Me.CBTTlScale.Text = "Scale From"
        Me.CBTTlScale.UseVisualStyleBackColor = True
        '
        'LTorque
        '
        Me.LTorque.AutoSize = True
        Me.LTorque.Location = New System.Drawing.Point(348, 59)
        Me.LTorque.Name = "LTorque"
        Me.LTorque.Size = New System.Drawing.Size(22, 13)
        Me.LTorque.TabIndex = 190
        Me.LTorque.Text = "NA"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(343, 80)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(41, 26)
        Me.Label85.TabIndex = 189
        Me.Label85.Text = " Read" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Torque"
        '
        'TBTargT
        '
        Me.TBTargT.Location = New System.Drawing.Point(294, 58)
        Me.TBTargT.Name = "TBTargT"
        Me.TBTargT.Size = New System.Drawing.Size(47, 20)
        Me.TBTargT.TabIndex = 188
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(295, 79)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(41, 26)
        Me.Label84.TabIndex = 187
        Me.Label84.Text = "Target" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Torque"
        '
        'BSetTrq
        '
        Me.BSetTrq.Location = New System.Drawing.Point(390, 54)
        Me.BSetTrq.Name = "BSetTrq"
        Me.BSetTrq.Size = New System.Drawing.Size(48, 23)
        Me.BSetTrq.TabIndex = 186
        Me.BSetTrq.Text = "SET"
        Me.ToolTip1.SetToolTip(Me.BSetTrq, "Click to adjust Set CAL factor" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for Target Torque")
        Me.BSetTrq.UseVisualStyleBackColor = True
        '
        'CBPS
        '
        Me.CBPS.AutoSize = True
        Me.CBPS.Location = New System.Drawing.Point(568, 166)
        Me.CBPS.Name = "CBPS"
        Me.CBPS.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CBPS.Size = New System.Drawing.Size(88, 17)
        Me.CBPS.TabIndex = 185
        Me.CBPS.Text = "Press Sw NC"
        Me.CBPS.UseVisualStyleBackColor = True
        '
        'CBTS
        '
        Me.CBTS.AutoSize = True
        Me.CBTS.Location = New System.Drawing.Point(567, 145)
        Me.CBTS.Name = "CBTS"
        Me.CBTS.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CBTS.Size = New System.Drawing.Size(89, 17)
        Me.CBTS.TabIndex = 184
        Me.CBTS.Text = "Temp Sw NC"
        Me.CBTS.UseVisualStyleBackColor = True
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(466, 87)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(73, 13)
        Me.Label83.TabIndex = 71
        Me.Label83.Text = "Max Set Point"
        '
        'TBMAXR1
        '
        Me.TBMAXR1.Location = New System.Drawing.Point(546, 84)
        Me.TBMAXR1.Name = "TBMAXR1"
        Me.TBMAXR1.Size = New System.Drawing.Size(55, 20)
        Me.TBMAXR1.TabIndex = 70
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(387, 109)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(50, 26)
        Me.Label82.TabIndex = 69
        Me.Label82.Text = "   Max " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Set Point"
        '
        'TBMaxT1
        '
        Me.TBMaxT1.Location = New System.Drawing.Point(387, 136)
        Me.TBMaxT1.Name = "TBMaxT1"
        Me.TBMaxT1.Size = New System.Drawing.Size(55, 20)
        Me.TBMaxT1.TabIndex = 68
        '
        'TBDP
        '
        Me.TBDP.Location = New System.Drawing.Point(311, 29)
        Me.TBDP.Name = "TBDP"
        Me.TBDP.Size = New System.Drawing.Size(32, 20)
        Me.TBDP.TabIndex = 67
        Me.ToolTip1.SetToolTip(Me.TBDP, "# of Decimal Places")
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(286, 32)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(25, 13)
        Me.Label79.TabIndex = 66
        Me.Label79.Text = "DP:"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(18, 161)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(73, 13)
        Me.Label73.TabIndex = 63
        Me.Label73.Text = "TORQ MODE"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(15, 140)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(78, 13)
        Me.Label72.TabIndex = 62
        Me.Label72.Text = "SPEED MODE"
        '
        'TBTTTkd
        '
        Me.TBTTTkd.Location = New System.Drawing.Point(215, 160)
        Me.TBTTTkd.Name = "TBTTTkd"
        Me.TBTTTkd.Size = New System.Drawing.Size(50, 20)
        Me.TBTTTkd.TabIndex = 61
        '
        'TBTTTkI
        '
        Me.TBTTTkI.Location = New System.Drawing.Point(158, 160)
        Me.TBTTTkI.Name = "TBTTTkI"
        Me.TBTTTkI.Size = New System.Drawing.Size(50, 20)
        Me.TBTTTkI.TabIndex = 60
        '
        'TBTTTkP
        '
        Me.TBTTTkP.Location = New System.Drawing.Point(99, 160)
        Me.TBTTTkP.Name = "TBTTTkP"
        Me.TBTTTkP.Size = New System.Drawing.Size(50, 20)
        Me.TBTTTkP.TabIndex = 59
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(174, 120)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(16, 13)
        Me.Label69.TabIndex = 56
        Me.Label69.Text = "Ki"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(227, 120)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(20, 13)
        Me.Label70.TabIndex = 57
        Me.Label70.Text = "Kd"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(112, 120)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(20, 13)
        Me.Label71.TabIndex = 58
        Me.Label71.Text = "Kp"
        '
        'TBKDT
        '
        Me.TBKDT.Location = New System.Drawing.Point(215, 136)
        Me.TBKDT.Name = "TBKDT"
        Me.TBKDT.Size = New System.Drawing.Size(50, 20)
        Me.TBKDT.TabIndex = 55
        '
        'TBKIT
        '
        Me.TBKIT.Location = New System.Drawing.Point(158, 136)
        Me.TBKIT.Name = "TBKIT"
        Me.TBKIT.Size = New System.Drawing.Size(50, 20)
        Me.TBKIT.TabIndex = 54
        '
        'TBKPT
        '
        Me.TBKPT.Location = New System.Drawing.Point(99, 136)
        Me.TBKPT.Name = "TBKPT"
        Me.TBKPT.Size = New System.Drawing.Size(50, 20)
        Me.TBKPT.TabIndex = 53
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(5, 96)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(73, 26)
        Me.Label68.TabIndex = 52
        Me.Label68.Text = "THROTTLE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CONTROL"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(631, 108)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(42, 26)
        Me.Label29.TabIndex = 51
        Me.Label29.Text = "ROAD" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "LOAD"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(699, 141)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(37, 13)
        Me.Label28.TabIndex = 50
        Me.Label28.Text = "AERO"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(701, 115)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(37, 13)
        Me.Label27.TabIndex = 49
        Me.Label27.Text = "MASS"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(698, 90)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(35, 13)
        Me.Label26.TabIndex = 48
        Me.Label26.Text = "ROLL"
        '
        'TBRLM1
        '
        Me.TBRLM1.Location = New System.Drawing.Point(739, 112)
        Me.TBRLM1.Name = "TBRLM1"
        Me.TBRLM1.Size = New System.Drawing.Size(55, 20)
        Me.TBRLM1.TabIndex = 17
        '
        'TBRLA1
        '
        Me.TBRLA1.Location = New System.Drawing.Point(739, 138)
        Me.TBRLA1.Name = "TBRLA1"
        Me.TBRLA1.Size = New System.Drawing.Size(55, 20)
        Me.TBRLA1.TabIndex = 18
        '
        'TBRLF1
        '
        Me.TBRLF1.Location = New System.Drawing.Point(739, 86)
        Me.TBRLF1.Name = "TBRLF1"
        Me.TBRLF1.Size = New System.Drawing.Size(55, 20)
        Me.TBRLF1.TabIndex = 16
        '
        'TBTKI1
        '
        Me.TBTKI1.Location = New System.Drawing.Point(326, 134)
        Me.TBTKI1.Name = "TBTKI1"
        Me.TBTKI1.Size = New System.Drawing.Size(55, 20)
        Me.TBTKI1.TabIndex = 20
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(301, 137)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(16, 13)
        Me.Label23.TabIndex = 39
        Me.Label23.Text = "Ki"
        '
        'TBTKD1
        '
        Me.TBTKD1.Location = New System.Drawing.Point(326, 160)
        Me.TBTKD1.Name = "TBTKD1"
        Me.TBTKD1.Size = New System.Drawing.Size(55, 20)
        Me.TBTKD1.TabIndex = 21
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(300, 163)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(20, 13)
        Me.Label24.TabIndex = 41
        Me.Label24.Text = "Kd"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(300, 113)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(20, 13)
        Me.Label25.TabIndex = 44
        Me.Label25.Text = "Kp"
        '
        'TBTKP1
        '
        Me.TBTKP1.Location = New System.Drawing.Point(326, 110)
        Me.TBTKP1.Name = "TBTKP1"
        Me.TBTKP1.Size = New System.Drawing.Size(55, 20)
        Me.TBTKP1.TabIndex = 19
        '
        'TBSKI1
        '
        Me.TBSKI1.Location = New System.Drawing.Point(497, 136)
        Me.TBSKI1.Name = "TBSKI1"
        Me.TBSKI1.Size = New System.Drawing.Size(55, 20)
        Me.TBSKI1.TabIndex = 23
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(472, 139)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(16, 13)
        Me.Label20.TabIndex = 33
        Me.Label20.Text = "Ki"
        '
        'TBSKD1
        '
        Me.TBSKD1.Location = New System.Drawing.Point(497, 162)
        Me.TBSKD1.Name = "TBSKD1"
        Me.TBSKD1.Size = New System.Drawing.Size(55, 20)
        Me.TBSKD1.TabIndex = 24
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(471, 165)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(20, 13)
        Me.Label21.TabIndex = 35
        Me.Label21.Text = "Kd"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(471, 115)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(20, 13)
        Me.Label22.TabIndex = 38
        Me.Label22.Text = "Kp"
        '
        'TBSKP1
        '
        Me.TBSKP1.Location = New System.Drawing.Point(497, 112)
        Me.TBSKP1.Name = "TBSKP1"
        Me.TBSKP1.Size = New System.Drawing.Size(55, 20)
        Me.TBSKP1.TabIndex = 22
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(3, 4)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(74, 20)
        Me.Label19.TabIndex = 32
        Me.Label19.Text = "DYNO 1"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(618, 27)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(65, 13)
        Me.Label15.TabIndex = 31
        Me.Label15.Text = "FRICTION"
        '
        'TBType1
        '
        Me.TBType1.Location = New System.Drawing.Point(146, 7)
        Me.TBType1.Name = "TBType1"
        Me.TBType1.Size = New System.Drawing.Size(118, 20)
        Me.TBType1.TabIndex = 4
        '
        'BAF1
        '
        Me.BAF1.Location = New System.Drawing.Point(627, 48)
        Me.BAF1.Name = "BAF1"
        Me.BAF1.Size = New System.Drawing.Size(52, 23)
        Me.BAF1.TabIndex = 30
        Me.BAF1.Text = "AUTO"
        Me.BAF1.UseVisualStyleBackColor = True
        '
        'TBInert1
        '
        Me.TBInert1.Location = New System.Drawing.Point(61, 32)
        Me.TBInert1.Name = "TBInert1"
        Me.TBInert1.Size = New System.Drawing.Size(55, 20)
        Me.TBInert1.TabIndex = 5
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(536, 55)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(52, 23)
        Me.Button2.TabIndex = 29
        Me.Button2.Text = "AUTO"
        Me.ToolTip1.SetToolTip(Me.Button2, "Automatically sets Upper and " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Lower RPM signal voltages")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Inertia"
        '
        'ButCTare
        '
        Me.ButCTare.Location = New System.Drawing.Point(390, 83)
        Me.ButCTare.Name = "ButCTare"
        Me.ButCTare.Size = New System.Drawing.Size(52, 23)
        Me.ButCTare.TabIndex = 28
        Me.ButCTare.Text = "TARE"
        Me.ButCTare.UseVisualStyleBackColor = True
        '
        'TBDiam1
        '
        Me.TBDiam1.Location = New System.Drawing.Point(61, 58)
        Me.TBDiam1.Name = "TBDiam1"
        Me.TBDiam1.Size = New System.Drawing.Size(55, 20)
        Me.TBDiam1.TabIndex = 6
        '
        'LS1
        '
        Me.LS1.AutoSize = True
        Me.LS1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LS1.Location = New System.Drawing.Point(473, 58)
        Me.LS1.Name = "LS1"
        Me.LS1.Size = New System.Drawing.Size(61, 20)
        Me.LS1.TabIndex = 27
        Me.LS1.Text = "Speed"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Diameter"
        '
        'TBV12
        '
        Me.TBV12.Location = New System.Drawing.Point(551, 31)
        Me.TBV12.Name = "TBV12"
        Me.TBV12.Size = New System.Drawing.Size(37, 20)
        Me.TBV12.TabIndex = 12
        '
        'TBALT1
        '
        Me.TBALT1.Location = New System.Drawing.Point(208, 32)
        Me.TBALT1.Name = "TBALT1"
        Me.TBALT1.Size = New System.Drawing.Size(55, 20)
        Me.TBALT1.TabIndex = 7
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(457, 10)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(77, 13)
        Me.Label11.TabIndex = 25
        Me.Label11.Text = "SPEED PPR"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(139, 36)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Over Torque"
        '
        'TBppr1
        '
        Me.TBppr1.Location = New System.Drawing.Point(543, 7)
        Me.TBppr1.Name = "TBppr1"
        Me.TBppr1.Size = New System.Drawing.Size(37, 20)
        Me.TBppr1.TabIndex = 10
        '
        'TBALR1
        '
        Me.TBALR1.Location = New System.Drawing.Point(208, 58)
        Me.TBALR1.Name = "TBALR1"
        Me.TBALR1.Size = New System.Drawing.Size(55, 20)
        Me.TBALR1.TabIndex = 8
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(526, 35)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(22, 13)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "Vhi"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(139, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Over Speed"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(444, 35)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(30, 13)
        Me.Label13.TabIndex = 21
        Me.Label13.Text = "Vlow"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(79, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Dyno Type"
        '
        'TBV11
        '
        Me.TBV11.Location = New System.Drawing.Point(477, 31)
        Me.TBV11.Name = "TBV11"
        Me.TBV11.Size = New System.Drawing.Size(37, 20)
        Me.TBV11.TabIndex = 11
        '
        'TBFF1
        '
        Me.TBFF1.Location = New System.Drawing.Point(739, 29)
        Me.TBFF1.Name = "TBFF1"
        Me.TBFF1.Size = New System.Drawing.Size(55, 20)
        Me.TBFF1.TabIndex = 14
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(701, 35)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Factor"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(301, 13)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(123, 13)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "TORQUE Calibration"
        '
        'TBFQ1
        '
        Me.TBFQ1.Location = New System.Drawing.Point(739, 55)
        Me.TBFQ1.Name = "TBFQ1"
        Me.TBFQ1.Size = New System.Drawing.Size(55, 20)
        Me.TBFQ1.TabIndex = 15
        '
        'TBTcal1
        '
        Me.TBTcal1.Location = New System.Drawing.Point(361, 29)
        Me.TBTcal1.Name = "TBTcal1"
        Me.TBTcal1.Size = New System.Drawing.Size(55, 20)
        Me.TBTcal1.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(703, 59)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(33, 13)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Quad"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(701, 11)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 13)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Offset"
        '
        'TBFO1
        '
        Me.TBFO1.Location = New System.Drawing.Point(739, 5)
        Me.TBFO1.Name = "TBFO1"
        Me.TBFO1.Size = New System.Drawing.Size(55, 20)
        Me.TBFO1.TabIndex = 13
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(664, 78)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(53, 73)
        Me.Label75.TabIndex = 64
        Me.Label75.Text = "{"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(667, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(53, 73)
        Me.Label76.TabIndex = 65
        Me.Label76.Text = "{"
        '
        'TBTL
        '
        Me.TBTL.Location = New System.Drawing.Point(19, 21)
        Me.TBTL.Name = "TBTL"
        Me.TBTL.Size = New System.Drawing.Size(262, 20)
        Me.TBTL.TabIndex = 1
        '
        'TBTR
        '
        Me.TBTR.Location = New System.Drawing.Point(549, 21)
        Me.TBTR.Name = "TBTR"
        Me.TBTR.Size = New System.Drawing.Size(262, 20)
        Me.TBTR.TabIndex = 3
        '
        'TBName
        '
        Me.TBName.Location = New System.Drawing.Point(355, 21)
        Me.TBName.Name = "TBName"
        Me.TBName.Size = New System.Drawing.Size(120, 20)
        Me.TBName.TabIndex = 2
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(97, 5)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(66, 13)
        Me.Label16.TabIndex = 32
        Me.Label16.Text = "TITLE LEFT"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(635, 5)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(74, 13)
        Me.Label17.TabIndex = 35
        Me.Label17.Text = "TITLE RIGHT"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(375, 5)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(71, 13)
        Me.Label18.TabIndex = 36
        Me.Label18.Text = "USER NAME"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(3, 522)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(55, 23)
        Me.Button7.TabIndex = 33
        Me.Button7.Text = "ABORT"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'ButSet
        '
        Me.ButSet.Location = New System.Drawing.Point(765, 522)
        Me.ButSet.Name = "ButSet"
        Me.ButSet.Size = New System.Drawing.Size(55, 23)
        Me.ButSet.TabIndex = 38
        Me.ButSet.Text = "SET"
        Me.ButSet.UseVisualStyleBackColor = True
        '
        'ButRead
        '
        Me.ButRead.Location = New System.Drawing.Point(67, 522)
        Me.ButRead.Name = "ButRead"
        Me.ButRead.Size = New System.Drawing.Size(127, 23)
        Me.ButRead.TabIndex = 66
        Me.ButRead.Text = "READ CONTROLLER"
        Me.ToolTip1.SetToolTip(Me.ButRead, "Reads the Controller Calibrations into this form")
        Me.ButRead.UseVisualStyleBackColor = True
        '
        'ButSend
        '
        Me.ButSend.Location = New System.Drawing.Point(204, 522)
        Me.ButSend.Name = "ButSend"
        Me.ButSend.Size = New System.Drawing.Size(120, 23)
        Me.ButSend.TabIndex = 67
        Me.ButSend.Text = "SEND TO CONTRLR"
        Me.ToolTip1.SetToolTip(Me.ButSend, "Send these calibrations to the controller")
        Me.ButSend.UseVisualStyleBackColor = True
        '
        'ButBurn
        '
        Me.ButBurn.Location = New System.Drawing.Point(333, 522)
        Me.ButBurn.Name = "ButBurn"
        Me.ButBurn.Size = New System.Drawing.Size(55, 23)
        Me.ButBurn.TabIndex = 68
        Me.ButBurn.Text = "BURN"
        Me.ToolTip1.SetToolTip(Me.ButBurn, "BURNS Calibrations to Controller")
        Me.ButBurn.UseVisualStyleBackColor = True
        '
        'Bhelp
        '
        Me.Bhelp.Location = New System.Drawing.Point(702, 522)
        Me.Bhelp.Name = "Bhelp"
        Me.Bhelp.Size = New System.Drawing.Size(55, 23)
        Me.Bhelp.TabIndex = 72
        Me.Bhelp.Text = "HELP"
        Me.ToolTip1.SetToolTip(Me.Bhelp, "BURNS Calibrations to Controller")
        Me.Bhelp.UseVisualStyleBackColor = True
        '
        'Bload
        '
        Me.Bload.Location = New System.Drawing.Point(566, 522)
        Me.Bload.Name = "Bload"
        Me.Bload.Size = New System.Drawing.Size(55, 23)
        Me.Bload.TabIndex = 197
        Me.Bload.Text = "LOAD"
        Me.ToolTip1.SetToolTip(Me.Bload, "LOADS all settings from a file")
        Me.Bload.UseVisualStyleBackColor = True
        '
        'Bsave
        '
        Me.Bsave.Location = New System.Drawing.Point(630, 522)
        Me.Bsave.Name = "Bsave"
        Me.Bsave.Size = New System.Drawing.Size(55, 23)
        Me.Bsave.TabIndex = 198
        Me.Bsave.Text = "SAVE"
        Me.ToolTip1.SetToolTip(Me.Bsave, "SAVE all settings to a file")
        Me.Bsave.UseVisualStyleBackColor = True
        '
        'CBClsLog
        '
        Me.CBClsLog.AutoSize = True
        Me.CBClsLog.Location = New System.Drawing.Point(355, 319)
        Me.CBClsLog.Name = "CBClsLog"
        Me.CBClsLog.Size = New System.Drawing.Size(150, 17)
        Me.CBClsLog.TabIndex = 200
        Me.CBClsLog.Text = "Close Log between Wirtes"
        Me.ToolTip1.SetToolTip(Me.CBClsLog, "CLose Log File between Writes?" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Keep OFF for Windows 11" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Turn OFF " & _
                "if Ping starts to slow." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.CBClsLog.UseVisualStyleBackColor = True
        '
        'TBWp
        '
        Me.TBWp.Location = New System.Drawing.Point(219, 273)
        Me.TBWp.Name = "TBWp"
        Me.TBWp.Size = New System.Drawing.Size(55, 20)
        Me.TBWp.TabIndex = 40
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(186, 276)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(116, 13)
        Me.Label10.TabIndex = 42
        Me.Label10.Text = "Pres                       kPa"
        '
        'TBWr
        '
        Me.TBWr.Location = New System.Drawing.Point(219, 299)
        Me.TBWr.Name = "TBWr"
        Me.TBWr.Size = New System.Drawing.Size(55, 20)
        Me.TBWr.TabIndex = 41
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(187, 302)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(103, 13)
        Me.Label14.TabIndex = 43
        Me.Label14.Text = "RH                        %"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(180, 252)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(110, 13)
        Me.Label30.TabIndex = 44
        Me.Label30.Text = "Temp                       C"
        '
        'TBWt
        '
        Me.TBWt.Location = New System.Drawing.Point(219, 249)
        Me.TBWt.Name = "TBWt"
        Me.TBWt.Size = New System.Drawing.Size(55, 20)
        Me.TBWt.TabIndex = 39
        '
        'CBAutoWeather
        '
        Me.CBAutoWeather.AutoSize = True
        Me.CBAutoWeather.Location = New System.Drawing.Point(193, 322)
        Me.CBAutoWeather.Name = "CBAutoWeather"
        Me.CBAutoWeather.Size = New System.Drawing.Size(101, 17)
        Me.CBAutoWeather.TabIndex = 45
        Me.CBAutoWeather.Text = "EVDAVIO Weather"
        Me.ToolTip1.SetToolTip(Me.CBAutoWeather, "This is only used on Evdavio")
        Me.CBAutoWeather.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(124, 243)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(42, 26)
        Me.Label31.TabIndex = 46
        Me.Label31.Text = "Power" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Comp."
        '
        'CBSAE
        '
        Me.CBSAE.AutoSize = True
        Me.CBSAE.Location = New System.Drawing.Point(124, 274)
        Me.CBSAE.Name = "CBSAE"
        Me.CBSAE.Size = New System.Drawing.Size(47, 17)
        Me.CBSAE.TabIndex = 47
        Me.CBSAE.Text = "SAE"
        Me.CBSAE.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(307, 243)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(181, 13)
        Me.Label32.TabIndex = 48
        Me.Label32.Text = "ELECTRICAL/OTHER POWER"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(353, 259)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox1.TabIndex = 49
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(320, 263)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(31, 13)
        Me.Label33.TabIndex = 52
        Me.Label33.Text = "CH 1"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(320, 290)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(31, 13)
        Me.Label34.TabIndex = 54
        Me.Label34.Text = "CH 2"
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(353, 286)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox2.TabIndex = 53
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(486, 243)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(150, 13)
        Me.Label35.TabIndex = 55
        Me.Label35.Text = "= CH1 x CH2 x Factor + Offset"
        '
        'TBAltOfs
        '
        Me.TBAltOfs.Location = New System.Drawing.Point(544, 287)
        Me.TBAltOfs.Name = "TBAltOfs"
        Me.TBAltOfs.Size = New System.Drawing.Size(55, 20)
        Me.TBAltOfs.TabIndex = 53
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(508, 290)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(35, 13)
        Me.Label36.TabIndex = 54
        Me.Label36.Text = "Offset"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(505, 266)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(37, 13)
        Me.Label37.TabIndex = 55
        Me.Label37.Text = "Factor"
        '
        'TBAltFact
        '
        Me.TBAltFact.Location = New System.Drawing.Point(544, 263)
        Me.TBAltFact.Name = "TBAltFact"
        Me.TBAltFact.Size = New System.Drawing.Size(55, 20)
        Me.TBAltFact.TabIndex = 52
        '
        'TBIPP
        '
        Me.TBIPP.Location = New System.Drawing.Point(666, 287)
        Me.TBIPP.Name = "TBIPP"
        Me.TBIPP.Size = New System.Drawing.Size(41, 20)
        Me.TBIPP.TabIndex = 57
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(637, 290)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(26, 13)
        Me.Label38.TabIndex = 58
        Me.Label38.Text = "Port"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(638, 266)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(58, 13)
        Me.Label39.TabIndex = 59
        Me.Label39.Text = "IP Address"
        '
        'TBIPA
        '
        Me.TBIPA.Location = New System.Drawing.Point(700, 263)
        Me.TBIPA.Name = "TBIPA"
        Me.TBIPA.Size = New System.Drawing.Size(115, 20)
        Me.TBIPA.TabIndex = 56
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(668, 243)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(97, 13)
        Me.Label40.TabIndex = 60
        Me.Label40.Text = "ONLINE ACESS"
        '
        'TBIPC
        '
        Me.TBIPC.Location = New System.Drawing.Point(745, 289)
        Me.TBIPC.Name = "TBIPC"
        Me.TBIPC.Size = New System.Drawing.Size(69, 20)
        Me.TBIPC.TabIndex = 61
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(713, 292)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(32, 13)
        Me.Label41.TabIndex = 62
        Me.Label41.Text = "Code"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.CBTP2)
        Me.Panel2.Controls.Add(Me.Label42)
        Me.Panel2.Controls.Add(Me.Label43)
        Me.Panel2.Controls.Add(Me.Label44)
        Me.Panel2.Controls.Add(Me.Label45)
        Me.Panel2.Controls.Add(Me.TextBox33)
        Me.Panel2.Controls.Add(Me.TextBox34)
        Me.Panel2.Controls.Add(Me.TextBox35)
        Me.Panel2.Controls.Add(Me.TBTKI2)
        Me.Panel2.Controls.Add(Me.Label46)
        Me.Panel2.Controls.Add(Me.TBTKD2)
        Me.Panel2.Controls.Add(Me.Label47)
        Me.Panel2.Controls.Add(Me.Label48)
        Me.Panel2.Controls.Add(Me.TBTKP2)
        Me.Panel2.Controls.Add(Me.TBSKI2)
        Me.Panel2.Controls.Add(Me.Label49)
        Me.Panel2.Controls.Add(Me.TBSKD2)
        Me.Panel2.Controls.Add(Me.Label50)
        Me.Panel2.Controls.Add(Me.Label51)
        Me.Panel2.Controls.Add(Me.TBSKP2)
        Me.Panel2.Controls.Add(Me.Label52)
        Me.Panel2.Controls.Add(Me.Label53)
        Me.Panel2.Controls.Add(Me.TBType2)
        Me.Panel2.Controls.Add(Me.BAF2)
        Me.Panel2.Controls.Add(Me.TBInert2)
        Me.Panel2.Controls.Add(Me.Button5)
        Me.Panel2.Controls.Add(Me.Label54)
        Me.Panel2.Controls.Add(Me.Button6)
        Me.Panel2.Controls.Add(Me.TBdiam2)
        Me.Panel2.Controls.Add(Me.Label55)
        Me.Panel2.Controls.Add(Me.Label56)
        Me.Panel2.Controls.Add(Me.TBV22)
        Me.Panel2.Controls.Add(Me.TBMaxT2)
        Me.Panel2.Controls.Add(Me.Label57)
        Me.Panel2.Controls.Add(Me.Label58)
        Me.Panel2.Controls.Add(Me.TBPPR2)
        Me.Panel2.Controls.Add(Me.TBMaxR2)
        Me.Panel2.Controls.Add(Me.Label59)
        Me.Panel2.Controls.Add(Me.Label60)
        Me.Panel2.Controls.Add(Me.Label61)
        Me.Panel2.Controls.Add(Me.Label62)
        Me.Panel2.Controls.Add(Me.TBV21)
        Me.Panel2.Controls.Add(Me.TBFF2)
        Me.Panel2.Controls.Add(Me.Label63)
        Me.Panel2.Controls.Add(Me.Label64)
        Me.Panel2.Controls.Add(Me.Label65)
        Me.Panel2.Controls.Add(Me.TBFQ2)
        Me.Panel2.Controls.Add(Me.TBTcal2)
        Me.Panel2.Controls.Add(Me.Label66)
        Me.Panel2.Controls.Add(Me.Label67)
        Me.Panel2.Controls.Add(Me.TBFO2)
        Me.Panel2.Location = New System.Drawing.Point(3, 340)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(817, 175)
        Me.Panel2.TabIndex = 64
        '
        'CBTP2
        '
        Me.CBTP2.AutoSize = True
        Me.CBTP2.Location = New System.Drawing.Point(400, 136)
        Me.CBTP2.Name = "CBTP2"
        Me.CBTP2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CBTP2.Size = New System.Drawing.Size(78, 17)
        Me.CBTP2.TabIndex = 197
        Me.CBTP2.Text = "Torq Invert"
        Me.CBTP2.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(58, 101)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(174, 13)
        Me.Label42.TabIndex = 51
        Me.Label42.Text = "SPEED FOLLOW CONTROLS"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(226, 114)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(20, 13)
        Me.Label43.TabIndex = 50
        Me.Label43.Text = "Kd"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(136, 114)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(16, 13)
        Me.Label44.TabIndex = 49
        Me.Label44.Text = "Ki"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(36, 114)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(20, 13)
        Me.Label45.TabIndex = 48
        Me.Label45.Text = "Kp"
        '
        'TextBox33
        '
        Me.TextBox33.Location = New System.Drawing.Point(114, 130)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(55, 20)
        Me.TextBox33.TabIndex = 17
        '
        'TextBox34
        '
        Me.TextBox34.Location = New System.Drawing.Point(209, 130)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(55, 20)
        Me.TextBox34.TabIndex = 18
        '
        'TextBox35
        '
        Me.TextBox35.Location = New System.Drawing.Point(22, 130)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(55, 20)
        Me.TextBox35.TabIndex = 16
        '
        'TBTKI2
        '
        Me.TBTKI2.Location = New System.Drawing.Point(343, 107)
        Me.TBTKI2.Name = "TBTKI2"
        Me.TBTKI2.Size = New System.Drawing.Size(55, 20)
        Me.TBTKI2.TabIndex = 20
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(318, 110)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(16, 13)
        Me.Label46.TabIndex = 39
        Me.Label46.Text = "Ki"
        '
        'TBTKD2
        '
        Me.TBTKD2.Location = New System.Drawing.Point(343, 133)
        Me.TBTKD2.Name = "TBTKD2"
        Me.TBTKD2.Size = New System.Drawing.Size(55, 20)
        Me.TBTKD2.TabIndex = 21
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(317, 136)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(20, 13)
        Me.Label47.TabIndex = 41
        Me.Label47.Text = "Kd"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(317, 86)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(20, 13)
        Me.Label48.TabIndex = 44
        Me.Label48.Text = "Kp"
        '
        'TBTKP2
        '
        Me.TBTKP2.Location = New System.Drawing.Point(343, 83)
        Me.TBTKP2.Name = "TBTKP2"
        Me.TBTKP2.Size = New System.Drawing.Size(55, 20)
        Me.TBTKP2.TabIndex = 19
        '
        'TBSKI2
        '
        Me.TBSKI2.Location = New System.Drawing.Point(520, 107)
        Me.TBSKI2.Name = "TBSKI2"
        Me.TBSKI2.Size = New System.Drawing.Size(55, 20)
        Me.TBSKI2.TabIndex = 23
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(495, 110)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(16, 13)
        Me.Label49.TabIndex = 33
        Me.Label49.Text = "Ki"
        '
        'TBSKD2
        '
        Me.TBSKD2.Location = New System.Drawing.Point(520, 133)
        Me.TBSKD2.Name = "TBSKD2"
        Me.TBSKD2.Size = New System.Drawing.Size(55, 20)
        Me.TBSKD2.TabIndex = 24
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(494, 136)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(20, 13)
        Me.Label50.TabIndex = 35
        Me.Label50.Text = "Kd"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(494, 86)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(20, 13)
        Me.Label51.TabIndex = 38
        Me.Label51.Text = "Kp"
        '
        'TBSKP2
        '
        Me.TBSKP2.Location = New System.Drawing.Point(520, 83)
        Me.TBSKP2.Name = "TBSKP2"
        Me.TBSKP2.Size = New System.Drawing.Size(55, 20)
        Me.TBSKP2.TabIndex = 22
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(3, 4)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(74, 20)
        Me.Label52.TabIndex = 32
        Me.Label52.Text = "DYNO 2"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(641, 21)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(65, 13)
        Me.Label53.TabIndex = 31
        Me.Label53.Text = "FRICTION"
        '
        'TBType2
        '
        Me.TBType2.Location = New System.Drawing.Point(146, 9)
        Me.TBType2.Name = "TBType2"
        Me.TBType2.Size = New System.Drawing.Size(118, 20)
        Me.TBType2.TabIndex = 4
        '
        'BAF2
        '
        Me.BAF2.Location = New System.Drawing.Point(646, 41)
        Me.BAF2.Name = "BAF2"
        Me.BAF2.Size = New System.Drawing.Size(52, 23)
        Me.BAF2.TabIndex = 30
        Me.BAF2.Text = "AUTO"
        Me.BAF2.UseVisualStyleBackColor = True
        '
        'TBInert2
        '
        Me.TBInert2.Location = New System.Drawing.Point(61, 32)
        Me.TBInert2.Name = "TBInert2"
        Me.TBInert2.Size = New System.Drawing.Size(55, 20)
        Me.TBInert2.TabIndex = 5
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(536, 55)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(52, 23)
        Me.Button5.TabIndex = 29
        Me.Button5.Text = "AUTO"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(13, 36)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(36, 13)
        Me.Label54.TabIndex = 2
        Me.Label54.Text = "Inertia"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(363, 55)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(52, 23)
        Me.Button6.TabIndex = 28
        Me.Button6.Text = "TARE"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'TBdiam2
        '
        Me.TBdiam2.Location = New System.Drawing.Point(61, 58)
        Me.TBdiam2.Name = "TBdiam2"
        Me.TBdiam2.Size = New System.Drawing.Size(55, 20)
        Me.TBdiam2.TabIndex = 6
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(473, 58)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(61, 20)
        Me.Label55.TabIndex = 27
        Me.Label55.Text = "Speed"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(13, 62)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(49, 13)
        Me.Label56.TabIndex = 4
        Me.Label56.Text = "Diameter"
        '
        'TBV22
        '
        Me.TBV22.Location = New System.Drawing.Point(551, 31)
        Me.TBV22.Name = "TBV22"
        Me.TBV22.Size = New System.Drawing.Size(37, 20)
        Me.TBV22.TabIndex = 12
        '
        'TBMaxT2
        '
        Me.TBMaxT2.Location = New System.Drawing.Point(212, 32)
        Me.TBMaxT2.Name = "TBMaxT2"
        Me.TBMaxT2.Size = New System.Drawing.Size(55, 20)
        Me.TBMaxT2.TabIndex = 7
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(457, 10)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(77, 13)
        Me.Label57.TabIndex = 25
        Me.Label57.Text = "SPEED PPR"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(143, 36)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(64, 13)
        Me.Label58.TabIndex = 6
        Me.Label58.Text = "Max Torque"
        '
        'TBPPR2
        '
        Me.TBPPR2.Location = New System.Drawing.Point(543, 7)
        Me.TBPPR2.Name = "TBPPR2"
        Me.TBPPR2.Size = New System.Drawing.Size(37, 20)
        Me.TBPPR2.TabIndex = 10
        '
        'TBMaxR2
        '
        Me.TBMaxR2.Location = New System.Drawing.Point(212, 58)
        Me.TBMaxR2.Name = "TBMaxR2"
        Me.TBMaxR2.Size = New System.Drawing.Size(55, 20)
        Me.TBMaxR2.TabIndex = 8
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(526, 35)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(22, 13)
        Me.Label59.TabIndex = 23
        Me.Label59.Text = "Vhi"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(143, 62)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(61, 13)
        Me.Label60.TabIndex = 8
        Me.Label60.Text = "Max Speed"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(444, 35)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(30, 13)
        Me.Label61.TabIndex = 21
        Me.Label61.Text = "Vlow"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(79, 12)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(59, 13)
        Me.Label62.TabIndex = 10
        Me.Label62.Text = "Dyno Type"
        '
        'TBV21
        '
        Me.TBV21.Location = New System.Drawing.Point(477, 31)
        Me.TBV21.Name = "TBV21"
        Me.TBV21.Size = New System.Drawing.Size(37, 20)
        Me.TBV21.TabIndex = 11
        '
        'TBFF2
        '
        Me.TBFF2.Location = New System.Drawing.Point(739, 29)
        Me.TBFF2.Name = "TBFF2"
        Me.TBFF2.Size = New System.Drawing.Size(55, 20)
        Me.TBFF2.TabIndex = 14
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(301, 56)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(65, 20)
        Me.Label63.TabIndex = 19
        Me.Label63.Text = "Torque"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(701, 35)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(37, 13)
        Me.Label64.TabIndex = 12
        Me.Label64.Text = "Factor"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(301, 14)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(123, 13)
        Me.Label65.TabIndex = 18
        Me.Label65.Text = "TORQUE Calibration"
        '
        'TBFQ2
        '
        Me.TBFQ2.Location = New System.Drawing.Point(739, 55)
        Me.TBFQ2.Name = "TBFQ2"
        Me.TBFQ2.Size = New System.Drawing.Size(55, 20)
        Me.TBFQ2.TabIndex = 15
        '
        'TBTcal2
        '
        Me.TBTcal2.Location = New System.Drawing.Point(331, 29)
        Me.TBTcal2.Name = "TBTcal2"
        Me.TBTcal2.Size = New System.Drawing.Size(55, 20)
        Me.TBTcal2.TabIndex = 9
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(703, 59)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(33, 13)
        Me.Label66.TabIndex = 14
        Me.Label66.Text = "Quad"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(701, 11)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(35, 13)
        Me.Label67.TabIndex = 16
        Me.Label67.Text = "Offset"
        '
        'TBFO2
        '
        Me.TBFO2.Location = New System.Drawing.Point(739, 5)
        Me.TBFO2.Name = "TBFO2"
        Me.TBFO2.Size = New System.Drawing.Size(55, 20)
        Me.TBFO2.TabIndex = 13
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(5, 246)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(54, 39)
        Me.Label74.TabIndex = 65
        Me.Label74.Text = "ENGINE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " SPEED" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   PPR"
        '
        'TBPPR3
        '
        Me.TBPPR3.Location = New System.Drawing.Point(14, 289)
        Me.TBPPR3.Name = "TBPPR3"
        Me.TBPPR3.Size = New System.Drawing.Size(37, 20)
        Me.TBPPR3.TabIndex = 64
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(395, 518)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(152, 26)
        Me.Label77.TabIndex = 69
        Me.Label77.Text = "Discrepencies highlited in " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Hover over box for Controller #"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.Red
        Me.Label78.Location = New System.Drawing.Point(519, 518)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(33, 13)
        Me.Label78.TabIndex = 66
        Me.Label78.Text = "RED"
        '
        'TBV31
        '
        Me.TBV31.Location = New System.Drawing.Point(63, 298)
        Me.TBV31.Name = "TBV31"
        Me.TBV31.Size = New System.Drawing.Size(37, 20)
        Me.TBV31.TabIndex = 69
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(71, 243)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(22, 13)
        Me.Label80.TabIndex = 71
        Me.Label80.Text = "Vhi"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(66, 283)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(30, 13)
        Me.Label81.TabIndex = 70
        Me.Label81.Text = "Vlow"
        '
        'TBV32
        '
        Me.TBV32.Location = New System.Drawing.Point(63, 258)
        Me.TBV32.Name = "TBV32"
        Me.TBV32.Size = New System.Drawing.Size(37, 20)
        Me.TBV32.TabIndex = 68
        '
        'LRunTime
        '
        Me.LRunTime.AutoSize = True
        Me.LRunTime.Location = New System.Drawing.Point(604, 321)
        Me.LRunTime.Name = "LRunTime"
        Me.LRunTime.Size = New System.Drawing.Size(98, 13)
        Me.LRunTime.TabIndex = 196
        Me.LRunTime.Text = "HOURS:         KM: "
        '
        'Lping
        '
        Me.Lping.AutoSize = True
        Me.Lping.Location = New System.Drawing.Point(511, 321)
        Me.Lping.Name = "Lping"
        Me.Lping.Size = New System.Drawing.Size(31, 13)
        Me.Lping.TabIndex = 199
        Me.Lping.Text = "Ping:"
        '
        'CBISO
        '
        Me.CBISO.AutoSize = True
        Me.CBISO.Location = New System.Drawing.Point(124, 295)
        Me.CBISO.Name = "CBISO"
        Me.CBISO.Size = New System.Drawing.Size(44, 17)
        Me.CBISO.TabIndex = 201
        Me.CBISO.Text = "ISO"
        Me.CBISO.UseVisualStyleBackColor = True
        '
        'Lcomp
        '
        Me.Lcomp.AutoSize = True
        Me.Lcomp.Location = New System.Drawing.Point(119, 319)
        Me.Lcomp.Name = "Lcomp"
        Me.Lcomp.Size = New System.Drawing.Size(34, 13)
        Me.Lcomp.TabIndex = 202
        Me.Lcomp.Text = "Fact: "
        '
        'Fcals
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(823, 546)
        Me.Controls.Add(Me.Lcomp)
        Me.Controls.Add(Me.CBISO)
        Me.Controls.Add(Me.CBClsLog)
        Me.Controls.Add(Me.Lping)
        Me.Controls.Add(Me.Bsave)
        Me.Controls.Add(Me.Bload)
        Me.Controls.Add(Me.LRunTime)
        Me.Controls.Add(Me.Bhelp)
        Me.Controls.Add(Me.TBV31)
        Me.Controls.Add(Me.Label78)
        Me.Controls.Add(Me.Label80)
        Me.Controls.Add(Me.Label77)
        Me.Controls.Add(Me.Label81)
        Me.Controls.Add(Me.ButBurn)
        Me.Controls.Add(Me.TBV32)
        Me.Controls.Add(Me.ButSend)
        Me.Controls.Add(Me.ButRead)
        Me.Controls.Add(Me.Label74)
        Me.Controls.Add(Me.TBPPR3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.TBIPC)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.TBIPP)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.TBIPA)
        Me.Controls.Add(Me.TBAltOfs)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.TBAltFact)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.CBSAE)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.CBAutoWeather)
        Me.Controls.Add(Me.TBWp)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TBWr)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.TBWt)
        Me.Controls.Add(Me.ButSet)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.TBName)
        Me.Controls.Add(Me.TBTR)
        Me.Controls.Add(Me.TBTL)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label30)
        Me.Name = "Fcals"
        Me.Text = "Dynamometer Calibrations"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
