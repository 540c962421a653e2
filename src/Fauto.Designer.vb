<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fauto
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
        Me.Bhelp = New System.Windows.Forms.Button()
        Me.BAbrt = New System.Windows.Forms.Button()
        Me.BSav = New System.Windows.Forms.Button()
        Me.TBKP = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TBAF = New System.Windows.Forms.TextBox()
        Me.TBVF = New System.Windows.Forms.TextBox()
        Me.TBTT = New System.Windows.Forms.TextBox()
        Me.TBTV = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TBKI = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TBKPL = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TBTO = New System.Windows.Forms.TextBox()
        Me.TBRT = New System.Windows.Forms.TextBox()
        Me.TBRB = New System.Windows.Forms.TextBox()
        Me.TBZT = New System.Windows.Forms.TextBox()
        Me.CBDR = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.RBRB = New System.Windows.Forms.RadioButton()
        Me.RBRT = New System.Windows.Forms.RadioButton()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TB1F = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TBFB = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Bhelp
        '
        Me.Bhelp.Location = New System.Drawing.Point(245, 298)
        Me.Bhelp.Name = "Bhelp"
        Me.Bhelp.Size = New System.Drawing.Size(59, 23)
        Me.Bhelp.TabIndex = 62
        Me.Bhelp.Text = "HELP"
        Me.Bhelp.UseVisualStyleBackColor = True
        '
        'BAbrt
        '
        Me.BAbrt.Location = New System.Drawing.Point(0, 300)
        Me.BAbrt.Name = "BAbrt"
        Me.BAbrt.Size = New System.Drawing.Size(52, 23)
        Me.BAbrt.TabIndex = 61
        Me.BAbrt.Text = "ABORT"
        Me.BAbrt.UseVisualStyleBackColor = True
        '
        'BSav
        '
        Me.BSav.Location = New System.Drawing.Point(368, 300)
        Me.BSav.Name = "BSav"
        Me.BSav.Size = New System.Drawing.Size(49, 23)
        Me.BSav.TabIndex = 60
        Me.BSav.Text = "SET"
        Me.BSav.UseVisualStyleBackColor = True
        '
        'TBKP
        '
        Me.TBKP.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TBKP.Location = New System.Drawing.Point(86, 270)
        Me.TBKP.Name = "TBKP"
        Me.TBKP.Size = New System.Drawing.Size(43, 20)
        Me.TBKP.TabIndex = 80
        Me.TBKP.Text = "2"
        Me.TBKP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TBKP, "1 - 3")
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(195, 45)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(54, 13)
        Me.Label11.TabIndex = 79
        Me.Label11.Text = "% Throttle"
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(284, 45)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 13)
        Me.Label10.TabIndex = 78
        Me.Label10.Text = "Target Speed"
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(93, 93)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(155, 13)
        Me.Label9.TabIndex = 77
        Me.Label9.Text = "Change in speed per % Throttle"
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(30, 117)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(219, 13)
        Me.Label4.TabIndex = 76
        Me.Label4.Text = "Increase in Throttle to get 1 m/s² Acelleration"
        '
        'TBAF
        '
        Me.TBAF.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TBAF.Location = New System.Drawing.Point(257, 116)
        Me.TBAF.Name = "TBAF"
        Me.TBAF.Size = New System.Drawing.Size(61, 20)
        Me.TBAF.TabIndex = 75
        Me.TBAF.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TBAF, "Usually ~10")
        '
        'TBVF
        '
        Me.TBVF.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TBVF.Location = New System.Drawing.Point(257, 90)
        Me.TBVF.Name = "TBVF"
        Me.TBVF.Size = New System.Drawing.Size(61, 20)
        Me.TBVF.TabIndex = 74
        Me.TBVF.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TBVF, "Usually around 2 kph/%" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "or Mid Range Speed / Throttle")
        '
        'TBTT
        '
        Me.TBTT.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TBTT.Location = New System.Drawing.Point(200, 61)
        Me.TBTT.Name = "TBTT"
        Me.TBTT.Size = New System.Drawing.Size(48, 20)
        Me.TBTT.TabIndex = 73
        Me.TBTT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TBTT, "How much throttle required to get that speed?")
        '
        'TBTV
        '
        Me.TBTV.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TBTV.Location = New System.Drawing.Point(299, 61)
        Me.TBTV.Name = "TBTV"
        Me.TBTV.Size = New System.Drawing.Size(46, 20)
        Me.TBTV.TabIndex = 72
        Me.TBTV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TBTV, "Pick 60% of the max speed of your drive")
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(349, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(25, 13)
        Me.Label5.TabIndex = 81
        Me.Label5.Text = "kph"
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(15, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(386, 13)
        Me.Label6.TabIndex = 82
        Me.Label6.Text = "Enter the Throttle required to get a ""mid range"" target speed in 100% Road Load"
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(9, 273)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(75, 13)
        Me.Label7.TabIndex = 83
        Me.Label7.Text = "Kp Short Term"
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(21, 248)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(376, 13)
        Me.Label1.TabIndex = 84
        Me.Label1.Text = "These change how the throttle is ""fine tuned"" to follow drive cycle more closly."
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(144, 273)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 13)
        Me.Label2.TabIndex = 86
        Me.Label2.Text = "Ki Short Term"
        '
        'TBKI
        '
        Me.TBKI.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TBKI.Location = New System.Drawing.Point(221, 270)
        Me.TBKI.Name = "TBKI"
        Me.TBKI.Size = New System.Drawing.Size(43, 20)
        Me.TBKI.TabIndex = 85
        Me.TBKI.Text = "0.01"
        Me.TBKI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TBKI, "0.01-0.05")
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(284, 273)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 13)
        Me.Label3.TabIndex = 88
        Me.Label3.Text = "Kp Long Term"
        '
        'TBKPL
        '
        Me.TBKPL.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TBKPL.Location = New System.Drawing.Point(361, 270)
        Me.TBKPL.Name = "TBKPL"
        Me.TBKPL.Size = New System.Drawing.Size(43, 20)
        Me.TBKPL.TabIndex = 87
        Me.TBKPL.Text = "2.5"
        Me.TBKPL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TBKPL, "1 - 3")
        '
        'TBTO
        '
        Me.TBTO.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TBTO.Location = New System.Drawing.Point(79, 61)
        Me.TBTO.Name = "TBTO"
        Me.TBTO.Size = New System.Drawing.Size(46, 20)
        Me.TBTO.TabIndex = 91
        Me.TBTO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TBTO, "~1 sec")
        '
        'TBRT
        '
        Me.TBRT.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TBRT.Location = New System.Drawing.Point(113, 141)
        Me.TBRT.Name = "TBRT"
        Me.TBRT.Size = New System.Drawing.Size(43, 20)
        Me.TBRT.TabIndex = 98
        Me.TBRT.Text = "4"
        Me.TBRT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TBRT, "1-5%")
        '
        'TBRB
        '
        Me.TBRB.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TBRB.Location = New System.Drawing.Point(113, 171)
        Me.TBRB.Name = "TBRB"
        Me.TBRB.Size = New System.Drawing.Size(43, 20)
        Me.TBRB.TabIndex = 99
        Me.TBRB.Text = "10"
        Me.TBRB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TBRB, "5-10% Just Enough for break light")
        '
        'TBZT
        '
        Me.TBZT.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TBZT.Location = New System.Drawing.Point(287, 140)
        Me.TBZT.Name = "TBZT"
        Me.TBZT.Size = New System.Drawing.Size(43, 20)
        Me.TBZT.TabIndex = 102
        Me.TBZT.Text = "8"
        Me.TBZT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TBZT, "5-10%")
        '
        'CBDR
        '
        Me.CBDR.AutoSize = True
        Me.CBDR.Location = New System.Drawing.Point(70, 302)
        Me.CBDR.Name = "CBDR"
        Me.CBDR.Size = New System.Drawing.Size(115, 17)
        Me.CBDR.TabIndex = 104
        Me.CBDR.Text = "Send KPH->RPM2"
        Me.ToolTip1.SetToolTip(Me.CBDR, "Puts Target Drive Speed into RPM2 for logging")
        Me.CBDR.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(41, 1)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(323, 20)
        Me.Label8.TabIndex = 89
        Me.Label8.Text = "OPEN LOOP CONTROL PARAMETERS"
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(32, 228)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(347, 20)
        Me.Label12.TabIndex = 90
        Me.Label12.Text = "CLOSED LOOP CONTROL PARAMETERS"
        '
        'Label13
        '
        Me.Label13.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(52, 45)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(105, 13)
        Me.Label13.TabIndex = 92
        Me.Label13.Text = "Look Ahead Time (s)"
        '
        'Label14
        '
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(320, 94)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(61, 13)
        Me.Label14.TabIndex = 93
        Me.Label14.Text = "kph/ %TTL"
        '
        'Label15
        '
        Me.Label15.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(263, 64)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(22, 13)
        Me.Label15.TabIndex = 94
        Me.Label15.Text = "--->"
        '
        'Label16
        '
        Me.Label16.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(320, 119)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(54, 13)
        Me.Label16.TabIndex = 95
        Me.Label16.Text = "% Throttle"
        '
        'RBRB
        '
        Me.RBRB.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.RBRB.AutoSize = True
        Me.RBRB.Location = New System.Drawing.Point(12, 170)
        Me.RBRB.Name = "RBRB"
        Me.RBRB.Size = New System.Drawing.Size(88, 17)
        Me.RBRB.TabIndex = 96
        Me.RBRB.TabStop = True
        Me.RBRB.Text = "Brake Regen"
        Me.RBRB.UseVisualStyleBackColor = True
        '
        'RBRT
        '
        Me.RBRT.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.RBRT.AutoSize = True
        Me.RBRT.Location = New System.Drawing.Point(12, 140)
        Me.RBRT.Name = "RBRT"
        Me.RBRT.Size = New System.Drawing.Size(96, 17)
        Me.RBRT.TabIndex = 97
        Me.RBRT.TabStop = True
        Me.RBRT.Text = "Throttle Regen"
        Me.RBRT.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(161, 174)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(96, 13)
        Me.Label17.TabIndex = 100
        Me.Label17.Text = "% Break for Regen"
        '
        'Label18
        '
        Me.Label18.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(161, 144)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(104, 13)
        Me.Label18.TabIndex = 101
        Me.Label18.Text = "% Throttle for Regen"
        '
        'Label19
        '
        Me.Label19.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(336, 145)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(62, 13)
        Me.Label19.TabIndex = 103
        Me.Label19.Text = "0kph %TTL"
        '
        'Label20
        '
        Me.Label20.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(270, 194)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(72, 26)
        Me.Label20.TabIndex = 108
        Me.Label20.Text = "% Break for " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2m/s² braking"
        '
        'TB1F
        '
        Me.TB1F.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TB1F.Location = New System.Drawing.Point(219, 196)
        Me.TB1F.Name = "TB1F"
        Me.TB1F.Size = New System.Drawing.Size(43, 20)
        Me.TB1F.TabIndex = 107
        Me.TB1F.Text = "15"
        Me.TB1F.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TB1F, "10-15%")
        '
        'Label21
        '
        Me.Label21.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(93, 194)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(92, 26)
        Me.Label21.TabIndex = 106
        Me.Label21.Text = "% Break for start " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of Frictional Brake"
        '
        'TBFB
        '
        Me.TBFB.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TBFB.Location = New System.Drawing.Point(45, 198)
        Me.TBFB.Name = "TBFB"
        Me.TBFB.Size = New System.Drawing.Size(43, 20)
        Me.TBFB.TabIndex = 105
        Me.TBFB.Text = "10"
        Me.TBFB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TBFB, "5-10%")
        '
        'Fauto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(419, 324)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.TB1F)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.TBFB)
        Me.Controls.Add(Me.CBDR)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.TBZT)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.TBRB)
        Me.Controls.Add(Me.TBRT)
        Me.Controls.Add(Me.RBRT)
        Me.Controls.Add(Me.RBRB)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TBTO)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TBKPL)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TBKI)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TBKP)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TBAF)
        Me.Controls.Add(Me.TBVF)
        Me.Controls.Add(Me.TBTT)
        Me.Controls.Add(Me.TBTV)
        Me.Controls.Add(Me.Bhelp)
        Me.Controls.Add(Me.BAbrt)
        Me.Controls.Add(Me.BSav)
        Me.Name = "Fauto"
        Me.Text = "Auto Drive Calibration Factors"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Bhelp As System.Windows.Forms.Button
    Friend WithEvents BAbrt As System.Windows.Forms.Button
    Friend WithEvents BSav As System.Windows.Forms.Button
    Friend WithEvents TBKP As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TBAF As System.Windows.Forms.TextBox
    Friend WithEvents TBVF As System.Windows.Forms.TextBox
    Friend WithEvents TBTT As System.Windows.Forms.TextBox
    Friend WithEvents TBTV As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TBKI As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TBKPL As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TBTO As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents RBRB As System.Windows.Forms.RadioButton
    Friend WithEvents RBRT As System.Windows.Forms.RadioButton
    Friend WithEvents TBRT As System.Windows.Forms.TextBox
    Friend WithEvents TBRB As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TBZT As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents CBDR As System.Windows.Forms.CheckBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TB1F As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TBFB As System.Windows.Forms.TextBox
End Class
