<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fusb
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
        Me.Bhelp = New System.Windows.Forms.Button()
        Me.Bsend = New System.Windows.Forms.Button()
        Me.TBSend = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TBRead = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TBPR = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CBLF = New System.Windows.Forms.CheckBox()
        Me.CBCR = New System.Windows.Forms.CheckBox()
        Me.CBAuto = New System.Windows.Forms.CheckBox()
        Me.TBinit = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TBProt = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LPort = New System.Windows.Forms.Label()
        Me.CBBR = New System.Windows.Forms.ComboBox()
        Me.LSTAT = New System.Windows.Forms.Label()
        Me.B10 = New System.Windows.Forms.Button()
        Me.TBPort = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LCports = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Babort = New System.Windows.Forms.Button()
        Me.Bsave = New System.Windows.Forms.Button()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Bhelp
        '
        Me.Bhelp.Location = New System.Drawing.Point(268, 299)
        Me.Bhelp.Name = "Bhelp"
        Me.Bhelp.Size = New System.Drawing.Size(59, 23)
        Me.Bhelp.TabIndex = 42
        Me.Bhelp.Text = "HELP"
        Me.Bhelp.UseVisualStyleBackColor = True
        '
        'Bsend
        '
        Me.Bsend.Location = New System.Drawing.Point(571, 151)
        Me.Bsend.Name = "Bsend"
        Me.Bsend.Size = New System.Drawing.Size(50, 23)
        Me.Bsend.TabIndex = 41
        Me.Bsend.Text = "SEND"
        Me.Bsend.UseVisualStyleBackColor = True
        '
        'TBSend
        '
        Me.TBSend.Location = New System.Drawing.Point(297, 151)
        Me.TBSend.Name = "TBSend"
        Me.TBSend.Size = New System.Drawing.Size(268, 20)
        Me.TBSend.TabIndex = 40
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(220, 156)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(76, 13)
        Me.Label6.TabIndex = 39
        Me.Label6.Text = "Text to SEND:"
       
        '
        'TBRead
        '
        Me.TBRead.BackColor = System.Drawing.Color.Black
        Me.TBRead.ForeColor = System.Drawing.Color.Gold
        Me.TBRead.Location = New System.Drawing.Point(15, 176)
        Me.TBRead.Multiline = True
        Me.TBRead.Name = "TBRead"
        Me.TBRead.Size = New System.Drawing.Size(607, 117)
        Me.TBRead.TabIndex = 38
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 160)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(105, 13)
        Me.Label5.TabIndex = 37
        Me.Label5.Text = "INCOMMING DATA:"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.TBPR)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.CBLF)
        Me.Panel2.Controls.Add(Me.CBCR)
        Me.Panel2.Controls.Add(Me.CBAuto)
        Me.Panel2.Controls.Add(Me.TBinit)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.TBProt)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.LPort)
        Me.Panel2.Controls.Add(Me.CBBR)
        Me.Panel2.Controls.Add(Me.LSTAT)
        Me.Panel2.Controls.Add(Me.B10)
        Me.Panel2.Controls.Add(Me.TBPort)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.LCports)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(2, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(628, 142)
        Me.Panel2.TabIndex = 36
        '
        'TBPR
        '
        Me.TBPR.Location = New System.Drawing.Point(302, 117)
        Me.TBPR.Name = "TBPR"
        Me.TBPR.Size = New System.Drawing.Size(51, 20)
        Me.TBPR.TabIndex = 36
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(226, 120)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(71, 13)
        Me.Label9.TabIndex = 35
        Me.Label9.Text = "Ping Rate (s):"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(414, 118)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(105, 13)
        Me.Label8.TabIndex = 34
        Me.Label8.Text = "Append to Outgoing:"
        '
        'CBLF
        '
        Me.CBLF.AutoSize = True
        Me.CBLF.Location = New System.Drawing.Point(578, 116)
        Me.CBLF.Name = "CBLF"
        Me.CBLF.Size = New System.Drawing.Size(38, 17)
        Me.CBLF.TabIndex = 33
        Me.CBLF.Text = "LF"
        Me.CBLF.UseVisualStyleBackColor = True
        '
        'CBCR
        '
        Me.CBCR.AutoSize = True
        Me.CBCR.Location = New System.Drawing.Point(527, 116)
        Me.CBCR.Name = "CBCR"
        Me.CBCR.Size = New System.Drawing.Size(41, 17)
        Me.CBCR.TabIndex = 32
        Me.CBCR.Text = "CR"
        Me.CBCR.UseVisualStyleBackColor = True
        '
        'CBAuto
        '
        Me.CBAuto.AutoSize = True
        Me.CBAuto.Location = New System.Drawing.Point(15, 116)
        Me.CBAuto.Name = "CBAuto"
        Me.CBAuto.Size = New System.Drawing.Size(168, 17)
        Me.CBAuto.TabIndex = 31
        Me.CBAuto.Text = "Auto Open at Program Startup"
        Me.CBAuto.UseVisualStyleBackColor = True
        '
        'TBinit
        '
        Me.TBinit.Location = New System.Drawing.Point(233, 90)
        Me.TBinit.Name = "TBinit"
        Me.TBinit.Size = New System.Drawing.Size(325, 20)
        Me.TBinit.TabIndex = 30
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(170, 93)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(47, 13)
        Me.Label7.TabIndex = 29
        Me.Label7.Text = "Initialize:"
        '
        'TBProt
        '
        Me.TBProt.Location = New System.Drawing.Point(73, 90)
        Me.TBProt.Name = "TBProt"
        Me.TBProt.Size = New System.Drawing.Size(60, 20)
        Me.TBProt.TabIndex = 28
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 93)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 13)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "Protocol:"
        '
        'LPort
        '
        Me.LPort.AutoSize = True
        Me.LPort.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LPort.Location = New System.Drawing.Point(118, 4)
        Me.LPort.Name = "LPort"
        Me.LPort.Size = New System.Drawing.Size(364, 24)
        Me.LPort.TabIndex = 26
        Me.LPort.Text = "DYNO (USB/Serial) COMUNICATIONS"
        '
        'CBBR
        '
        Me.CBBR.FormattingEnabled = True
        Me.CBBR.Location = New System.Drawing.Point(206, 57)
        Me.CBBR.MaxDropDownItems = 10
        Me.CBBR.Name = "CBBR"
        Me.CBBR.Size = New System.Drawing.Size(88, 21)
        Me.CBBR.TabIndex = 15
        '
        'LSTAT
        '
        Me.LSTAT.AutoSize = True
        Me.LSTAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LSTAT.Location = New System.Drawing.Point(480, 55)
        Me.LSTAT.Name = "LSTAT"
        Me.LSTAT.Size = New System.Drawing.Size(78, 20)
        Me.LSTAT.TabIndex = 12
        Me.LSTAT.Text = "STATUS"
        '
        'B10
        '
        Me.B10.Location = New System.Drawing.Point(379, 52)
        Me.B10.Name = "B10"
        Me.B10.Size = New System.Drawing.Size(95, 23)
        Me.B10.TabIndex = 7
        Me.B10.Text = "OPEN/CLOSE"
        Me.B10.UseVisualStyleBackColor = True
        '
        'TBPort
        '
        Me.TBPort.Location = New System.Drawing.Point(73, 60)
        Me.TBPort.Name = "TBPort"
        Me.TBPort.Size = New System.Drawing.Size(60, 20)
        Me.TBPort.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(144, 62)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Baud Rate:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "COM Port:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'LCports
        '
        Me.LCports.AutoSize = True
        Me.LCports.Location = New System.Drawing.Point(111, 32)
        Me.LCports.Name = "LCports"
        Me.LCports.Size = New System.Drawing.Size(100, 13)
        Me.LCports.TabIndex = 1
        Me.LCports.Text = "Available Comports:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Available Comports:"
        '
        'Babort
        '
        Me.Babort.Location = New System.Drawing.Point(2, 299)
        Me.Babort.Name = "Babort"
        Me.Babort.Size = New System.Drawing.Size(59, 23)
        Me.Babort.TabIndex = 35
        Me.Babort.Text = "ABORT"
        Me.Babort.UseVisualStyleBackColor = True
        '
        'Bsave
        '
        Me.Bsave.Location = New System.Drawing.Point(573, 299)
        Me.Bsave.Name = "Bsave"
        Me.Bsave.Size = New System.Drawing.Size(59, 23)
        Me.Bsave.TabIndex = 34
        Me.Bsave.Text = "SET"
        Me.Bsave.UseVisualStyleBackColor = True
        '
        'Fusb
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(634, 324)
        Me.Controls.Add(Me.Bhelp)
        Me.Controls.Add(Me.Bsend)
        Me.Controls.Add(Me.TBSend)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TBRead)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Babort)
        Me.Controls.Add(Me.Bsave)
        Me.Name = "Fusb"
        Me.Text = "USB - SERIAL COMUNICATIONS CONTROL"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout

End Sub
    Friend WithEvents Bhelp As System.Windows.Forms.Button
    Friend WithEvents Bsend As System.Windows.Forms.Button
    Friend WithEvents TBSend As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TBRead As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TBProt As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LPort As System.Windows.Forms.Label
    Friend WithEvents CBBR As System.Windows.Forms.ComboBox
    Friend WithEvents LSTAT As System.Windows.Forms.Label
    Friend WithEvents B10 As System.Windows.Forms.Button
    Friend WithEvents TBPort As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LCports As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Babort As System.Windows.Forms.Button
    Friend WithEvents Bsave As System.Windows.Forms.Button
    Friend WithEvents TBinit As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CBLF As System.Windows.Forms.CheckBox
    Friend WithEvents CBCR As System.Windows.Forms.CheckBox
    Friend WithEvents CBAuto As System.Windows.Forms.CheckBox
    Friend WithEvents TBPR As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
