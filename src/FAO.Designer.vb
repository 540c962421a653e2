<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FAO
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
        Me.TrkAna = New System.Windows.Forms.TrackBar
        Me.BST = New System.Windows.Forms.Button
        Me.LAO = New System.Windows.Forms.Label
        Me.BTTLDn = New System.Windows.Forms.Button
        Me.BPreTtl = New System.Windows.Forms.Button
        Me.BTTLUp = New System.Windows.Forms.Button
        Me.TBA = New System.Windows.Forms.TextBox
        Me.RBA4 = New System.Windows.Forms.RadioButton
        Me.RBA3 = New System.Windows.Forms.RadioButton
        Me.RBA2 = New System.Windows.Forms.RadioButton
        Me.RBA1 = New System.Windows.Forms.RadioButton
        Me.TBKi = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TBKp = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TBKd = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Babort = New System.Windows.Forms.Button
        Me.Bhelp = New System.Windows.Forms.Button
        Me.BAbrt = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.CB1 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.BLOADn = New System.Windows.Forms.Button
        Me.BLOADUp = New System.Windows.Forms.Button
        Me.LAOn = New System.Windows.Forms.Label
        Me.TrkTtl = New System.Windows.Forms.TrackBar
        CType(Me.TrkAna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrkTtl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TrkAna
        '
        Me.TrkAna.Location = New System.Drawing.Point(90, 12)
        Me.TrkAna.Maximum = 100
        Me.TrkAna.Name = "TrkAna"
        Me.TrkAna.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrkAna.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TrkAna.RightToLeftLayout = True
        Me.TrkAna.Size = New System.Drawing.Size(48, 168)
        Me.TrkAna.TabIndex = 42
        Me.TrkAna.TickFrequency = 10
        '
        'BST
        '
        Me.BST.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BST.BackColor = System.Drawing.SystemColors.Control
        Me.BST.Location = New System.Drawing.Point(70, 214)
        Me.BST.Name = "BST"
        Me.BST.Size = New System.Drawing.Size(48, 22)
        Me.BST.TabIndex = 41
        Me.BST.Text = "SEND"
        Me.BST.UseVisualStyleBackColor = False
        '
        'LAO
        '
        Me.LAO.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LAO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LAO.Location = New System.Drawing.Point(6, 12)
        Me.LAO.Name = "LAO"
        Me.LAO.Size = New System.Drawing.Size(92, 29)
        Me.LAO.TabIndex = 40
        Me.LAO.Text = "MM"
        Me.LAO.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BTTLDn
        '
        Me.BTTLDn.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BTTLDn.BackColor = System.Drawing.SystemColors.Control
        Me.BTTLDn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTTLDn.Location = New System.Drawing.Point(8, 190)
        Me.BTTLDn.Name = "BTTLDn"
        Me.BTTLDn.Size = New System.Drawing.Size(23, 23)
        Me.BTTLDn.TabIndex = 39
        Me.BTTLDn.Text = "-"
        Me.BTTLDn.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTTLDn.UseVisualStyleBackColor = False
        '
        'BPreTtl
        '
        Me.BPreTtl.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BPreTtl.BackColor = System.Drawing.SystemColors.Control
        Me.BPreTtl.Location = New System.Drawing.Point(7, 214)
        Me.BPreTtl.Name = "BPreTtl"
        Me.BPreTtl.Size = New System.Drawing.Size(58, 22)
        Me.BPreTtl.TabIndex = 38
        Me.BPreTtl.Text = "PRESET"
        Me.BPreTtl.UseVisualStyleBackColor = False
        '
        'BTTLUp
        '
        Me.BTTLUp.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BTTLUp.BackColor = System.Drawing.SystemColors.Control
        Me.BTTLUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BTTLUp.Location = New System.Drawing.Point(95, 190)
        Me.BTTLUp.Name = "BTTLUp"
        Me.BTTLUp.Size = New System.Drawing.Size(23, 23)
        Me.BTTLUp.TabIndex = 37
        Me.BTTLUp.Text = "+"
        Me.BTTLUp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BTTLUp.UseVisualStyleBackColor = False
        '
        'TBA
        '
        Me.TBA.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBA.Location = New System.Drawing.Point(33, 188)
        Me.TBA.Name = "TBA"
        Me.TBA.Size = New System.Drawing.Size(58, 26)
        Me.TBA.TabIndex = 36
        Me.TBA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RBA4
        '
        Me.RBA4.Location = New System.Drawing.Point(19, 67)
        Me.RBA4.Name = "RBA4"
        Me.RBA4.Size = New System.Drawing.Size(59, 15)
        Me.RBA4.TabIndex = 35
        Me.RBA4.TabStop = True
        Me.RBA4.Text = "Brake"
        Me.RBA4.UseVisualStyleBackColor = True
        '
        'RBA3
        '
        Me.RBA3.Location = New System.Drawing.Point(18, 157)
        Me.RBA3.Name = "RBA3"
        Me.RBA3.Size = New System.Drawing.Size(59, 17)
        Me.RBA3.TabIndex = 34
        Me.RBA3.TabStop = True
        Me.RBA3.Text = "Control"
        Me.RBA3.UseVisualStyleBackColor = True
        '
        'RBA2
        '
        Me.RBA2.Location = New System.Drawing.Point(19, 138)
        Me.RBA2.Name = "RBA2"
        Me.RBA2.Size = New System.Drawing.Size(56, 17)
        Me.RBA2.TabIndex = 33
        Me.RBA2.TabStop = True
        Me.RBA2.Text = "Follow"
        Me.RBA2.UseVisualStyleBackColor = True
        '
        'RBA1
        '
        Me.RBA1.Location = New System.Drawing.Point(19, 46)
        Me.RBA1.Name = "RBA1"
        Me.RBA1.Size = New System.Drawing.Size(60, 17)
        Me.RBA1.TabIndex = 32
        Me.RBA1.TabStop = True
        Me.RBA1.Text = "Manual"
        Me.RBA1.UseVisualStyleBackColor = True
        '
        'TBKi
        '
        Me.TBKi.Location = New System.Drawing.Point(206, 158)
        Me.TBKi.Name = "TBKi"
        Me.TBKi.Size = New System.Drawing.Size(55, 20)
        Me.TBKi.TabIndex = 95
        Me.TBKi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(160, 163)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(16, 13)
        Me.Label9.TabIndex = 96
        Me.Label9.Text = "Ki"
        '
        'TBKp
        '
        Me.TBKp.Location = New System.Drawing.Point(206, 136)
        Me.TBKp.Name = "TBKp"
        Me.TBKp.Size = New System.Drawing.Size(55, 20)
        Me.TBKp.TabIndex = 93
        Me.TBKp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(160, 141)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(20, 13)
        Me.Label8.TabIndex = 94
        Me.Label8.Text = "Kp"
        '
        'TBKd
        '
        Me.TBKd.Location = New System.Drawing.Point(206, 180)
        Me.TBKd.Name = "TBKd"
        Me.TBKd.Size = New System.Drawing.Size(55, 20)
        Me.TBKd.TabIndex = 97
        Me.TBKd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(160, 185)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(20, 13)
        Me.Label1.TabIndex = 98
        Me.Label1.Text = "Kd"
        '
        'Babort
        '
        Me.Babort.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Babort.Location = New System.Drawing.Point(248, 336)
        Me.Babort.Name = "Babort"
        Me.Babort.Size = New System.Drawing.Size(59, 23)
        Me.Babort.TabIndex = 99
        Me.Babort.Text = "SET"
        Me.Babort.UseVisualStyleBackColor = True
        '
        'Bhelp
        '
        Me.Bhelp.Location = New System.Drawing.Point(118, 336)
        Me.Bhelp.Name = "Bhelp"
        Me.Bhelp.Size = New System.Drawing.Size(59, 23)
        Me.Bhelp.TabIndex = 101
        Me.Bhelp.Text = "HELP"
        Me.Bhelp.UseVisualStyleBackColor = True
        '
        'BAbrt
        '
        Me.BAbrt.Location = New System.Drawing.Point(3, 336)
        Me.BAbrt.Name = "BAbrt"
        Me.BAbrt.Size = New System.Drawing.Size(52, 23)
        Me.BAbrt.TabIndex = 100
        Me.BAbrt.Text = "ABORT"
        Me.BAbrt.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(160, 115)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(132, 13)
        Me.Label2.TabIndex = 102
        Me.Label2.Text = "Closed Loop Control Gains"
        '
        'CB1
        '
        Me.CB1.FormattingEnabled = True
        Me.CB1.Location = New System.Drawing.Point(3, 114)
        Me.CB1.MaxDropDownItems = 100
        Me.CB1.Name = "CB1"
        Me.CB1.Size = New System.Drawing.Size(97, 21)
        Me.CB1.TabIndex = 103
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(144, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(152, 52)
        Me.Label3.TabIndex = 104
        Me.Label3.Text = "Select the Mode and Set Point" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "or Channel and Follow/Con" & _
            "trol" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Closed Loop Control used for" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "C" & _
            "ontrol and Brake modes only"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(23, 98)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 105
        Me.Label4.Text = "Channel"
        '
        'BLOADn
        '
        Me.BLOADn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BLOADn.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BLOADn.BackColor = System.Drawing.SystemColors.Control
        Me.BLOADn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BLOADn.Location = New System.Drawing.Point(204, 304)
        Me.BLOADn.Name = "BLOADn"
        Me.BLOADn.Size = New System.Drawing.Size(23, 23)
        Me.BLOADn.TabIndex = 108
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
        Me.BLOADUp.Location = New System.Drawing.Point(232, 304)
        Me.BLOADUp.Name = "BLOADUp"
        Me.BLOADUp.Size = New System.Drawing.Size(23, 23)
        Me.BLOADUp.TabIndex = 107
        Me.BLOADUp.Text = "+"
        Me.BLOADUp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BLOADUp.UseVisualStyleBackColor = False
        '
        'LAOn
        '
        Me.LAOn.AutoSize = True
        Me.LAOn.Location = New System.Drawing.Point(26, 308)
        Me.LAOn.Name = "LAOn"
        Me.LAOn.Size = New System.Drawing.Size(165, 13)
        Me.LAOn.TabIndex = 106
        Me.LAOn.Text = "ANALOG OUTPUT CHANNEL: 0"
        '
        'TrkTtl
        '
        Me.TrkTtl.Location = New System.Drawing.Point(90, 12)
        Me.TrkTtl.Maximum = 100
        Me.TrkTtl.Name = "TrkTtl"
        Me.TrkTtl.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.TrkTtl.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.TrkTtl.RightToLeftLayout = True
        Me.TrkTtl.Size = New System.Drawing.Size(48, 168)
        Me.TrkTtl.TabIndex = 42
        Me.TrkTtl.TickFrequency = 10
        '
        'FAO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(309, 360)
        Me.Controls.Add(Me.BLOADn)
        Me.Controls.Add(Me.BLOADUp)
        Me.Controls.Add(Me.LAOn)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CB1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Bhelp)
        Me.Controls.Add(Me.BAbrt)
        Me.Controls.Add(Me.Babort)
        Me.Controls.Add(Me.TBKd)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TBKi)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TBKp)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TrkAna)
        Me.Controls.Add(Me.BST)
        Me.Controls.Add(Me.LAO)
        Me.Controls.Add(Me.BTTLDn)
        Me.Controls.Add(Me.BPreTtl)
        Me.Controls.Add(Me.BTTLUp)
        Me.Controls.Add(Me.TBA)
        Me.Controls.Add(Me.RBA4)
        Me.Controls.Add(Me.RBA3)
        Me.Controls.Add(Me.RBA2)
        Me.Controls.Add(Me.RBA1)
        Me.Name = "FAO"
        Me.Text = "Analog Output Controls"
        CType(Me.TrkAna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrkTtl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TrkAna As System.Windows.Forms.TrackBar
    Friend WithEvents BST As System.Windows.Forms.Button
    Friend WithEvents LAO As System.Windows.Forms.Label
    Friend WithEvents BTTLDn As System.Windows.Forms.Button
    Friend WithEvents BPreTtl As System.Windows.Forms.Button
    Friend WithEvents BTTLUp As System.Windows.Forms.Button
    Friend WithEvents TBA As System.Windows.Forms.TextBox
    Friend WithEvents RBA4 As System.Windows.Forms.RadioButton
    Friend WithEvents RBA3 As System.Windows.Forms.RadioButton
    Friend WithEvents RBA2 As System.Windows.Forms.RadioButton
    Friend WithEvents RBA1 As System.Windows.Forms.RadioButton
    Friend WithEvents TBKi As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TBKp As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TBKd As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Babort As System.Windows.Forms.Button
    Friend WithEvents Bhelp As System.Windows.Forms.Button
    Friend WithEvents BAbrt As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CB1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BLOADn As System.Windows.Forms.Button
    Friend WithEvents BLOADUp As System.Windows.Forms.Button
    Friend WithEvents LAOn As System.Windows.Forms.Label
    Friend WithEvents TrkTtl As System.Windows.Forms.TrackBar
End Class
