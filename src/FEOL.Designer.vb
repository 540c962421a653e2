Partial Class FEOL
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TBDB = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Bhelp = New System.Windows.Forms.Button()
        Me.BAbrt = New System.Windows.Forms.Button()
        Me.BSav = New System.Windows.Forms.Button()
        Me.Beval = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TBU = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TBB = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TBP = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TBO = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TBNP1 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cc11 = New System.Windows.Forms.ComboBox()
        Me.TBV11 = New System.Windows.Forms.TextBox()
        Me.CR11 = New System.Windows.Forms.ComboBox()
        Me.TBV12 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cc12 = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.CR12 = New System.Windows.Forms.ComboBox()
        Me.CR13 = New System.Windows.Forms.ComboBox()
        Me.cc13 = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TBV13 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.CR14 = New System.Windows.Forms.ComboBox()
        Me.cc14 = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TBV14 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.CR24 = New System.Windows.Forms.ComboBox()
        Me.cc24 = New System.Windows.Forms.ComboBox()
        Me.TBV24 = New System.Windows.Forms.TextBox()
        Me.CR23 = New System.Windows.Forms.ComboBox()
        Me.cc23 = New System.Windows.Forms.ComboBox()
        Me.TBV23 = New System.Windows.Forms.TextBox()
        Me.CR22 = New System.Windows.Forms.ComboBox()
        Me.cc22 = New System.Windows.Forms.ComboBox()
        Me.TBV22 = New System.Windows.Forms.TextBox()
        Me.CR21 = New System.Windows.Forms.ComboBox()
        Me.TBV21 = New System.Windows.Forms.TextBox()
        Me.cc21 = New System.Windows.Forms.ComboBox()
        Me.TBNP2 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.CR34 = New System.Windows.Forms.ComboBox()
        Me.cc34 = New System.Windows.Forms.ComboBox()
        Me.TBV34 = New System.Windows.Forms.TextBox()
        Me.CR33 = New System.Windows.Forms.ComboBox()
        Me.cc33 = New System.Windows.Forms.ComboBox()
        Me.TBV33 = New System.Windows.Forms.TextBox()
        Me.CR32 = New System.Windows.Forms.ComboBox()
        Me.cc32 = New System.Windows.Forms.ComboBox()
        Me.TBV32 = New System.Windows.Forms.TextBox()
        Me.CR31 = New System.Windows.Forms.ComboBox()
        Me.TBV31 = New System.Windows.Forms.TextBox()
        Me.cc31 = New System.Windows.Forms.ComboBox()
        Me.TBNP3 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.CR44 = New System.Windows.Forms.ComboBox()
        Me.cc44 = New System.Windows.Forms.ComboBox()
        Me.TBV44 = New System.Windows.Forms.TextBox()
        Me.CR43 = New System.Windows.Forms.ComboBox()
        Me.cc43 = New System.Windows.Forms.ComboBox()
        Me.TBV43 = New System.Windows.Forms.TextBox()
        Me.CR42 = New System.Windows.Forms.ComboBox()
        Me.cc42 = New System.Windows.Forms.ComboBox()
        Me.TBV42 = New System.Windows.Forms.TextBox()
        Me.CR41 = New System.Windows.Forms.ComboBox()
        Me.TBV41 = New System.Windows.Forms.TextBox()
        Me.cc41 = New System.Windows.Forms.ComboBox()
        Me.TBNP4 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.CR54 = New System.Windows.Forms.ComboBox()
        Me.cc54 = New System.Windows.Forms.ComboBox()
        Me.TBV54 = New System.Windows.Forms.TextBox()
        Me.CR53 = New System.Windows.Forms.ComboBox()
        Me.cc53 = New System.Windows.Forms.ComboBox()
        Me.TBV53 = New System.Windows.Forms.TextBox()
        Me.CR52 = New System.Windows.Forms.ComboBox()
        Me.cc52 = New System.Windows.Forms.ComboBox()
        Me.TBV52 = New System.Windows.Forms.TextBox()
        Me.CR51 = New System.Windows.Forms.ComboBox()
        Me.TBV51 = New System.Windows.Forms.TextBox()
        Me.cc51 = New System.Windows.Forms.ComboBox()
        Me.TBNP5 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.CR64 = New System.Windows.Forms.ComboBox()
        Me.cc64 = New System.Windows.Forms.ComboBox()
        Me.TBV64 = New System.Windows.Forms.TextBox()
        Me.CR63 = New System.Windows.Forms.ComboBox()
        Me.cc63 = New System.Windows.Forms.ComboBox()
        Me.TBV63 = New System.Windows.Forms.TextBox()
        Me.CR62 = New System.Windows.Forms.ComboBox()
        Me.cc62 = New System.Windows.Forms.ComboBox()
        Me.TBV62 = New System.Windows.Forms.TextBox()
        Me.CR61 = New System.Windows.Forms.ComboBox()
        Me.TBV61 = New System.Windows.Forms.TextBox()
        Me.cc61 = New System.Windows.Forms.ComboBox()
        Me.TBNP6 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.CR74 = New System.Windows.Forms.ComboBox()
        Me.cc74 = New System.Windows.Forms.ComboBox()
        Me.TBV74 = New System.Windows.Forms.TextBox()
        Me.CR73 = New System.Windows.Forms.ComboBox()
        Me.cc73 = New System.Windows.Forms.ComboBox()
        Me.TBV73 = New System.Windows.Forms.TextBox()
        Me.CR72 = New System.Windows.Forms.ComboBox()
        Me.cc72 = New System.Windows.Forms.ComboBox()
        Me.TBV72 = New System.Windows.Forms.TextBox()
        Me.CR71 = New System.Windows.Forms.ComboBox()
        Me.TBV71 = New System.Windows.Forms.TextBox()
        Me.cc71 = New System.Windows.Forms.ComboBox()
        Me.TBNP7 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.CR84 = New System.Windows.Forms.ComboBox()
        Me.cc84 = New System.Windows.Forms.ComboBox()
        Me.TBV84 = New System.Windows.Forms.TextBox()
        Me.CR83 = New System.Windows.Forms.ComboBox()
        Me.cc83 = New System.Windows.Forms.ComboBox()
        Me.TBV83 = New System.Windows.Forms.TextBox()
        Me.CR82 = New System.Windows.Forms.ComboBox()
        Me.cc82 = New System.Windows.Forms.ComboBox()
        Me.TBV82 = New System.Windows.Forms.TextBox()
        Me.CR81 = New System.Windows.Forms.ComboBox()
        Me.TBV81 = New System.Windows.Forms.TextBox()
        Me.cc81 = New System.Windows.Forms.ComboBox()
        Me.TBNP8 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.CR94 = New System.Windows.Forms.ComboBox()
        Me.cc94 = New System.Windows.Forms.ComboBox()
        Me.TBV94 = New System.Windows.Forms.TextBox()
        Me.CR93 = New System.Windows.Forms.ComboBox()
        Me.cc93 = New System.Windows.Forms.ComboBox()
        Me.TBV93 = New System.Windows.Forms.TextBox()
        Me.CR92 = New System.Windows.Forms.ComboBox()
        Me.cc92 = New System.Windows.Forms.ComboBox()
        Me.TBV92 = New System.Windows.Forms.TextBox()
        Me.CR91 = New System.Windows.Forms.ComboBox()
        Me.TBV91 = New System.Windows.Forms.TextBox()
        Me.cc91 = New System.Windows.Forms.ComboBox()
        Me.TBNP9 = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.CRA4 = New System.Windows.Forms.ComboBox()
        Me.cca4 = New System.Windows.Forms.ComboBox()
        Me.TBVA4 = New System.Windows.Forms.TextBox()
        Me.CRA3 = New System.Windows.Forms.ComboBox()
        Me.cca3 = New System.Windows.Forms.ComboBox()
        Me.TBVA3 = New System.Windows.Forms.TextBox()
        Me.CRA2 = New System.Windows.Forms.ComboBox()
        Me.cca2 = New System.Windows.Forms.ComboBox()
        Me.TBVA2 = New System.Windows.Forms.TextBox()
        Me.CRA1 = New System.Windows.Forms.ComboBox()
        Me.TBVa1 = New System.Windows.Forms.TextBox()
        Me.cca1 = New System.Windows.Forms.ComboBox()
        Me.TBNP10 = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.CRB4 = New System.Windows.Forms.ComboBox()
        Me.ccb4 = New System.Windows.Forms.ComboBox()
        Me.TBVB4 = New System.Windows.Forms.TextBox()
        Me.CRB3 = New System.Windows.Forms.ComboBox()
        Me.ccb3 = New System.Windows.Forms.ComboBox()
        Me.TBVB3 = New System.Windows.Forms.TextBox()
        Me.CRB2 = New System.Windows.Forms.ComboBox()
        Me.ccb2 = New System.Windows.Forms.ComboBox()
        Me.TBVB2 = New System.Windows.Forms.TextBox()
        Me.CRB1 = New System.Windows.Forms.ComboBox()
        Me.TBVb1 = New System.Windows.Forms.TextBox()
        Me.ccb1 = New System.Windows.Forms.ComboBox()
        Me.TBNP11 = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.CRC4 = New System.Windows.Forms.ComboBox()
        Me.ccc4 = New System.Windows.Forms.ComboBox()
        Me.TBVC4 = New System.Windows.Forms.TextBox()
        Me.CRC3 = New System.Windows.Forms.ComboBox()
        Me.ccc3 = New System.Windows.Forms.ComboBox()
        Me.TBVC3 = New System.Windows.Forms.TextBox()
        Me.CRC2 = New System.Windows.Forms.ComboBox()
        Me.ccc2 = New System.Windows.Forms.ComboBox()
        Me.TBVC2 = New System.Windows.Forms.TextBox()
        Me.CRC1 = New System.Windows.Forms.ComboBox()
        Me.TBVc1 = New System.Windows.Forms.TextBox()
        Me.ccc1 = New System.Windows.Forms.ComboBox()
        Me.TBNP12 = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.CRG4 = New System.Windows.Forms.ComboBox()
        Me.CBGC4 = New System.Windows.Forms.ComboBox()
        Me.TBGV4 = New System.Windows.Forms.TextBox()
        Me.CRG3 = New System.Windows.Forms.ComboBox()
        Me.CBGC3 = New System.Windows.Forms.ComboBox()
        Me.TBGV3 = New System.Windows.Forms.TextBox()
        Me.CRG2 = New System.Windows.Forms.ComboBox()
        Me.CBGC2 = New System.Windows.Forms.ComboBox()
        Me.TBGV2 = New System.Windows.Forms.TextBox()
        Me.CRG1 = New System.Windows.Forms.ComboBox()
        Me.TBVG1 = New System.Windows.Forms.TextBox()
        Me.CBGC1 = New System.Windows.Forms.ComboBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TBNP = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(5, 9)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(64, 13)
        Me.Label13.TabIndex = 98
        Me.Label13.Text = "DATABASE"
        '
        'TBDB
        '
        Me.TBDB.Location = New System.Drawing.Point(68, 6)
        Me.TBDB.Name = "TBDB"
        Me.TBDB.Size = New System.Drawing.Size(151, 20)
        Me.TBDB.TabIndex = 1
        Me.TBDB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(121, 100)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(345, 20)
        Me.Label12.TabIndex = 96
        Me.Label12.Text = "PHASE CRITICAL PASS/FAIL CRITERIA "
        '
        'Bhelp
        '
        Me.Bhelp.Location = New System.Drawing.Point(878, 511)
        Me.Bhelp.Name = "Bhelp"
        Me.Bhelp.Size = New System.Drawing.Size(59, 23)
        Me.Bhelp.TabIndex = 95
        Me.Bhelp.Text = "HELP"
        Me.Bhelp.UseVisualStyleBackColor = True
        '
        'BAbrt
        '
        Me.BAbrt.Location = New System.Drawing.Point(3, 511)
        Me.BAbrt.Name = "BAbrt"
        Me.BAbrt.Size = New System.Drawing.Size(52, 23)
        Me.BAbrt.TabIndex = 94
        Me.BAbrt.Text = "ABORT"
        Me.BAbrt.UseVisualStyleBackColor = True
        '
        'BSav
        '
        Me.BSav.Location = New System.Drawing.Point(1045, 511)
        Me.BSav.Name = "BSav"
        Me.BSav.Size = New System.Drawing.Size(49, 23)
        Me.BSav.TabIndex = 93
        Me.BSav.Text = "SET"
        Me.BSav.UseVisualStyleBackColor = True
        '
        'Beval
        '
        Me.Beval.Location = New System.Drawing.Point(687, 511)
        Me.Beval.Name = "Beval"
        Me.Beval.Size = New System.Drawing.Size(59, 23)
        Me.Beval.TabIndex = 101
        Me.Beval.Text = "EVAL"
        Me.Beval.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(253, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 13)
        Me.Label2.TabIndex = 103
        Me.Label2.Text = "UNIT ID"
        '
        'TBU
        '
        Me.TBU.Location = New System.Drawing.Point(306, 6)
        Me.TBU.Name = "TBU"
        Me.TBU.Size = New System.Drawing.Size(113, 20)
        Me.TBU.TabIndex = 2
        Me.TBU.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(449, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 13)
        Me.Label3.TabIndex = 105
        Me.Label3.Text = "BATCH ID"
        '
        'TBB
        '
        Me.TBB.Location = New System.Drawing.Point(512, 6)
        Me.TBB.Name = "TBB"
        Me.TBB.Size = New System.Drawing.Size(113, 20)
        Me.TBB.TabIndex = 3
        Me.TBB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(654, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 13)
        Me.Label4.TabIndex = 107
        Me.Label4.Text = "PART ID"
        '
        'TBP
        '
        Me.TBP.Location = New System.Drawing.Point(710, 6)
        Me.TBP.Name = "TBP"
        Me.TBP.Size = New System.Drawing.Size(113, 20)
        Me.TBP.TabIndex = 4
        Me.TBP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(849, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(45, 13)
        Me.Label5.TabIndex = 109
        Me.Label5.Text = "OTHER"
        '
        'TBO
        '
        Me.TBO.Location = New System.Drawing.Point(905, 6)
        Me.TBO.Name = "TBO"
        Me.TBO.Size = New System.Drawing.Size(113, 20)
        Me.TBO.TabIndex = 5
        Me.TBO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(7, 132)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 13)
        Me.Label6.TabIndex = 110
        Me.Label6.Text = "Phase"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(62, 132)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(38, 13)
        Me.Label7.TabIndex = 111
        Me.Label7.Text = "NAME"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(146, 132)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(67, 13)
        Me.Label8.TabIndex = 112
        Me.Label8.Text = "CHANNEL 1"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(281, 132)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(51, 13)
        Me.Label9.TabIndex = 113
        Me.Label9.Text = "VALUE 1"
        '
        'TBNP1
        '
        Me.TBNP1.Location = New System.Drawing.Point(35, 152)
        Me.TBNP1.Name = "TBNP1"
        Me.TBNP1.Size = New System.Drawing.Size(90, 20)
        Me.TBNP1.TabIndex = 7
        Me.TBNP1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(16, 155)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(13, 13)
        Me.Label10.TabIndex = 114
        Me.Label10.Text = "1"
        '
        'cc11
        '
        Me.cc11.BackColor = System.Drawing.Color.LightCyan
        Me.cc11.FormattingEnabled = True
        Me.cc11.Location = New System.Drawing.Point(134, 151)
        Me.cc11.Name = "cc11"
        Me.cc11.Size = New System.Drawing.Size(85, 21)
        Me.cc11.TabIndex = 8
        '
        'TBV11
        '
        Me.TBV11.BackColor = System.Drawing.Color.LightCyan
        Me.TBV11.Location = New System.Drawing.Point(270, 152)
        Me.TBV11.Name = "TBV11"
        Me.TBV11.Size = New System.Drawing.Size(62, 20)
        Me.TBV11.TabIndex = 9
        Me.TBV11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CR11
        '
        Me.CR11.BackColor = System.Drawing.Color.LightCyan
        Me.CR11.FormattingEnabled = True
        Me.CR11.Location = New System.Drawing.Point(226, 151)
        Me.CR11.Name = "CR11"
        Me.CR11.Size = New System.Drawing.Size(38, 21)
        Me.CR11.TabIndex = 10
        '
        'TBV12
        '
        Me.TBV12.Location = New System.Drawing.Point(526, 151)
        Me.TBV12.Name = "TBV12"
        Me.TBV12.Size = New System.Drawing.Size(62, 20)
        Me.TBV12.TabIndex = 12
        Me.TBV12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(533, 132)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(51, 13)
        Me.Label15.TabIndex = 120
        Me.Label15.Text = "VALUE 2"
        '
        'cc12
        '
        Me.cc12.FormattingEnabled = True
        Me.cc12.Location = New System.Drawing.Point(390, 151)
        Me.cc12.Name = "cc12"
        Me.cc12.Size = New System.Drawing.Size(85, 21)
        Me.cc12.TabIndex = 11
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(399, 132)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(67, 13)
        Me.Label21.TabIndex = 133
        Me.Label21.Text = "CHANNEL 2"
        '
        'CR12
        '
        Me.CR12.FormattingEnabled = True
        Me.CR12.Location = New System.Drawing.Point(481, 151)
        Me.CR12.Name = "CR12"
        Me.CR12.Size = New System.Drawing.Size(39, 21)
        Me.CR12.TabIndex = 13
        '
        'CR13
        '
        Me.CR13.BackColor = System.Drawing.Color.LightCyan
        Me.CR13.FormattingEnabled = True
        Me.CR13.Location = New System.Drawing.Point(734, 151)
        Me.CR13.Name = "CR13"
        Me.CR13.Size = New System.Drawing.Size(39, 21)
        Me.CR13.TabIndex = 16
        '
        'cc13
        '
        Me.cc13.BackColor = System.Drawing.Color.LightCyan
        Me.cc13.FormattingEnabled = True
        Me.cc13.Location = New System.Drawing.Point(643, 150)
        Me.cc13.Name = "cc13"
        Me.cc13.Size = New System.Drawing.Size(85, 21)
        Me.cc13.TabIndex = 14
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(652, 132)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(67, 13)
        Me.Label16.TabIndex = 139
        Me.Label16.Text = "CHANNEL 3"
        '
        'TBV13
        '
        Me.TBV13.BackColor = System.Drawing.Color.LightCyan
        Me.TBV13.Location = New System.Drawing.Point(780, 150)
        Me.TBV13.Name = "TBV13"
        Me.TBV13.Size = New System.Drawing.Size(62, 20)
        Me.TBV13.TabIndex = 15
        Me.TBV13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(788, 132)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(51, 13)
        Me.Label18.TabIndex = 136
        Me.Label18.Text = "VALUE 3"
        '
        'CR14
        '
        Me.CR14.FormattingEnabled = True
        Me.CR14.Location = New System.Drawing.Point(987, 150)
        Me.CR14.Name = "CR14"
        Me.CR14.Size = New System.Drawing.Size(39, 21)
        Me.CR14.TabIndex = 19
        '
        'cc14
        '
        Me.cc14.FormattingEnabled = True
        Me.cc14.Location = New System.Drawing.Point(896, 150)
        Me.cc14.Name = "cc14"
        Me.cc14.Size = New System.Drawing.Size(85, 21)
        Me.cc14.TabIndex = 17
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(905, 132)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(67, 13)
        Me.Label19.TabIndex = 145
        Me.Label19.Text = "CHANNEL 4"
        '
        'TBV14
        '
        Me.TBV14.Location = New System.Drawing.Point(1032, 150)
        Me.TBV14.Name = "TBV14"
        Me.TBV14.Size = New System.Drawing.Size(62, 20)
        Me.TBV14.TabIndex = 18
        Me.TBV14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(1039, 132)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(51, 13)
        Me.Label23.TabIndex = 142
        Me.Label23.Text = "VALUE 4"
        '
        'CR24
        '
        Me.CR24.FormattingEnabled = True
        Me.CR24.Location = New System.Drawing.Point(987, 176)
        Me.CR24.Name = "CR24"
        Me.CR24.Size = New System.Drawing.Size(39, 21)
        Me.CR24.TabIndex = 158
        '
        'cc24
        '
        Me.cc24.FormattingEnabled = True
        Me.cc24.Location = New System.Drawing.Point(896, 176)
        Me.cc24.Name = "cc24"
        Me.cc24.Size = New System.Drawing.Size(85, 21)
        Me.cc24.TabIndex = 156
        '
        'TBV24
        '
        Me.TBV24.Location = New System.Drawing.Point(1032, 176)
        Me.TBV24.Name = "TBV24"
        Me.TBV24.Size = New System.Drawing.Size(62, 20)
        Me.TBV24.TabIndex = 157
        Me.TBV24.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CR23
        '
        Me.CR23.BackColor = System.Drawing.Color.LightCyan
        Me.CR23.FormattingEnabled = True
        Me.CR23.Location = New System.Drawing.Point(734, 177)
        Me.CR23.Name = "CR23"
        Me.CR23.Size = New System.Drawing.Size(39, 21)
        Me.CR23.TabIndex = 155
        '
        'cc23
        '
        Me.cc23.BackColor = System.Drawing.Color.LightCyan
        Me.cc23.FormattingEnabled = True
        Me.cc23.Location = New System.Drawing.Point(643, 176)
        Me.cc23.Name = "cc23"
        Me.cc23.Size = New System.Drawing.Size(85, 21)
        Me.cc23.TabIndex = 153
        '
        'TBV23
        '
        Me.TBV23.BackColor = System.Drawing.Color.LightCyan
        Me.TBV23.Location = New System.Drawing.Point(780, 176)
        Me.TBV23.Name = "TBV23"
        Me.TBV23.Size = New System.Drawing.Size(62, 20)
        Me.TBV23.TabIndex = 154
        Me.TBV23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CR22
        '
        Me.CR22.FormattingEnabled = True
        Me.CR22.Location = New System.Drawing.Point(481, 177)
        Me.CR22.Name = "CR22"
        Me.CR22.Size = New System.Drawing.Size(39, 21)
        Me.CR22.TabIndex = 152
        '
        'cc22
        '
        Me.cc22.FormattingEnabled = True
        Me.cc22.Location = New System.Drawing.Point(390, 177)
        Me.cc22.Name = "cc22"
        Me.cc22.Size = New System.Drawing.Size(85, 21)
        Me.cc22.TabIndex = 150
        '
        'TBV22
        '
        Me.TBV22.Location = New System.Drawing.Point(526, 177)
        Me.TBV22.Name = "TBV22"
        Me.TBV22.Size = New System.Drawing.Size(62, 20)
        Me.TBV22.TabIndex = 151
        Me.TBV22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CR21
        '
        Me.CR21.BackColor = System.Drawing.Color.LightCyan
        Me.CR21.FormattingEnabled = True
        Me.CR21.Location = New System.Drawing.Point(226, 177)
        Me.CR21.Name = "CR21"
        Me.CR21.Size = New System.Drawing.Size(38, 21)
        Me.CR21.TabIndex = 149
        '
        'TBV21
        '
        Me.TBV21.BackColor = System.Drawing.Color.LightCyan
        Me.TBV21.Location = New System.Drawing.Point(270, 178)
        Me.TBV21.Name = "TBV21"
        Me.TBV21.Size = New System.Drawing.Size(62, 20)
        Me.TBV21.TabIndex = 148
        Me.TBV21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cc21
        '
        Me.cc21.BackColor = System.Drawing.Color.LightCyan
        Me.cc21.FormattingEnabled = True
        Me.cc21.Location = New System.Drawing.Point(134, 177)
        Me.cc21.Name = "cc21"
        Me.cc21.Size = New System.Drawing.Size(85, 21)
        Me.cc21.TabIndex = 147
        '
        'TBNP2
        '
        Me.TBNP2.Location = New System.Drawing.Point(35, 178)
        Me.TBNP2.Name = "TBNP2"
        Me.TBNP2.Size = New System.Drawing.Size(90, 20)
        Me.TBNP2.TabIndex = 146
        Me.TBNP2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(16, 181)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(13, 13)
        Me.Label25.TabIndex = 159
        Me.Label25.Text = "2"
        '
        'CR34
        '
        Me.CR34.FormattingEnabled = True
        Me.CR34.Location = New System.Drawing.Point(987, 202)
        Me.CR34.Name = "CR34"
        Me.CR34.Size = New System.Drawing.Size(39, 21)
        Me.CR34.TabIndex = 173
        '
        'cc34
        '
        Me.cc34.FormattingEnabled = True
        Me.cc34.Location = New System.Drawing.Point(896, 202)
        Me.cc34.Name = "cc34"
        Me.cc34.Size = New System.Drawing.Size(85, 21)
        Me.cc34.TabIndex = 171
        '
        'TBV34
        '
        Me.TBV34.Location = New System.Drawing.Point(1032, 202)
        Me.TBV34.Name = "TBV34"
        Me.TBV34.Size = New System.Drawing.Size(62, 20)
        Me.TBV34.TabIndex = 172
        Me.TBV34.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CR33
        '
        Me.CR33.BackColor = System.Drawing.Color.LightCyan
        Me.CR33.FormattingEnabled = True
        Me.CR33.Location = New System.Drawing.Point(734, 203)
        Me.CR33.Name = "CR33"
        Me.CR33.Size = New System.Drawing.Size(39, 21)
        Me.CR33.TabIndex = 170
        '
        'cc33
        '
        Me.cc33.BackColor = System.Drawing.Color.LightCyan
        Me.cc33.FormattingEnabled = True
        Me.cc33.Location = New System.Drawing.Point(643, 202)
        Me.cc33.Name = "cc33"
        Me.cc33.Size = New System.Drawing.Size(85, 21)
        Me.cc33.TabIndex = 168
        '
        'TBV33
        '
        Me.TBV33.BackColor = System.Drawing.Color.LightCyan
        Me.TBV33.Location = New System.Drawing.Point(780, 202)
        Me.TBV33.Name = "TBV33"
        Me.TBV33.Size = New System.Drawing.Size(62, 20)
        Me.TBV33.TabIndex = 169
        Me.TBV33.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CR32
        '
        Me.CR32.FormattingEnabled = True
        Me.CR32.Location = New System.Drawing.Point(481, 203)
        Me.CR32.Name = "CR32"
        Me.CR32.Size = New System.Drawing.Size(39, 21)
        Me.CR32.TabIndex = 167
        '
        'cc32
        '
        Me.cc32.FormattingEnabled = True
        Me.cc32.Location = New System.Drawing.Point(390, 203)
        Me.cc32.Name = "cc32"
        Me.cc32.Size = New System.Drawing.Size(85, 21)
        Me.cc32.TabIndex = 165
        '
        'TBV32
        '
        Me.TBV32.Location = New System.Drawing.Point(526, 203)
        Me.TBV32.Name = "TBV32"
        Me.TBV32.Size = New System.Drawing.Size(62, 20)
        Me.TBV32.TabIndex = 166
        Me.TBV32.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CR31
        '
        Me.CR31.BackColor = System.Drawing.Color.LightCyan
        Me.CR31.FormattingEnabled = True
        Me.CR31.Location = New System.Drawing.Point(226, 203)
        Me.CR31.Name = "CR31"
        Me.CR31.Size = New System.Drawing.Size(38, 21)
        Me.CR31.TabIndex = 164
        '
        'TBV31
        '
        Me.TBV31.BackColor = System.Drawing.Color.LightCyan
        Me.TBV31.Location = New System.Drawing.Point(270, 204)
        Me.TBV31.Name = "TBV31"
        Me.TBV31.Size = New System.Drawing.Size(62, 20)
        Me.TBV31.TabIndex = 163
        Me.TBV31.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cc31
        '
        Me.cc31.BackColor = System.Drawing.Color.LightCyan
        Me.cc31.FormattingEnabled = True
        Me.cc31.Location = New System.Drawing.Point(134, 203)
        Me.cc31.Name = "cc31"
        Me.cc31.Size = New System.Drawing.Size(85, 21)
        Me.cc31.TabIndex = 162
        '
        'TBNP3
        '
        Me.TBNP3.Location = New System.Drawing.Point(35, 204)
        Me.TBNP3.Name = "TBNP3"
        Me.TBNP3.Size = New System.Drawing.Size(90, 20)
        Me.TBNP3.TabIndex = 161
        Me.TBNP3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(16, 207)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(13, 13)
        Me.Label27.TabIndex = 174
        Me.Label27.Text = "3"
        '
        'CR44
        '
        Me.CR44.FormattingEnabled = True
        Me.CR44.Location = New System.Drawing.Point(987, 228)
        Me.CR44.Name = "CR44"
        Me.CR44.Size = New System.Drawing.Size(39, 21)
        Me.CR44.TabIndex = 188
        '
        'cc44
        '
        Me.cc44.FormattingEnabled = True
        Me.cc44.Location = New System.Drawing.Point(896, 228)
        Me.cc44.Name = "cc44"
        Me.cc44.Size = New System.Drawing.Size(85, 21)
        Me.cc44.TabIndex = 186
        '
        'TBV44
        '
        Me.TBV44.Location = New System.Drawing.Point(1032, 228)
        Me.TBV44.Name = "TBV44"
        Me.TBV44.Size = New System.Drawing.Size(62, 20)
        Me.TBV44.TabIndex = 187
        Me.TBV44.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CR43
        '
        Me.CR43.BackColor = System.Drawing.Color.LightCyan
        Me.CR43.FormattingEnabled = True
        Me.CR43.Location = New System.Drawing.Point(734, 229)
        Me.CR43.Name = "CR43"
        Me.CR43.Size = New System.Drawing.Size(39, 21)
        Me.CR43.TabIndex = 185
        '
        'cc43
        '
        Me.cc43.BackColor = System.Drawing.Color.LightCyan
        Me.cc43.FormattingEnabled = True
        Me.cc43.Location = New System.Drawing.Point(643, 228)
        Me.cc43.Name = "cc43"
        Me.cc43.Size = New System.Drawing.Size(85, 21)
        Me.cc43.TabIndex = 183
        '
        'TBV43
        '
        Me.TBV43.BackColor = System.Drawing.Color.LightCyan
        Me.TBV43.Location = New System.Drawing.Point(780, 228)
        Me.TBV43.Name = "TBV43"
        Me.TBV43.Size = New System.Drawing.Size(62, 20)
        Me.TBV43.TabIndex = 184
        Me.TBV43.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CR42
        '
        Me.CR42.FormattingEnabled = True
        Me.CR42.Location = New System.Drawing.Point(481, 229)
        Me.CR42.Name = "CR42"
        Me.CR42.Size = New System.Drawing.Size(39, 21)
        Me.CR42.TabIndex = 182
        '
        'cc42
        '
        Me.cc42.FormattingEnabled = True
        Me.cc42.Location = New System.Drawing.Point(390, 229)
        Me.cc42.Name = "cc42"
        Me.cc42.Size = New System.Drawing.Size(85, 21)
        Me.cc42.TabIndex = 180
        '
        'TBV42
        '
        Me.TBV42.Location = New System.Drawing.Point(526, 229)
        Me.TBV42.Name = "TBV42"
        Me.TBV42.Size = New System.Drawing.Size(62, 20)
        Me.TBV42.TabIndex = 181
        Me.TBV42.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CR41
        '
        Me.CR41.BackColor = System.Drawing.Color.LightCyan
        Me.CR41.FormattingEnabled = True
        Me.CR41.Location = New System.Drawing.Point(226, 229)
        Me.CR41.Name = "CR41"
        Me.CR41.Size = New System.Drawing.Size(38, 21)
        Me.CR41.TabIndex = 179
        '
        'TBV41
        '
        Me.TBV41.BackColor = System.Drawing.Color.LightCyan
        Me.TBV41.Location = New System.Drawing.Point(270, 230)
        Me.TBV41.Name = "TBV41"
        Me.TBV41.Size = New System.Drawing.Size(62, 20)
        Me.TBV41.TabIndex = 178
        Me.TBV41.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cc41
        '
        Me.cc41.BackColor = System.Drawing.Color.LightCyan
        Me.cc41.FormattingEnabled = True
        Me.cc41.Location = New System.Drawing.Point(134, 229)
        Me.cc41.Name = "cc41"
        Me.cc41.Size = New System.Drawing.Size(85, 21)
        Me.cc41.TabIndex = 177
        '
        'TBNP4
        '
        Me.TBNP4.Location = New System.Drawing.Point(35, 230)
        Me.TBNP4.Name = "TBNP4"
        Me.TBNP4.Size = New System.Drawing.Size(90, 20)
        Me.TBNP4.TabIndex = 176
        Me.TBNP4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(16, 233)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(13, 13)
        Me.Label29.TabIndex = 189
        Me.Label29.Text = "4"
        '
        'CR54
        '
        Me.CR54.FormattingEnabled = True
        Me.CR54.Location = New System.Drawing.Point(987, 264)
        Me.CR54.Name = "CR54"
        Me.CR54.Size = New System.Drawing.Size(39, 21)
        Me.CR54.TabIndex = 203
        '
        'cc54
        '
        Me.cc54.FormattingEnabled = True
        Me.cc54.Location = New System.Drawing.Point(896, 264)
        Me.cc54.Name = "cc54"
        Me.cc54.Size = New System.Drawing.Size(85, 21)
        Me.cc54.TabIndex = 201
        '
        'TBV54
        '
        Me.TBV54.Location = New System.Drawing.Point(1032, 264)
        Me.TBV54.Name = "TBV54"
        Me.TBV54.Size = New System.Drawing.Size(62, 20)
        Me.TBV54.TabIndex = 202
        Me.TBV54.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CR53
        '
        Me.CR53.BackColor = System.Drawing.Color.LightCyan
        Me.CR53.FormattingEnabled = True
        Me.CR53.Location = New System.Drawing.Point(734, 265)
        Me.CR53.Name = "CR53"
        Me.CR53.Size = New System.Drawing.Size(39, 21)
        Me.CR53.TabIndex = 200
        '
        'cc53
        '
        Me.cc53.BackColor = System.Drawing.Color.LightCyan
        Me.cc53.FormattingEnabled = True
        Me.cc53.Location = New System.Drawing.Point(643, 264)
        Me.cc53.Name = "cc53"
        Me.cc53.Size = New System.Drawing.Size(85, 21)
        Me.cc53.TabIndex = 198
        '
        'TBV53
        '
        Me.TBV53.BackColor = System.Drawing.Color.LightCyan
        Me.TBV53.Location = New System.Drawing.Point(780, 264)
        Me.TBV53.Name = "TBV53"
        Me.TBV53.Size = New System.Drawing.Size(62, 20)
        Me.TBV53.TabIndex = 199
        Me.TBV53.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CR52
        '
        Me.CR52.FormattingEnabled = True
        Me.CR52.Location = New System.Drawing.Point(481, 265)
        Me.CR52.Name = "CR52"
        Me.CR52.Size = New System.Drawing.Size(39, 21)
        Me.CR52.TabIndex = 197
        '
        'cc52
        '
        Me.cc52.FormattingEnabled = True
        Me.cc52.Location = New System.Drawing.Point(390, 265)
        Me.cc52.Name = "cc52"
        Me.cc52.Size = New System.Drawing.Size(85, 21)
        Me.cc52.TabIndex = 195
        '
        'TBV52
        '
        Me.TBV52.Location = New System.Drawing.Point(526, 265)
        Me.TBV52.Name = "TBV52"
        Me.TBV52.Size = New System.Drawing.Size(62, 20)
        Me.TBV52.TabIndex = 196
        Me.TBV52.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CR51
        '
        Me.CR51.BackColor = System.Drawing.Color.LightCyan
        Me.CR51.FormattingEnabled = True
        Me.CR51.Location = New System.Drawing.Point(226, 265)
        Me.CR51.Name = "CR51"
        Me.CR51.Size = New System.Drawing.Size(38, 21)
        Me.CR51.TabIndex = 194
        '
        'TBV51
        '
        Me.TBV51.BackColor = System.Drawing.Color.LightCyan
        Me.TBV51.Location = New System.Drawing.Point(270, 266)
        Me.TBV51.Name = "TBV51"
        Me.TBV51.Size = New System.Drawing.Size(62, 20)
        Me.TBV51.TabIndex = 193
        Me.TBV51.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cc51
        '
        Me.cc51.BackColor = System.Drawing.Color.LightCyan
        Me.cc51.FormattingEnabled = True
        Me.cc51.Location = New System.Drawing.Point(134, 265)
        Me.cc51.Name = "cc51"
        Me.cc51.Size = New System.Drawing.Size(85, 21)
        Me.cc51.TabIndex = 192
        '
        'TBNP5
        '
        Me.TBNP5.Location = New System.Drawing.Point(35, 266)
        Me.TBNP5.Name = "TBNP5"
        Me.TBNP5.Size = New System.Drawing.Size(90, 20)
        Me.TBNP5.TabIndex = 191
        Me.TBNP5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(16, 269)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(13, 13)
        Me.Label31.TabIndex = 204
        Me.Label31.Text = "5"
        '
        'CR64
        '
        Me.CR64.FormattingEnabled = True
        Me.CR64.Location = New System.Drawing.Point(987, 290)
        Me.CR64.Name = "CR64"
        Me.CR64.Size = New System.Drawing.Size(39, 21)
        Me.CR64.TabIndex = 218
        '
        'cc64
        '
        Me.cc64.FormattingEnabled = True
        Me.cc64.Location = New System.Drawing.Point(896, 290)
        Me.cc64.Name = "cc64"
        Me.cc64.Size = New System.Drawing.Size(85, 21)
        Me.cc64.TabIndex = 216
        '
        'TBV64
        '
        Me.TBV64.Location = New System.Drawing.Point(1032, 290)
        Me.TBV64.Name = "TBV64"
        Me.TBV64.Size = New System.Drawing.Size(62, 20)
        Me.TBV64.TabIndex = 217
        Me.TBV64.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CR63
        '
        Me.CR63.BackColor = System.Drawing.Color.LightCyan
        Me.CR63.FormattingEnabled = True
        Me.CR63.Location = New System.Drawing.Point(734, 291)
        Me.CR63.Name = "CR63"
        Me.CR63.Size = New System.Drawing.Size(39, 21)
        Me.CR63.TabIndex = 215
        '
        'cc63
        '
        Me.cc63.BackColor = System.Drawing.Color.LightCyan
        Me.cc63.FormattingEnabled = True
        Me.cc63.Location = New System.Drawing.Point(643, 290)
        Me.cc63.Name = "cc63"
        Me.cc63.Size = New System.Drawing.Size(85, 21)
        Me.cc63.TabIndex = 213
        '
        'TBV63
        '
        Me.TBV63.BackColor = System.Drawing.Color.LightCyan
        Me.TBV63.Location = New System.Drawing.Point(780, 290)
        Me.TBV63.Name = "TBV63"
        Me.TBV63.Size = New System.Drawing.Size(62, 20)
        Me.TBV63.TabIndex = 214
        Me.TBV63.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CR62
        '
        Me.CR62.FormattingEnabled = True
        Me.CR62.Location = New System.Drawing.Point(481, 291)
        Me.CR62.Name = "CR62"
        Me.CR62.Size = New System.Drawing.Size(39, 21)
        Me.CR62.TabIndex = 212
        '
        'cc62
        '
        Me.cc62.FormattingEnabled = True
        Me.cc62.Location = New System.Drawing.Point(390, 291)
        Me.cc62.Name = "cc62"
        Me.cc62.Size = New System.Drawing.Size(85, 21)
        Me.cc62.TabIndex = 210
        '
        'TBV62
        '
        Me.TBV62.Location = New System.Drawing.Point(526, 291)
        Me.TBV62.Name = "TBV62"
        Me.TBV62.Size = New System.Drawing.Size(62, 20)
        Me.TBV62.TabIndex = 211
        Me.TBV62.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CR61
        '
        Me.CR61.BackColor = System.Drawing.Color.LightCyan
        Me.CR61.FormattingEnabled = True
        Me.CR61.Location = New System.Drawing.Point(226, 291)
        Me.CR61.Name = "CR61"
        Me.CR61.Size = New System.Drawing.Size(38, 21)
        Me.CR61.TabIndex = 209
        '
        'TBV61
        '
        Me.TBV61.BackColor = System.Drawing.Color.LightCyan
        Me.TBV61.Location = New System.Drawing.Point(270, 292)
        Me.TBV61.Name = "TBV61"
        Me.TBV61.Size = New System.Drawing.Size(62, 20)
        Me.TBV61.TabIndex = 208
        Me.TBV61.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cc61
        '
        Me.cc61.BackColor = System.Drawing.Color.LightCyan
        Me.cc61.FormattingEnabled = True
        Me.cc61.Location = New System.Drawing.Point(134, 291)
        Me.cc61.Name = "cc61"
        Me.cc61.Size = New System.Drawing.Size(85, 21)
        Me.cc61.TabIndex = 207
        '
        'TBNP6
        '
        Me.TBNP6.Location = New System.Drawing.Point(35, 292)
        Me.TBNP6.Name = "TBNP6"
        Me.TBNP6.Size = New System.Drawing.Size(90, 20)
        Me.TBNP6.TabIndex = 206
        Me.TBNP6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(16, 295)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(13, 13)
        Me.Label33.TabIndex = 219
        Me.Label33.Text = "6"
        '
        'CR74
        '
        Me.CR74.FormattingEnabled = True
        Me.CR74.Location = New System.Drawing.Point(987, 316)
        Me.CR74.Name = "CR74"
        Me.CR74.Size = New System.Drawing.Size(39, 21)
        Me.CR74.TabIndex = 233
        '
        'cc74
        '
        Me.cc74.FormattingEnabled = True
        Me.cc74.Location = New System.Drawing.Point(896, 316)
        Me.cc74.Name = "cc74"
        Me.cc74.Size = New System.Drawing.Size(85, 21)
        Me.cc74.TabIndex = 231
        '
        'TBV74
        '
        Me.TBV74.Location = New System.Drawing.Point(1032, 316)
        Me.TBV74.Name = "TBV74"
        Me.TBV74.Size = New System.Drawing.Size(62, 20)
        Me.TBV74.TabIndex = 232
        Me.TBV74.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CR73
        '
        Me.CR73.BackColor = System.Drawing.Color.LightCyan
        Me.CR73.FormattingEnabled = True
        Me.CR73.Location = New System.Drawing.Point(734, 317)
        Me.CR73.Name = "CR73"
        Me.CR73.Size = New System.Drawing.Size(39, 21)
        Me.CR73.TabIndex = 230
        '
        'cc73
        '
        Me.cc73.BackColor = System.Drawing.Color.LightCyan
        Me.cc73.FormattingEnabled = True
        Me.cc73.Location = New System.Drawing.Point(643, 316)
        Me.cc73.Name = "cc73"
        Me.cc73.Size = New System.Drawing.Size(85, 21)
        Me.cc73.TabIndex = 228
        '
        'TBV73
        '
        Me.TBV73.BackColor = System.Drawing.Color.LightCyan
        Me.TBV73.Location = New System.Drawing.Point(780, 316)
        Me.TBV73.Name = "TBV73"
        Me.TBV73.Size = New System.Drawing.Size(62, 20)
        Me.TBV73.TabIndex = 229
        Me.TBV73.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CR72
        '
        Me.CR72.FormattingEnabled = True
        Me.CR72.Location = New System.Drawing.Point(481, 317)
        Me.CR72.Name = "CR72"
        Me.CR72.Size = New System.Drawing.Size(39, 21)
        Me.CR72.TabIndex = 227
        '
        'cc72
        '
        Me.cc72.FormattingEnabled = True
        Me.cc72.Location = New System.Drawing.Point(390, 317)
        Me.cc72.Name = "cc72"
        Me.cc72.Size = New System.Drawing.Size(85, 21)
        Me.cc72.TabIndex = 225
        '
        'TBV72
        '
        Me.TBV72.Location = New System.Drawing.Point(526, 317)
        Me.TBV72.Name = "TBV72"
        Me.TBV72.Size = New System.Drawing.Size(62, 20)
        Me.TBV72.TabIndex = 226
        Me.TBV72.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CR71
        '
        Me.CR71.BackColor = System.Drawing.Color.LightCyan
        Me.CR71.FormattingEnabled = True
        Me.CR71.Location = New System.Drawing.Point(226, 317)
        Me.CR71.Name = "CR71"
        Me.CR71.Size = New System.Drawing.Size(38, 21)
        Me.CR71.TabIndex = 224
        '
        'TBV71
        '
        Me.TBV71.BackColor = System.Drawing.Color.LightCyan
        Me.TBV71.Location = New System.Drawing.Point(270, 318)
        Me.TBV71.Name = "TBV71"
        Me.TBV71.Size = New System.Drawing.Size(62, 20)
        Me.TBV71.TabIndex = 223
        Me.TBV71.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cc71
        '
        Me.cc71.BackColor = System.Drawing.Color.LightCyan
        Me.cc71.FormattingEnabled = True
        Me.cc71.Location = New System.Drawing.Point(134, 317)
        Me.cc71.Name = "cc71"
        Me.cc71.Size = New System.Drawing.Size(85, 21)
        Me.cc71.TabIndex = 222
        '
        'TBNP7
        '
        Me.TBNP7.Location = New System.Drawing.Point(35, 318)
        Me.TBNP7.Name = "TBNP7"
        Me.TBNP7.Size = New System.Drawing.Size(90, 20)
        Me.TBNP7.TabIndex = 221
        Me.TBNP7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(16, 321)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(13, 13)
        Me.Label35.TabIndex = 234
        Me.Label35.Text = "7"
        '
        'CR84
        '
        Me.CR84.FormattingEnabled = True
        Me.CR84.Location = New System.Drawing.Point(987, 342)
        Me.CR84.Name = "CR84"
        Me.CR84.Size = New System.Drawing.Size(39, 21)
        Me.CR84.TabIndex = 248
        '
        'cc84
        '
        Me.cc84.FormattingEnabled = True
        Me.cc84.Location = New System.Drawing.Point(896, 342)
        Me.cc84.Name = "cc84"
        Me.cc84.Size = New System.Drawing.Size(85, 21)
        Me.cc84.TabIndex = 246
        '
        'TBV84
        '
        Me.TBV84.Location = New System.Drawing.Point(1032, 342)
        Me.TBV84.Name = "TBV84"
        Me.TBV84.Size = New System.Drawing.Size(62, 20)
        Me.TBV84.TabIndex = 247
        Me.TBV84.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CR83
        '
        Me.CR83.BackColor = System.Drawing.Color.LightCyan
        Me.CR83.FormattingEnabled = True
        Me.CR83.Location = New System.Drawing.Point(734, 343)
        Me.CR83.Name = "CR83"
        Me.CR83.Size = New System.Drawing.Size(39, 21)
        Me.CR83.TabIndex = 245
        '
        'cc83
        '
        Me.cc83.BackColor = System.Drawing.Color.LightCyan
        Me.cc83.FormattingEnabled = True
        Me.cc83.Location = New System.Drawing.Point(643, 342)
        Me.cc83.Name = "cc83"
        Me.cc83.Size = New System.Drawing.Size(85, 21)
        Me.cc83.TabIndex = 243
        '
        'TBV83
        '
        Me.TBV83.BackColor = System.Drawing.Color.LightCyan
        Me.TBV83.Location = New System.Drawing.Point(780, 342)
        Me.TBV83.Name = "TBV83"
        Me.TBV83.Size = New System.Drawing.Size(62, 20)
        Me.TBV83.TabIndex = 244
        Me.TBV83.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CR82
        '
        Me.CR82.FormattingEnabled = True
        Me.CR82.Location = New System.Drawing.Point(481, 343)
        Me.CR82.Name = "CR82"
        Me.CR82.Size = New System.Drawing.Size(39, 21)
        Me.CR82.TabIndex = 242
        '
        'cc82
        '
        Me.cc82.FormattingEnabled = True
        Me.cc82.Location = New System.Drawing.Point(390, 343)
        Me.cc82.Name = "cc82"
        Me.cc82.Size = New System.Drawing.Size(85, 21)
        Me.cc82.TabIndex = 240
        '
        'TBV82
        '
        Me.TBV82.Location = New System.Drawing.Point(526, 343)
        Me.TBV82.Name = "TBV82"
        Me.TBV82.Size = New System.Drawing.Size(62, 20)
        Me.TBV82.TabIndex = 241
        Me.TBV82.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CR81
        '
        Me.CR81.BackColor = System.Drawing.Color.LightCyan
        Me.CR81.FormattingEnabled = True
        Me.CR81.Location = New System.Drawing.Point(226, 343)
        Me.CR81.Name = "CR81"
        Me.CR81.Size = New System.Drawing.Size(38, 21)
        Me.CR81.TabIndex = 239
        '
        'TBV81
        '
        Me.TBV81.BackColor = System.Drawing.Color.LightCyan
        Me.TBV81.Location = New System.Drawing.Point(270, 344)
        Me.TBV81.Name = "TBV81"
        Me.TBV81.Size = New System.Drawing.Size(62, 20)
        Me.TBV81.TabIndex = 238
        Me.TBV81.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cc81
        '
        Me.cc81.BackColor = System.Drawing.Color.LightCyan
        Me.cc81.FormattingEnabled = True
        Me.cc81.Location = New System.Drawing.Point(134, 343)
        Me.cc81.Name = "cc81"
        Me.cc81.Size = New System.Drawing.Size(85, 21)
        Me.cc81.TabIndex = 237
        '
        'TBNP8
        '
        Me.TBNP8.Location = New System.Drawing.Point(35, 344)
        Me.TBNP8.Name = "TBNP8"
        Me.TBNP8.Size = New System.Drawing.Size(90, 20)
        Me.TBNP8.TabIndex = 236
        Me.TBNP8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(16, 347)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(13, 13)
        Me.Label37.TabIndex = 249
        Me.Label37.Text = "8"
        '
        'CR94
        '
        Me.CR94.FormattingEnabled = True
        Me.CR94.Location = New System.Drawing.Point(987, 378)
        Me.CR94.Name = "CR94"
        Me.CR94.Size = New System.Drawing.Size(39, 21)
        Me.CR94.TabIndex = 263
        '
        'cc94
        '
        Me.cc94.FormattingEnabled = True
        Me.cc94.Location = New System.Drawing.Point(896, 378)
        Me.cc94.Name = "cc94"
        Me.cc94.Size = New System.Drawing.Size(85, 21)
        Me.cc94.TabIndex = 261
        '
        'TBV94
        '
        Me.TBV94.Location = New System.Drawing.Point(1032, 378)
        Me.TBV94.Name = "TBV94"
        Me.TBV94.Size = New System.Drawing.Size(62, 20)
        Me.TBV94.TabIndex = 262
        Me.TBV94.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CR93
        '
        Me.CR93.BackColor = System.Drawing.Color.LightCyan
        Me.CR93.FormattingEnabled = True
        Me.CR93.Location = New System.Drawing.Point(734, 379)
        Me.CR93.Name = "CR93"
        Me.CR93.Size = New System.Drawing.Size(39, 21)
        Me.CR93.TabIndex = 260
        '
        'cc93
        '
        Me.cc93.BackColor = System.Drawing.Color.LightCyan
        Me.cc93.FormattingEnabled = True
        Me.cc93.Location = New System.Drawing.Point(643, 378)
        Me.cc93.Name = "cc93"
        Me.cc93.Size = New System.Drawing.Size(85, 21)
        Me.cc93.TabIndex = 258
        '
        'TBV93
        '
        Me.TBV93.BackColor = System.Drawing.Color.LightCyan
        Me.TBV93.Location = New System.Drawing.Point(780, 378)
        Me.TBV93.Name = "TBV93"
        Me.TBV93.Size = New System.Drawing.Size(62, 20)
        Me.TBV93.TabIndex = 259
        Me.TBV93.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CR92
        '
        Me.CR92.FormattingEnabled = True
        Me.CR92.Location = New System.Drawing.Point(481, 379)
        Me.CR92.Name = "CR92"
        Me.CR92.Size = New System.Drawing.Size(39, 21)
        Me.CR92.TabIndex = 257
        '
        'cc92
        '
        Me.cc92.FormattingEnabled = True
        Me.cc92.Location = New System.Drawing.Point(390, 379)
        Me.cc92.Name = "cc92"
        Me.cc92.Size = New System.Drawing.Size(85, 21)
        Me.cc92.TabIndex = 255
        '
        'TBV92
        '
        Me.TBV92.Location = New System.Drawing.Point(526, 379)
        Me.TBV92.Name = "TBV92"
        Me.TBV92.Size = New System.Drawing.Size(62, 20)
        Me.TBV92.TabIndex = 256
        Me.TBV92.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CR91
        '
        Me.CR91.BackColor = System.Drawing.Color.LightCyan
        Me.CR91.FormattingEnabled = True
        Me.CR91.Location = New System.Drawing.Point(226, 379)
        Me.CR91.Name = "CR91"
        Me.CR91.Size = New System.Drawing.Size(38, 21)
        Me.CR91.TabIndex = 254
        '
        'TBV91
        '
        Me.TBV91.BackColor = System.Drawing.Color.LightCyan
        Me.TBV91.Location = New System.Drawing.Point(270, 380)
        Me.TBV91.Name = "TBV91"
        Me.TBV91.Size = New System.Drawing.Size(62, 20)
        Me.TBV91.TabIndex = 253
        Me.TBV91.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cc91
        '
        Me.cc91.BackColor = System.Drawing.Color.LightCyan
        Me.cc91.FormattingEnabled = True
        Me.cc91.Location = New System.Drawing.Point(134, 379)
        Me.cc91.Name = "cc91"
        Me.cc91.Size = New System.Drawing.Size(85, 21)
        Me.cc91.TabIndex = 252
        '
        'TBNP9
        '
        Me.TBNP9.Location = New System.Drawing.Point(35, 380)
        Me.TBNP9.Name = "TBNP9"
        Me.TBNP9.Size = New System.Drawing.Size(90, 20)
        Me.TBNP9.TabIndex = 251
        Me.TBNP9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(16, 383)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(13, 13)
        Me.Label39.TabIndex = 264
        Me.Label39.Text = "9"
        '
        'CRA4
        '
        Me.CRA4.FormattingEnabled = True
        Me.CRA4.Location = New System.Drawing.Point(987, 404)
        Me.CRA4.Name = "CRA4"
        Me.CRA4.Size = New System.Drawing.Size(39, 21)
        Me.CRA4.TabIndex = 278
        '
        'cca4
        '
        Me.cca4.FormattingEnabled = True
        Me.cca4.Location = New System.Drawing.Point(896, 404)
        Me.cca4.Name = "cca4"
        Me.cca4.Size = New System.Drawing.Size(85, 21)
        Me.cca4.TabIndex = 276
        '
        'TBVA4
        '
        Me.TBVA4.Location = New System.Drawing.Point(1032, 404)
        Me.TBVA4.Name = "TBVA4"
        Me.TBVA4.Size = New System.Drawing.Size(62, 20)
        Me.TBVA4.TabIndex = 277
        Me.TBVA4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CRA3
        '
        Me.CRA3.BackColor = System.Drawing.Color.LightCyan
        Me.CRA3.FormattingEnabled = True
        Me.CRA3.Location = New System.Drawing.Point(734, 405)
        Me.CRA3.Name = "CRA3"
        Me.CRA3.Size = New System.Drawing.Size(39, 21)
        Me.CRA3.TabIndex = 275
        '
        'cca3
        '
        Me.cca3.BackColor = System.Drawing.Color.LightCyan
        Me.cca3.FormattingEnabled = True
        Me.cca3.Location = New System.Drawing.Point(643, 404)
        Me.cca3.Name = "cca3"
        Me.cca3.Size = New System.Drawing.Size(85, 21)
        Me.cca3.TabIndex = 273
        '
        'TBVA3
        '
        Me.TBVA3.BackColor = System.Drawing.Color.LightCyan
        Me.TBVA3.Location = New System.Drawing.Point(780, 404)
        Me.TBVA3.Name = "TBVA3"
        Me.TBVA3.Size = New System.Drawing.Size(62, 20)
        Me.TBVA3.TabIndex = 274
        Me.TBVA3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CRA2
        '
        Me.CRA2.FormattingEnabled = True
        Me.CRA2.Location = New System.Drawing.Point(481, 405)
        Me.CRA2.Name = "CRA2"
        Me.CRA2.Size = New System.Drawing.Size(39, 21)
        Me.CRA2.TabIndex = 272
        '
        'cca2
        '
        Me.cca2.FormattingEnabled = True
        Me.cca2.Location = New System.Drawing.Point(390, 405)
        Me.cca2.Name = "cca2"
        Me.cca2.Size = New System.Drawing.Size(85, 21)
        Me.cca2.TabIndex = 270
        '
        'TBVA2
        '
        Me.TBVA2.Location = New System.Drawing.Point(526, 405)
        Me.TBVA2.Name = "TBVA2"
        Me.TBVA2.Size = New System.Drawing.Size(62, 20)
        Me.TBVA2.TabIndex = 271
        Me.TBVA2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CRA1
        '
        Me.CRA1.BackColor = System.Drawing.Color.LightCyan
        Me.CRA1.FormattingEnabled = True
        Me.CRA1.Location = New System.Drawing.Point(226, 405)
        Me.CRA1.Name = "CRA1"
        Me.CRA1.Size = New System.Drawing.Size(38, 21)
        Me.CRA1.TabIndex = 269
        '
        'TBVa1
        '
        Me.TBVa1.BackColor = System.Drawing.Color.LightCyan
        Me.TBVa1.Location = New System.Drawing.Point(270, 406)
        Me.TBVa1.Name = "TBVa1"
        Me.TBVa1.Size = New System.Drawing.Size(62, 20)
        Me.TBVa1.TabIndex = 268
        Me.TBVa1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cca1
        '
        Me.cca1.BackColor = System.Drawing.Color.LightCyan
        Me.cca1.FormattingEnabled = True
        Me.cca1.Location = New System.Drawing.Point(134, 405)
        Me.cca1.Name = "cca1"
        Me.cca1.Size = New System.Drawing.Size(85, 21)
        Me.cca1.TabIndex = 267
        '
        'TBNP10
        '
        Me.TBNP10.Location = New System.Drawing.Point(35, 406)
        Me.TBNP10.Name = "TBNP10"
        Me.TBNP10.Size = New System.Drawing.Size(90, 20)
        Me.TBNP10.TabIndex = 266
        Me.TBNP10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(11, 409)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(19, 13)
        Me.Label41.TabIndex = 279
        Me.Label41.Text = "10"
        '
        'CRB4
        '
        Me.CRB4.FormattingEnabled = True
        Me.CRB4.Location = New System.Drawing.Point(987, 430)
        Me.CRB4.Name = "CRB4"
        Me.CRB4.Size = New System.Drawing.Size(39, 21)
        Me.CRB4.TabIndex = 293
        '
        'ccb4
        '
        Me.ccb4.FormattingEnabled = True
        Me.ccb4.Location = New System.Drawing.Point(896, 430)
        Me.ccb4.Name = "ccb4"
        Me.ccb4.Size = New System.Drawing.Size(85, 21)
        Me.ccb4.TabIndex = 291
        '
        'TBVB4
        '
        Me.TBVB4.Location = New System.Drawing.Point(1032, 430)
        Me.TBVB4.Name = "TBVB4"
        Me.TBVB4.Size = New System.Drawing.Size(62, 20)
        Me.TBVB4.TabIndex = 292
        Me.TBVB4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CRB3
        '
        Me.CRB3.BackColor = System.Drawing.Color.LightCyan
        Me.CRB3.FormattingEnabled = True
        Me.CRB3.Location = New System.Drawing.Point(734, 431)
        Me.CRB3.Name = "CRB3"
        Me.CRB3.Size = New System.Drawing.Size(39, 21)
        Me.CRB3.TabIndex = 290
        '
        'ccb3
        '
        Me.ccb3.BackColor = System.Drawing.Color.LightCyan
        Me.ccb3.FormattingEnabled = True
        Me.ccb3.Location = New System.Drawing.Point(643, 430)
        Me.ccb3.Name = "ccb3"
        Me.ccb3.Size = New System.Drawing.Size(85, 21)
        Me.ccb3.TabIndex = 288
        '
        'TBVB3
        '
        Me.TBVB3.BackColor = System.Drawing.Color.LightCyan
        Me.TBVB3.Location = New System.Drawing.Point(780, 430)
        Me.TBVB3.Name = "TBVB3"
        Me.TBVB3.Size = New System.Drawing.Size(62, 20)
        Me.TBVB3.TabIndex = 289
        Me.TBVB3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CRB2
        '
        Me.CRB2.FormattingEnabled = True
        Me.CRB2.Location = New System.Drawing.Point(481, 431)
        Me.CRB2.Name = "CRB2"
        Me.CRB2.Size = New System.Drawing.Size(39, 21)
        Me.CRB2.TabIndex = 287
        '
        'ccb2
        '
        Me.ccb2.FormattingEnabled = True
        Me.ccb2.Location = New System.Drawing.Point(390, 431)
        Me.ccb2.Name = "ccb2"
        Me.ccb2.Size = New System.Drawing.Size(85, 21)
        Me.ccb2.TabIndex = 285
        '
        'TBVB2
        '
        Me.TBVB2.Location = New System.Drawing.Point(526, 431)
        Me.TBVB2.Name = "TBVB2"
        Me.TBVB2.Size = New System.Drawing.Size(62, 20)
        Me.TBVB2.TabIndex = 286
        Me.TBVB2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CRB1
        '
        Me.CRB1.BackColor = System.Drawing.Color.LightCyan
        Me.CRB1.FormattingEnabled = True
        Me.CRB1.Location = New System.Drawing.Point(226, 431)
        Me.CRB1.Name = "CRB1"
        Me.CRB1.Size = New System.Drawing.Size(38, 21)
        Me.CRB1.TabIndex = 284
        '
        'TBVb1
        '
        Me.TBVb1.BackColor = System.Drawing.Color.LightCyan
        Me.TBVb1.Location = New System.Drawing.Point(270, 432)
        Me.TBVb1.Name = "TBVb1"
        Me.TBVb1.Size = New System.Drawing.Size(62, 20)
        Me.TBVb1.TabIndex = 283
        Me.TBVb1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ccb1
        '
        Me.ccb1.BackColor = System.Drawing.Color.LightCyan
        Me.ccb1.FormattingEnabled = True
        Me.ccb1.Location = New System.Drawing.Point(134, 431)
        Me.ccb1.Name = "ccb1"
        Me.ccb1.Size = New System.Drawing.Size(85, 21)
        Me.ccb1.TabIndex = 282
        '
        'TBNP11
        '
        Me.TBNP11.Location = New System.Drawing.Point(35, 432)
        Me.TBNP11.Name = "TBNP11"
        Me.TBNP11.Size = New System.Drawing.Size(90, 20)
        Me.TBNP11.TabIndex = 281
        Me.TBNP11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(11, 435)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(19, 13)
        Me.Label43.TabIndex = 294
        Me.Label43.Text = "11"
        '
        'CRC4
        '
        Me.CRC4.FormattingEnabled = True
        Me.CRC4.Location = New System.Drawing.Point(987, 456)
        Me.CRC4.Name = "CRC4"
        Me.CRC4.Size = New System.Drawing.Size(39, 21)
        Me.CRC4.TabIndex = 308
        '
        'ccc4
        '
        Me.ccc4.FormattingEnabled = True
        Me.ccc4.Location = New System.Drawing.Point(896, 456)
        Me.ccc4.Name = "ccc4"
        Me.ccc4.Size = New System.Drawing.Size(85, 21)
        Me.ccc4.TabIndex = 306
        '
        'TBVC4
        '
        Me.TBVC4.Location = New System.Drawing.Point(1032, 456)
        Me.TBVC4.Name = "TBVC4"
        Me.TBVC4.Size = New System.Drawing.Size(62, 20)
        Me.TBVC4.TabIndex = 307
        Me.TBVC4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CRC3
        '
        Me.CRC3.BackColor = System.Drawing.Color.LightCyan
        Me.CRC3.FormattingEnabled = True
        Me.CRC3.Location = New System.Drawing.Point(734, 457)
        Me.CRC3.Name = "CRC3"
        Me.CRC3.Size = New System.Drawing.Size(39, 21)
        Me.CRC3.TabIndex = 305
        '
        'ccc3
        '
        Me.ccc3.BackColor = System.Drawing.Color.LightCyan
        Me.ccc3.FormattingEnabled = True
        Me.ccc3.Location = New System.Drawing.Point(643, 456)
        Me.ccc3.Name = "ccc3"
        Me.ccc3.Size = New System.Drawing.Size(85, 21)
        Me.ccc3.TabIndex = 303
        '
        'TBVC3
        '
        Me.TBVC3.BackColor = System.Drawing.Color.LightCyan
        Me.TBVC3.Location = New System.Drawing.Point(780, 456)
        Me.TBVC3.Name = "TBVC3"
        Me.TBVC3.Size = New System.Drawing.Size(62, 20)
        Me.TBVC3.TabIndex = 304
        Me.TBVC3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CRC2
        '
        Me.CRC2.FormattingEnabled = True
        Me.CRC2.Location = New System.Drawing.Point(481, 457)
        Me.CRC2.Name = "CRC2"
        Me.CRC2.Size = New System.Drawing.Size(39, 21)
        Me.CRC2.TabIndex = 302
        '
        'ccc2
        '
        Me.ccc2.FormattingEnabled = True
        Me.ccc2.Location = New System.Drawing.Point(390, 457)
        Me.ccc2.Name = "ccc2"
        Me.ccc2.Size = New System.Drawing.Size(85, 21)
        Me.ccc2.TabIndex = 300
        '
        'TBVC2
        '
        Me.TBVC2.Location = New System.Drawing.Point(526, 457)
        Me.TBVC2.Name = "TBVC2"
        Me.TBVC2.Size = New System.Drawing.Size(62, 20)
        Me.TBVC2.TabIndex = 301
        Me.TBVC2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CRC1
        '
        Me.CRC1.BackColor = System.Drawing.Color.LightCyan
        Me.CRC1.FormattingEnabled = True
        Me.CRC1.Location = New System.Drawing.Point(226, 457)
        Me.CRC1.Name = "CRC1"
        Me.CRC1.Size = New System.Drawing.Size(38, 21)
        Me.CRC1.TabIndex = 299
        '
        'TBVc1
        '
        Me.TBVc1.BackColor = System.Drawing.Color.LightCyan
        Me.TBVc1.Location = New System.Drawing.Point(270, 458)
        Me.TBVc1.Name = "TBVc1"
        Me.TBVc1.Size = New System.Drawing.Size(62, 20)
        Me.TBVc1.TabIndex = 298
        Me.TBVc1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ccc1
        '
        Me.ccc1.BackColor = System.Drawing.Color.LightCyan
        Me.ccc1.FormattingEnabled = True
        Me.ccc1.Location = New System.Drawing.Point(134, 457)
        Me.ccc1.Name = "ccc1"
        Me.ccc1.Size = New System.Drawing.Size(85, 21)
        Me.ccc1.TabIndex = 297
        '
        'TBNP12
        '
        Me.TBNP12.Location = New System.Drawing.Point(35, 458)
        Me.TBNP12.Name = "TBNP12"
        Me.TBNP12.Size = New System.Drawing.Size(90, 20)
        Me.TBNP12.TabIndex = 296
        Me.TBNP12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(11, 461)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(19, 13)
        Me.Label45.TabIndex = 309
        Me.Label45.Text = "12"
        '
        'CRG4
        '
        Me.CRG4.FormattingEnabled = True
        Me.CRG4.Location = New System.Drawing.Point(987, 59)
        Me.CRG4.Name = "CRG4"
        Me.CRG4.Size = New System.Drawing.Size(39, 21)
        Me.CRG4.TabIndex = 323
        '
        'CBGC4
        '
        Me.CBGC4.FormattingEnabled = True
        Me.CBGC4.Location = New System.Drawing.Point(896, 59)
        Me.CBGC4.Name = "CBGC4"
        Me.CBGC4.Size = New System.Drawing.Size(85, 21)
        Me.CBGC4.TabIndex = 321
        '
        'TBGV4
        '
        Me.TBGV4.Location = New System.Drawing.Point(1032, 59)
        Me.TBGV4.Name = "TBGV4"
        Me.TBGV4.Size = New System.Drawing.Size(62, 20)
        Me.TBGV4.TabIndex = 322
        Me.TBGV4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CRG3
        '
        Me.CRG3.BackColor = System.Drawing.Color.LightCyan
        Me.CRG3.FormattingEnabled = True
        Me.CRG3.Location = New System.Drawing.Point(734, 60)
        Me.CRG3.Name = "CRG3"
        Me.CRG3.Size = New System.Drawing.Size(39, 21)
        Me.CRG3.TabIndex = 320
        '
        'CBGC3
        '
        Me.CBGC3.BackColor = System.Drawing.Color.LightCyan
        Me.CBGC3.FormattingEnabled = True
        Me.CBGC3.Location = New System.Drawing.Point(643, 59)
        Me.CBGC3.Name = "CBGC3"
        Me.CBGC3.Size = New System.Drawing.Size(85, 21)
        Me.CBGC3.TabIndex = 318
        '
        'TBGV3
        '
        Me.TBGV3.BackColor = System.Drawing.Color.LightCyan
        Me.TBGV3.Location = New System.Drawing.Point(780, 59)
        Me.TBGV3.Name = "TBGV3"
        Me.TBGV3.Size = New System.Drawing.Size(62, 20)
        Me.TBGV3.TabIndex = 319
        Me.TBGV3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CRG2
        '
        Me.CRG2.FormattingEnabled = True
        Me.CRG2.Location = New System.Drawing.Point(481, 61)
        Me.CRG2.Name = "CRG2"
        Me.CRG2.Size = New System.Drawing.Size(39, 21)
        Me.CRG2.TabIndex = 317
        '
        'CBGC2
        '
        Me.CBGC2.FormattingEnabled = True
        Me.CBGC2.Location = New System.Drawing.Point(390, 61)
        Me.CBGC2.Name = "CBGC2"
        Me.CBGC2.Size = New System.Drawing.Size(85, 21)
        Me.CBGC2.TabIndex = 315
        '
        'TBGV2
        '
        Me.TBGV2.Location = New System.Drawing.Point(526, 62)
        Me.TBGV2.Name = "TBGV2"
        Me.TBGV2.Size = New System.Drawing.Size(62, 20)
        Me.TBGV2.TabIndex = 316
        Me.TBGV2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CRG1
        '
        Me.CRG1.BackColor = System.Drawing.Color.LightCyan
        Me.CRG1.FormattingEnabled = True
        Me.CRG1.Location = New System.Drawing.Point(226, 63)
        Me.CRG1.Name = "CRG1"
        Me.CRG1.Size = New System.Drawing.Size(38, 21)
        Me.CRG1.TabIndex = 314
        '
        'TBVG1
        '
        Me.TBVG1.BackColor = System.Drawing.Color.LightCyan
        Me.TBVG1.Location = New System.Drawing.Point(270, 64)
        Me.TBVG1.Name = "TBVG1"
        Me.TBVG1.Size = New System.Drawing.Size(62, 20)
        Me.TBVG1.TabIndex = 313
        Me.TBVG1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CBGC1
        '
        Me.CBGC1.BackColor = System.Drawing.Color.LightCyan
        Me.CBGC1.FormattingEnabled = True
        Me.CBGC1.Location = New System.Drawing.Point(134, 63)
        Me.CBGC1.Name = "CBGC1"
        Me.CBGC1.Size = New System.Drawing.Size(85, 21)
        Me.CBGC1.TabIndex = 312
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(31, 47)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(93, 40)
        Me.Label47.TabIndex = 324
        Me.Label47.Text = " GLOBAL " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CRITERIA"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(905, 43)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(67, 13)
        Me.Label48.TabIndex = 337
        Me.Label48.Text = "CHANNEL 4"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(1039, 43)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(51, 13)
        Me.Label50.TabIndex = 335
        Me.Label50.Text = "VALUE 4"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(652, 43)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(67, 13)
        Me.Label51.TabIndex = 334
        Me.Label51.Text = "CHANNEL 3"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(788, 43)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(51, 13)
        Me.Label53.TabIndex = 332
        Me.Label53.Text = "VALUE 3"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(399, 45)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(67, 13)
        Me.Label54.TabIndex = 331
        Me.Label54.Text = "CHANNEL 2"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(533, 46)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(51, 13)
        Me.Label56.TabIndex = 329
        Me.Label56.Text = "VALUE 2"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(218, 46)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(57, 13)
        Me.Label57.TabIndex = 328
        Me.Label57.Text = "CRITERIA"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(281, 48)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(51, 13)
        Me.Label58.TabIndex = 327
        Me.Label58.Text = "VALUE 1"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(146, 47)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(67, 13)
        Me.Label59.TabIndex = 326
        Me.Label59.Text = "CHANNEL 1"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(175, 482)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(707, 13)
        Me.Label60.TabIndex = 338
        Me.Label60.Text = "PAHSE criteria are applied during the appropriate phase (controlled by P1, P2,... " & _
            "comand).     PC1 turns evaluation ON, PC0 turns evaluation OFF.     "
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(524, 105)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(494, 13)
        Me.Label61.TabIndex = 339
        Me.Label61.Text = "Criteria Note:   > EXCEEDED    < SUBSEEDED    X>FAILED TO EXCEED    X<FAILED TO" & _
            " SUBSEED "
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(472, 46)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(57, 13)
        Me.Label11.TabIndex = 340
        Me.Label11.Text = "CRITERIA"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(725, 43)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(57, 13)
        Me.Label14.TabIndex = 341
        Me.Label14.Text = "CRITERIA"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(976, 43)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(57, 13)
        Me.Label17.TabIndex = 342
        Me.Label17.Text = "CRITERIA"
        '
        'TBNP
        '
        Me.TBNP.Location = New System.Drawing.Point(65, 100)
        Me.TBNP.Name = "TBNP"
        Me.TBNP.Size = New System.Drawing.Size(32, 20)
        Me.TBNP.TabIndex = 343
        Me.TBNP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TBNP, "1 to 12")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 97)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 26)
        Me.Label1.TabIndex = 344
        Me.Label1.Text = "Number" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Phases"
        '
        'FEOL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1104, 534)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TBNP)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label61)
        Me.Controls.Add(Me.Label60)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.Label50)
        Me.Controls.Add(Me.Label51)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.Label54)
        Me.Controls.Add(Me.Label56)
        Me.Controls.Add(Me.Label57)
        Me.Controls.Add(Me.Label58)
        Me.Controls.Add(Me.Label59)
        Me.Controls.Add(Me.CRG4)
        Me.Controls.Add(Me.CBGC4)
        Me.Controls.Add(Me.TBGV4)
        Me.Controls.Add(Me.CRG3)
        Me.Controls.Add(Me.CBGC3)
        Me.Controls.Add(Me.TBGV3)
        Me.Controls.Add(Me.CRG2)
        Me.Controls.Add(Me.CBGC2)
        Me.Controls.Add(Me.TBGV2)
        Me.Controls.Add(Me.CRG1)
        Me.Controls.Add(Me.TBVG1)
        Me.Controls.Add(Me.CBGC1)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.CRC4)
        Me.Controls.Add(Me.ccc4)
        Me.Controls.Add(Me.TBVC4)
        Me.Controls.Add(Me.CRC3)
        Me.Controls.Add(Me.ccc3)
        Me.Controls.Add(Me.TBVC3)
        Me.Controls.Add(Me.CRC2)
        Me.Controls.Add(Me.ccc2)
        Me.Controls.Add(Me.TBVC2)
        Me.Controls.Add(Me.CRC1)
        Me.Controls.Add(Me.TBVc1)
        Me.Controls.Add(Me.ccc1)
        Me.Controls.Add(Me.TBNP12)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.CRB4)
        Me.Controls.Add(Me.ccb4)
        Me.Controls.Add(Me.TBVB4)
        Me.Controls.Add(Me.CRB3)
        Me.Controls.Add(Me.ccb3)
        Me.Controls.Add(Me.TBVB3)
        Me.Controls.Add(Me.CRB2)
        Me.Controls.Add(Me.ccb2)
        Me.Controls.Add(Me.TBVB2)
        Me.Controls.Add(Me.CRB1)
        Me.Controls.Add(Me.TBVb1)
        Me.Controls.Add(Me.ccb1)
        Me.Controls.Add(Me.TBNP11)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.CRA4)
        Me.Controls.Add(Me.cca4)
        Me.Controls.Add(Me.TBVA4)
        Me.Controls.Add(Me.CRA3)
        Me.Controls.Add(Me.cca3)
        Me.Controls.Add(Me.TBVA3)
        Me.Controls.Add(Me.CRA2)
        Me.Controls.Add(Me.cca2)
        Me.Controls.Add(Me.TBVA2)
        Me.Controls.Add(Me.CRA1)
        Me.Controls.Add(Me.TBVa1)
        Me.Controls.Add(Me.cca1)
        Me.Controls.Add(Me.TBNP10)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.CR94)
        Me.Controls.Add(Me.cc94)
        Me.Controls.Add(Me.TBV94)
        Me.Controls.Add(Me.CR93)
        Me.Controls.Add(Me.cc93)
        Me.Controls.Add(Me.TBV93)
        Me.Controls.Add(Me.CR92)
        Me.Controls.Add(Me.cc92)
        Me.Controls.Add(Me.TBV92)
        Me.Controls.Add(Me.CR91)
        Me.Controls.Add(Me.TBV91)
        Me.Controls.Add(Me.cc91)
        Me.Controls.Add(Me.TBNP9)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.CR84)
        Me.Controls.Add(Me.cc84)
        Me.Controls.Add(Me.TBV84)
        Me.Controls.Add(Me.CR83)
        Me.Controls.Add(Me.cc83)
        Me.Controls.Add(Me.TBV83)
        Me.Controls.Add(Me.CR82)
        Me.Controls.Add(Me.cc82)
        Me.Controls.Add(Me.TBV82)
        Me.Controls.Add(Me.CR81)
        Me.Controls.Add(Me.TBV81)
        Me.Controls.Add(Me.cc81)
        Me.Controls.Add(Me.TBNP8)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.CR74)
        Me.Controls.Add(Me.cc74)
        Me.Controls.Add(Me.TBV74)
        Me.Controls.Add(Me.CR73)
        Me.Controls.Add(Me.cc73)
        Me.Controls.Add(Me.TBV73)
        Me.Controls.Add(Me.CR72)
        Me.Controls.Add(Me.cc72)
        Me.Controls.Add(Me.TBV72)
        Me.Controls.Add(Me.CR71)
        Me.Controls.Add(Me.TBV71)
        Me.Controls.Add(Me.cc71)
        Me.Controls.Add(Me.TBNP7)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.CR64)
        Me.Controls.Add(Me.cc64)
        Me.Controls.Add(Me.TBV64)
        Me.Controls.Add(Me.CR63)
        Me.Controls.Add(Me.cc63)
        Me.Controls.Add(Me.TBV63)
        Me.Controls.Add(Me.CR62)
        Me.Controls.Add(Me.cc62)
        Me.Controls.Add(Me.TBV62)
        Me.Controls.Add(Me.CR61)
        Me.Controls.Add(Me.TBV61)
        Me.Controls.Add(Me.cc61)
        Me.Controls.Add(Me.TBNP6)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.CR54)
        Me.Controls.Add(Me.cc54)
        Me.Controls.Add(Me.TBV54)
        Me.Controls.Add(Me.CR53)
        Me.Controls.Add(Me.cc53)
        Me.Controls.Add(Me.TBV53)
        Me.Controls.Add(Me.CR52)
        Me.Controls.Add(Me.cc52)
        Me.Controls.Add(Me.TBV52)
        Me.Controls.Add(Me.CR51)
        Me.Controls.Add(Me.TBV51)
        Me.Controls.Add(Me.cc51)
        Me.Controls.Add(Me.TBNP5)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.CR44)
        Me.Controls.Add(Me.cc44)
        Me.Controls.Add(Me.TBV44)
        Me.Controls.Add(Me.CR43)
        Me.Controls.Add(Me.cc43)
        Me.Controls.Add(Me.TBV43)
        Me.Controls.Add(Me.CR42)
        Me.Controls.Add(Me.cc42)
        Me.Controls.Add(Me.TBV42)
        Me.Controls.Add(Me.CR41)
        Me.Controls.Add(Me.TBV41)
        Me.Controls.Add(Me.cc41)
        Me.Controls.Add(Me.TBNP4)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.CR34)
        Me.Controls.Add(Me.cc34)
        Me.Controls.Add(Me.TBV34)
        Me.Controls.Add(Me.CR33)
        Me.Controls.Add(Me.cc33)
        Me.Controls.Add(Me.TBV33)
        Me.Controls.Add(Me.CR32)
        Me.Controls.Add(Me.cc32)
        Me.Controls.Add(Me.TBV32)
        Me.Controls.Add(Me.CR31)
        Me.Controls.Add(Me.TBV31)
        Me.Controls.Add(Me.cc31)
        Me.Controls.Add(Me.TBNP3)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.CR24)
        Me.Controls.Add(Me.cc24)
        Me.Controls.Add(Me.TBV24)
        Me.Controls.Add(Me.CR23)
        Me.Controls.Add(Me.cc23)
        Me.Controls.Add(Me.TBV23)
        Me.Controls.Add(Me.CR22)
        Me.Controls.Add(Me.cc22)
        Me.Controls.Add(Me.TBV22)
        Me.Controls.Add(Me.CR21)
        Me.Controls.Add(Me.TBV21)
        Me.Controls.Add(Me.cc21)
        Me.Controls.Add(Me.TBNP2)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.CR14)
        Me.Controls.Add(Me.cc14)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.TBV14)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.CR13)
        Me.Controls.Add(Me.cc13)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.TBV13)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.CR12)
        Me.Controls.Add(Me.cc12)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.TBV12)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.CR11)
        Me.Controls.Add(Me.TBV11)
        Me.Controls.Add(Me.cc11)
        Me.Controls.Add(Me.TBNP1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TBO)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TBP)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TBB)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TBU)
        Me.Controls.Add(Me.Beval)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TBDB)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Bhelp)
        Me.Controls.Add(Me.BAbrt)
        Me.Controls.Add(Me.BSav)
        Me.Name = "FEOL"
        Me.Text = "Production Test Failure Criteria Form"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
