<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FMath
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
        Me.LE1 = New System.Windows.Forms.Label
        Me.LV1 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.LOP = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TBExp = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TBC1 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Lchan = New System.Windows.Forms.Label
        Me.Lch = New System.Windows.Forms.Label
        Me.CB1 = New System.Windows.Forms.ComboBox
        Me.CBO = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.TBC2 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.CB2 = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.LV2 = New System.Windows.Forms.Label
        Me.LV3 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Babort = New System.Windows.Forms.Button
        Me.Bsave = New System.Windows.Forms.Button
        Me.BLOADn = New System.Windows.Forms.Button
        Me.BLOADUp = New System.Windows.Forms.Button
        Me.TBName = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TBCode = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TBUnit = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.CBDif2 = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'LE1
        '
        Me.LE1.AutoSize = True
        Me.LE1.Location = New System.Drawing.Point(176, 136)
        Me.LE1.Name = "LE1"
        Me.LE1.Size = New System.Drawing.Size(22, 13)
        Me.LE1.TabIndex = 60
        Me.LE1.Text = "0.0"
        '
        'LV1
        '
        Me.LV1.AutoSize = True
        Me.LV1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LV1.Location = New System.Drawing.Point(128, 147)
        Me.LV1.Name = "LV1"
        Me.LV1.Size = New System.Drawing.Size(42, 25)
        Me.LV1.TabIndex = 59
        Me.LV1.Text = "0.0"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(429, 176)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(76, 13)
        Me.Label11.TabIndex = 58
        Me.Label11.Text = "MATH VALUE"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(360, 143)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(28, 29)
        Me.Label10.TabIndex = 57
        Me.Label10.Text = "="
        '
        'LOP
        '
        Me.LOP.AutoSize = True
        Me.LOP.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LOP.Location = New System.Drawing.Point(223, 143)
        Me.LOP.Name = "LOP"
        Me.LOP.Size = New System.Drawing.Size(25, 29)
        Me.LOP.TabIndex = 56
        Me.LOP.Text = "x"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(115, 176)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 13)
        Me.Label5.TabIndex = 52
        Me.Label5.Text = "OPERAND 1"
        '
        'TBExp
        '
        Me.TBExp.Location = New System.Drawing.Point(195, 20)
        Me.TBExp.Name = "TBExp"
        Me.TBExp.Size = New System.Drawing.Size(55, 20)
        Me.TBExp.TabIndex = 46
        Me.TBExp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(189, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 13)
        Me.Label4.TabIndex = 50
        Me.Label4.Text = "EXPONENT"
        '
        'TBC1
        '
        Me.TBC1.Location = New System.Drawing.Point(116, 76)
        Me.TBC1.Name = "TBC1"
        Me.TBC1.Size = New System.Drawing.Size(55, 20)
        Me.TBC1.TabIndex = 45
        Me.TBC1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(41, 79)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 13)
        Me.Label3.TabIndex = 47
        Me.Label3.Text = "CONSTANT"
        '
        'Lchan
        '
        Me.Lchan.AutoSize = True
        Me.Lchan.Location = New System.Drawing.Point(250, 224)
        Me.Lchan.Name = "Lchan"
        Me.Lchan.Size = New System.Drawing.Size(104, 13)
        Me.Lchan.TabIndex = 43
        Me.Lchan.Text = "MATH CHANNEL: 0"
        '
        'Lch
        '
        Me.Lch.AutoSize = True
        Me.Lch.Location = New System.Drawing.Point(64, 30)
        Me.Lch.Name = "Lch"
        Me.Lch.Size = New System.Drawing.Size(69, 13)
        Me.Lch.TabIndex = 42
        Me.Lch.Text = "OPERAND 1"
        '
        'CB1
        '
        Me.CB1.FormattingEnabled = True
        Me.CB1.Location = New System.Drawing.Point(40, 46)
        Me.CB1.MaxDropDownItems = 32
        Me.CB1.Name = "CB1"
        Me.CB1.Size = New System.Drawing.Size(142, 21)
        Me.CB1.TabIndex = 41
        '
        'CBO
        '
        Me.CBO.FormattingEnabled = True
        Me.CBO.Location = New System.Drawing.Point(254, 62)
        Me.CBO.MaxDropDownItems = 32
        Me.CBO.Name = "CBO"
        Me.CBO.Size = New System.Drawing.Size(54, 21)
        Me.CBO.TabIndex = 64
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(1, 29)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 73)
        Me.Label12.TabIndex = 65
        Me.Label12.Text = "("
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(170, 29)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 73)
        Me.Label13.TabIndex = 66
        Me.Label13.Text = ")"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(246, 46)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(70, 13)
        Me.Label14.TabIndex = 67
        Me.Label14.Text = "OPERATION"
        '
        'TBC2
        '
        Me.TBC2.Location = New System.Drawing.Point(455, 76)
        Me.TBC2.Name = "TBC2"
        Me.TBC2.Size = New System.Drawing.Size(55, 20)
        Me.TBC2.TabIndex = 70
        Me.TBC2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(380, 79)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 72
        Me.Label1.Text = "CONSTANT"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(406, 30)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(69, 13)
        Me.Label15.TabIndex = 69
        Me.Label15.Text = "OPERAND 2"
        '
        'CB2
        '
        Me.CB2.FormattingEnabled = True
        Me.CB2.Location = New System.Drawing.Point(379, 46)
        Me.CB2.MaxDropDownItems = 32
        Me.CB2.Name = "CB2"
        Me.CB2.Size = New System.Drawing.Size(142, 21)
        Me.CB2.TabIndex = 68
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(508, 29)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 73)
        Me.Label16.TabIndex = 74
        Me.Label16.Text = ")"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 48.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(342, 29)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(53, 73)
        Me.Label17.TabIndex = 73
        Me.Label17.Text = "("
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(559, 56)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(28, 29)
        Me.Label18.TabIndex = 75
        Me.Label18.Text = "="
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(593, 64)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(42, 13)
        Me.Label19.TabIndex = 76
        Me.Label19.Text = "VALUE"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(271, 177)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 13)
        Me.Label2.TabIndex = 77
        Me.Label2.Text = "OPERAND 2"
        '
        'LV2
        '
        Me.LV2.AutoSize = True
        Me.LV2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LV2.Location = New System.Drawing.Point(282, 146)
        Me.LV2.Name = "LV2"
        Me.LV2.Size = New System.Drawing.Size(42, 25)
        Me.LV2.TabIndex = 78
        Me.LV2.Text = "0.0"
        '
        'LV3
        '
        Me.LV3.AutoSize = True
        Me.LV3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LV3.Location = New System.Drawing.Point(443, 146)
        Me.LV3.Name = "LV3"
        Me.LV3.Size = New System.Drawing.Size(42, 25)
        Me.LV3.TabIndex = 79
        Me.LV3.Text = "0.0"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(172, 121)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(28, 13)
        Me.Label6.TabIndex = 80
        Me.Label6.Text = "EXP"
        '
        'Babort
        '
        Me.Babort.Location = New System.Drawing.Point(-1, 220)
        Me.Babort.Name = "Babort"
        Me.Babort.Size = New System.Drawing.Size(59, 23)
        Me.Babort.TabIndex = 82
        Me.Babort.Text = "ABORT"
        Me.Babort.UseVisualStyleBackColor = True
        '
        'Bsave
        '
        Me.Bsave.Location = New System.Drawing.Point(537, 220)
        Me.Bsave.Name = "Bsave"
        Me.Bsave.Size = New System.Drawing.Size(125, 23)
        Me.Bsave.TabIndex = 81
        Me.Bsave.Text = "SET THIS CHANNEL"
        Me.Bsave.UseVisualStyleBackColor = True
        '
        'BLOADn
        '
        Me.BLOADn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BLOADn.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BLOADn.BackColor = System.Drawing.SystemColors.Control
        Me.BLOADn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BLOADn.Location = New System.Drawing.Point(221, 220)
        Me.BLOADn.Name = "BLOADn"
        Me.BLOADn.Size = New System.Drawing.Size(23, 23)
        Me.BLOADn.TabIndex = 84
        Me.BLOADn.Text = "-"
        Me.BLOADn.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BLOADn.UseVisualStyleBackColor = False
        '
        'BLOADUp
        '
        Me.BLOADUp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BLOADUp.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BLOADUp.BackColor = System.Drawing.SystemColors.Control
        Me.BLOADUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BLOADUp.Location = New System.Drawing.Point(363, 220)
        Me.BLOADUp.Name = "BLOADUp"
        Me.BLOADUp.Size = New System.Drawing.Size(23, 23)
        Me.BLOADUp.TabIndex = 83
        Me.BLOADUp.Text = "+"
        Me.BLOADUp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BLOADUp.UseVisualStyleBackColor = False
        '
        'TBName
        '
        Me.TBName.Location = New System.Drawing.Point(581, 126)
        Me.TBName.Name = "TBName"
        Me.TBName.Size = New System.Drawing.Size(81, 20)
        Me.TBName.TabIndex = 85
        Me.TBName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(539, 129)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(38, 13)
        Me.Label7.TabIndex = 86
        Me.Label7.Text = "NAME"
        '
        'TBCode
        '
        Me.TBCode.Location = New System.Drawing.Point(589, 152)
        Me.TBCode.Name = "TBCode"
        Me.TBCode.Size = New System.Drawing.Size(55, 20)
        Me.TBCode.TabIndex = 87
        Me.TBCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(543, 157)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(37, 13)
        Me.Label8.TabIndex = 88
        Me.Label8.Text = "CODE"
        '
        'TBUnit
        '
        Me.TBUnit.Location = New System.Drawing.Point(589, 174)
        Me.TBUnit.Name = "TBUnit"
        Me.TBUnit.Size = New System.Drawing.Size(55, 20)
        Me.TBUnit.TabIndex = 89
        Me.TBUnit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(543, 179)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 13)
        Me.Label9.TabIndex = 90
        Me.Label9.Text = "UNITS"
        '
        'CBDif2
        '
        Me.CBDif2.AutoSize = True
        Me.CBDif2.Location = New System.Drawing.Point(383, 107)
        Me.CBDif2.Name = "CBDif2"
        Me.CBDif2.Size = New System.Drawing.Size(136, 17)
        Me.CBDif2.TabIndex = 91
        Me.CBDif2.Text = "Differentiate Operand 2"
        Me.CBDif2.UseVisualStyleBackColor = True
        '
        'FMath
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(664, 244)
        Me.Controls.Add(Me.CBDif2)
        Me.Controls.Add(Me.TBUnit)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TBCode)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TBName)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.BLOADn)
        Me.Controls.Add(Me.BLOADUp)
        Me.Controls.Add(Me.Babort)
        Me.Controls.Add(Me.Bsave)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.LV3)
        Me.Controls.Add(Me.LV2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.TBC2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.CB2)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.CBO)
        Me.Controls.Add(Me.LE1)
        Me.Controls.Add(Me.LV1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.LOP)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TBExp)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TBC1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Lchan)
        Me.Controls.Add(Me.Lch)
        Me.Controls.Add(Me.CB1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Name = "FMath"
        Me.Text = "EDIT Math Channels"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LE1 As System.Windows.Forms.Label
    Friend WithEvents LV1 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents LOP As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TBExp As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TBC1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Lchan As System.Windows.Forms.Label
    Friend WithEvents Lch As System.Windows.Forms.Label
    Friend WithEvents CB1 As System.Windows.Forms.ComboBox
    Friend WithEvents CBO As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TBC2 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents CB2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LV2 As System.Windows.Forms.Label
    Friend WithEvents LV3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Babort As System.Windows.Forms.Button
    Friend WithEvents Bsave As System.Windows.Forms.Button
    Friend WithEvents BLOADn As System.Windows.Forms.Button
    Friend WithEvents BLOADUp As System.Windows.Forms.Button
    Friend WithEvents TBName As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TBCode As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TBUnit As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CBDif2 As System.Windows.Forms.CheckBox
End Class
