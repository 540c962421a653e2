<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fbat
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BStart = New System.Windows.Forms.Button()
        Me.Bskip = New System.Windows.Forms.Button()
        Me.Bhelp = New System.Windows.Forms.Button()
        Me.Babort = New System.Windows.Forms.Button()
        Me.TBDialog = New System.Windows.Forms.TextBox()
        Me.Buser = New System.Windows.Forms.Button()
        Me.Ltime = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Lnxt = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LPo = New System.Windows.Forms.Label()
        Me.LPc = New System.Windows.Forms.Label()
        Me.LPn = New System.Windows.Forms.Label()
        Me.Bfile = New System.Windows.Forms.Button()
        Me.Lg = New System.Windows.Forms.Label()
        Me.Lph = New System.Windows.Forms.Label()
        Me.LF1 = New System.Windows.Forms.Label()
        Me.LF2 = New System.Windows.Forms.Label()
        Me.LF3 = New System.Windows.Forms.Label()
        Me.LF4 = New System.Windows.Forms.Label()
        Me.LG4 = New System.Windows.Forms.Label()
        Me.LG3 = New System.Windows.Forms.Label()
        Me.LG2 = New System.Windows.Forms.Label()
        Me.LG1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(390, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "TIME"
        '
        'BStart
        '
        Me.BStart.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.BStart.Location = New System.Drawing.Point(397, 85)
        Me.BStart.Name = "BStart"
        Me.BStart.Size = New System.Drawing.Size(77, 23)
        Me.BStart.TabIndex = 60
        Me.BStart.Text = "START"
        Me.BStart.UseVisualStyleBackColor = True
        '
        'Bskip
        '
        Me.Bskip.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Bskip.Location = New System.Drawing.Point(498, 85)
        Me.Bskip.Name = "Bskip"
        Me.Bskip.Size = New System.Drawing.Size(59, 23)
        Me.Bskip.TabIndex = 59
        Me.Bskip.Text = "SKIP"
        Me.Bskip.UseVisualStyleBackColor = True
        '
        'Bhelp
        '
        Me.Bhelp.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Bhelp.Location = New System.Drawing.Point(312, 85)
        Me.Bhelp.Name = "Bhelp"
        Me.Bhelp.Size = New System.Drawing.Size(59, 23)
        Me.Bhelp.TabIndex = 58
        Me.Bhelp.Text = "HELP"
        Me.Bhelp.UseVisualStyleBackColor = True
        '
        'Babort
        '
        Me.Babort.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Babort.Location = New System.Drawing.Point(577, 85)
        Me.Babort.Name = "Babort"
        Me.Babort.Size = New System.Drawing.Size(59, 23)
        Me.Babort.TabIndex = 57
        Me.Babort.Text = "EXIT"
        Me.Babort.UseVisualStyleBackColor = True
        '
        'TBDialog
        '
        Me.TBDialog.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBDialog.Location = New System.Drawing.Point(3, 3)
        Me.TBDialog.Name = "TBDialog"
        Me.TBDialog.Size = New System.Drawing.Size(451, 26)
        Me.TBDialog.TabIndex = 61
        '
        'Buser
        '
        Me.Buser.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Buser.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Buser.Location = New System.Drawing.Point(208, 32)
        Me.Buser.Name = "Buser"
        Me.Buser.Size = New System.Drawing.Size(131, 34)
        Me.Buser.TabIndex = 62
        Me.Buser.Text = "-"
        Me.Buser.UseVisualStyleBackColor = True
        '
        'Ltime
        '
        Me.Ltime.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Ltime.AutoSize = True
        Me.Ltime.Location = New System.Drawing.Point(393, 49)
        Me.Ltime.Name = "Ltime"
        Me.Ltime.Size = New System.Drawing.Size(30, 13)
        Me.Ltime.TabIndex = 63
        Me.Ltime.Text = "0 / 0"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(464, 33)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 13)
        Me.Label3.TabIndex = 64
        Me.Label3.Text = "CURRENT:"
        '
        'Lnxt
        '
        Me.Lnxt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lnxt.AutoSize = True
        Me.Lnxt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lnxt.Location = New System.Drawing.Point(466, 50)
        Me.Lnxt.Name = "Lnxt"
        Me.Lnxt.Size = New System.Drawing.Size(54, 13)
        Me.Lnxt.TabIndex = 65
        Me.Lnxt.Text = "NEXT (0):"
        Me.Lnxt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(470, 14)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 13)
        Me.Label5.TabIndex = 66
        Me.Label5.Text = "PREVIOUS:"
        '
        'LPo
        '
        Me.LPo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LPo.AutoSize = True
        Me.LPo.Location = New System.Drawing.Point(541, 12)
        Me.LPo.Name = "LPo"
        Me.LPo.Size = New System.Drawing.Size(30, 13)
        Me.LPo.TabIndex = 67
        Me.LPo.Text = "0 / 0"
        '
        'LPc
        '
        Me.LPc.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LPc.AutoSize = True
        Me.LPc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LPc.Location = New System.Drawing.Point(541, 31)
        Me.LPc.Name = "LPc"
        Me.LPc.Size = New System.Drawing.Size(35, 13)
        Me.LPc.TabIndex = 68
        Me.LPc.Text = "0 / 0"
        '
        'LPn
        '
        Me.LPn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LPn.AutoSize = True
        Me.LPn.Location = New System.Drawing.Point(540, 50)
        Me.LPn.Name = "LPn"
        Me.LPn.Size = New System.Drawing.Size(30, 13)
        Me.LPn.TabIndex = 69
        Me.LPn.Text = "0 / 0"
        '
        'Bfile
        '
        Me.Bfile.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Bfile.Location = New System.Drawing.Point(3, 85)
        Me.Bfile.Name = "Bfile"
        Me.Bfile.Size = New System.Drawing.Size(284, 23)
        Me.Bfile.TabIndex = 70
        Me.Bfile.Text = "FILE"
        Me.Bfile.UseVisualStyleBackColor = True
        '
        'Lg
        '
        Me.Lg.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lg.AutoSize = True
        Me.Lg.Location = New System.Drawing.Point(6, 33)
        Me.Lg.Name = "Lg"
        Me.Lg.Size = New System.Drawing.Size(52, 13)
        Me.Lg.TabIndex = 71
        Me.Lg.Text = "GLOBAL:"
        '
        'Lph
        '
        Me.Lph.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lph.AutoSize = True
        Me.Lph.Location = New System.Drawing.Point(6, 53)
        Me.Lph.Name = "Lph"
        Me.Lph.Size = New System.Drawing.Size(46, 13)
        Me.Lph.TabIndex = 72
        Me.Lph.Text = "PHASE:"
        '
        'LF1
        '
        Me.LF1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LF1.AutoSize = True
        Me.LF1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LF1.ForeColor = System.Drawing.Color.Green
        Me.LF1.Location = New System.Drawing.Point(78, 53)
        Me.LF1.Name = "LF1"
        Me.LF1.Size = New System.Drawing.Size(14, 13)
        Me.LF1.TabIndex = 73
        Me.LF1.Text = "1"
        '
        'LF2
        '
        Me.LF2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LF2.AutoSize = True
        Me.LF2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LF2.ForeColor = System.Drawing.Color.Green
        Me.LF2.Location = New System.Drawing.Point(98, 53)
        Me.LF2.Name = "LF2"
        Me.LF2.Size = New System.Drawing.Size(14, 13)
        Me.LF2.TabIndex = 74
        Me.LF2.Text = "2"
        '
        'LF3
        '
        Me.LF3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LF3.AutoSize = True
        Me.LF3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LF3.ForeColor = System.Drawing.Color.Green
        Me.LF3.Location = New System.Drawing.Point(118, 53)
        Me.LF3.Name = "LF3"
        Me.LF3.Size = New System.Drawing.Size(14, 13)
        Me.LF3.TabIndex = 75
        Me.LF3.Text = "3"
        '
        'LF4
        '
        Me.LF4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LF4.AutoSize = True
        Me.LF4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LF4.ForeColor = System.Drawing.Color.Green
        Me.LF4.Location = New System.Drawing.Point(138, 53)
        Me.LF4.Name = "LF4"
        Me.LF4.Size = New System.Drawing.Size(14, 13)
        Me.LF4.TabIndex = 76
        Me.LF4.Text = "4"
        '
        'LG4
        '
        Me.LG4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LG4.AutoSize = True
        Me.LG4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LG4.ForeColor = System.Drawing.Color.Green
        Me.LG4.Location = New System.Drawing.Point(138, 33)
        Me.LG4.Name = "LG4"
        Me.LG4.Size = New System.Drawing.Size(14, 13)
        Me.LG4.TabIndex = 80
        Me.LG4.Text = "4"
        '
        'LG3
        '
        Me.LG3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LG3.AutoSize = True
        Me.LG3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LG3.ForeColor = System.Drawing.Color.Green
        Me.LG3.Location = New System.Drawing.Point(118, 33)
        Me.LG3.Name = "LG3"
        Me.LG3.Size = New System.Drawing.Size(14, 13)
        Me.LG3.TabIndex = 79
        Me.LG3.Text = "3"
        '
        'LG2
        '
        Me.LG2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LG2.AutoSize = True
        Me.LG2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LG2.ForeColor = System.Drawing.Color.Green
        Me.LG2.Location = New System.Drawing.Point(98, 33)
        Me.LG2.Name = "LG2"
        Me.LG2.Size = New System.Drawing.Size(14, 13)
        Me.LG2.TabIndex = 78
        Me.LG2.Text = "2"
        '
        'LG1
        '
        Me.LG1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LG1.AutoSize = True
        Me.LG1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LG1.ForeColor = System.Drawing.Color.Green
        Me.LG1.Location = New System.Drawing.Point(78, 33)
        Me.LG1.Name = "LG1"
        Me.LG1.Size = New System.Drawing.Size(14, 13)
        Me.LG1.TabIndex = 77
        Me.LG1.Text = "1"
        '
        'Fbat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SandyBrown
        Me.ClientSize = New System.Drawing.Size(639, 108)
        Me.ControlBox = False
        Me.Controls.Add(Me.LG4)
        Me.Controls.Add(Me.LG3)
        Me.Controls.Add(Me.LG2)
        Me.Controls.Add(Me.LG1)
        Me.Controls.Add(Me.LF4)
        Me.Controls.Add(Me.LF3)
        Me.Controls.Add(Me.LF2)
        Me.Controls.Add(Me.LF1)
        Me.Controls.Add(Me.Lph)
        Me.Controls.Add(Me.Lg)
        Me.Controls.Add(Me.Bfile)
        Me.Controls.Add(Me.LPn)
        Me.Controls.Add(Me.LPc)
        Me.Controls.Add(Me.LPo)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Lnxt)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Ltime)
        Me.Controls.Add(Me.Buser)
        Me.Controls.Add(Me.TBDialog)
        Me.Controls.Add(Me.BStart)
        Me.Controls.Add(Me.Bskip)
        Me.Controls.Add(Me.Bhelp)
        Me.Controls.Add(Me.Babort)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Fbat"
        Me.Text = "BATCH FILE INTERFACE"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BStart As System.Windows.Forms.Button
    Friend WithEvents Bskip As System.Windows.Forms.Button
    Friend WithEvents Bhelp As System.Windows.Forms.Button
    Friend WithEvents Babort As System.Windows.Forms.Button
    Friend WithEvents TBDialog As System.Windows.Forms.TextBox
    Friend WithEvents Buser As System.Windows.Forms.Button
    Friend WithEvents Ltime As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Lnxt As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LPo As System.Windows.Forms.Label
    Friend WithEvents LPc As System.Windows.Forms.Label
    Friend WithEvents LPn As System.Windows.Forms.Label
    Friend WithEvents Bfile As System.Windows.Forms.Button
    Friend WithEvents Lg As System.Windows.Forms.Label
    Friend WithEvents Lph As System.Windows.Forms.Label
    Friend WithEvents LF1 As System.Windows.Forms.Label
    Friend WithEvents LF2 As System.Windows.Forms.Label
    Friend WithEvents LF3 As System.Windows.Forms.Label
    Friend WithEvents LF4 As System.Windows.Forms.Label
    Friend WithEvents LG4 As System.Windows.Forms.Label
    Friend WithEvents LG3 As System.Windows.Forms.Label
    Friend WithEvents LG2 As System.Windows.Forms.Label
    Friend WithEvents LG1 As System.Windows.Forms.Label
End Class
