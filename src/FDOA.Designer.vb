<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FDOA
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
        Me.Lnum = New System.Windows.Forms.Label()
        Me.CB1 = New System.Windows.Forms.ComboBox()
        Me.TBHi = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TBLo = New System.Windows.Forms.TextBox()
        Me.Bhi = New System.Windows.Forms.Button()
        Me.Blo = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TBTime = New System.Windows.Forms.TextBox()
        Me.BATO = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TBName = New System.Windows.Forms.TextBox()
        Me.Bsave = New System.Windows.Forms.Button()
        Me.Bhelp = New System.Windows.Forms.Button()
        Me.Babort = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Lhyst = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.BAutoOn = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Lnum
        '
        Me.Lnum.AutoSize = True
        Me.Lnum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lnum.Location = New System.Drawing.Point(13, 9)
        Me.Lnum.Name = "Lnum"
        Me.Lnum.Size = New System.Drawing.Size(75, 16)
        Me.Lnum.TabIndex = 61
        Me.Lnum.Text = "OUTPUT:"
        '
        'CB1
        '
        Me.CB1.FormattingEnabled = True
        Me.CB1.Location = New System.Drawing.Point(121, 12)
        Me.CB1.Name = "CB1"
        Me.CB1.Size = New System.Drawing.Size(156, 21)
        Me.CB1.TabIndex = 62
        '
        'TBHi
        '
        Me.TBHi.Location = New System.Drawing.Point(120, 66)
        Me.TBHi.Name = "TBHi"
        Me.TBHi.Size = New System.Drawing.Size(58, 20)
        Me.TBHi.TabIndex = 63
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 67)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(107, 16)
        Me.Label1.TabIndex = 64
        Me.Label1.Text = "Upper Value >"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(10, 98)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(105, 16)
        Me.Label2.TabIndex = 66
        Me.Label2.Text = "Lower Value <"
        '
        'TBLo
        '
        Me.TBLo.Location = New System.Drawing.Point(120, 97)
        Me.TBLo.Name = "TBLo"
        Me.TBLo.Size = New System.Drawing.Size(58, 20)
        Me.TBLo.TabIndex = 65
        '
        'Bhi
        '
        Me.Bhi.Location = New System.Drawing.Point(211, 63)
        Me.Bhi.Name = "Bhi"
        Me.Bhi.Size = New System.Drawing.Size(46, 23)
        Me.Bhi.TabIndex = 67
        Me.Bhi.Text = "ON"
        Me.Bhi.UseVisualStyleBackColor = True
        '
        'Blo
        '
        Me.Blo.Location = New System.Drawing.Point(211, 94)
        Me.Blo.Name = "Blo"
        Me.Blo.Size = New System.Drawing.Size(46, 23)
        Me.Blo.TabIndex = 68
        Me.Blo.Text = "ON"
        Me.Blo.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(210, 41)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 16)
        Me.Label3.TabIndex = 69
        Me.Label3.Text = "Output"
        '
        'TBTime
        '
        Me.TBTime.Location = New System.Drawing.Point(166, 7)
        Me.TBTime.Name = "TBTime"
        Me.TBTime.Size = New System.Drawing.Size(58, 20)
        Me.TBTime.TabIndex = 70
        '
        'BATO
        '
        Me.BATO.Location = New System.Drawing.Point(64, 5)
        Me.BATO.Name = "BATO"
        Me.BATO.Size = New System.Drawing.Size(46, 23)
        Me.BATO.TabIndex = 71
        Me.BATO.Text = "ON"
        Me.BATO.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(9, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 16)
        Me.Label4.TabIndex = 72
        Me.Label4.Text = "AUTO"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(123, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 16)
        Me.Label6.TabIndex = 73
        Me.Label6.Text = "after"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(230, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(33, 16)
        Me.Label7.TabIndex = 74
        Me.Label7.Text = "sec"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(9, 15)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(112, 16)
        Me.Label8.TabIndex = 75
        Me.Label8.Text = "Channel Value:"
        '
        'TBName
        '
        Me.TBName.Location = New System.Drawing.Point(173, 7)
        Me.TBName.Name = "TBName"
        Me.TBName.Size = New System.Drawing.Size(113, 20)
        Me.TBName.TabIndex = 76
        Me.ToolTip1.SetToolTip(Me.TBName, "Output Name")
        '
        'Bsave
        '
        Me.Bsave.Location = New System.Drawing.Point(230, 274)
        Me.Bsave.Name = "Bsave"
        Me.Bsave.Size = New System.Drawing.Size(59, 23)
        Me.Bsave.TabIndex = 79
        Me.Bsave.Text = "SET"
        Me.Bsave.UseVisualStyleBackColor = True
        '
        'Bhelp
        '
        Me.Bhelp.Location = New System.Drawing.Point(114, 274)
        Me.Bhelp.Name = "Bhelp"
        Me.Bhelp.Size = New System.Drawing.Size(59, 23)
        Me.Bhelp.TabIndex = 78
        Me.Bhelp.Text = "HELP"
        Me.Bhelp.UseVisualStyleBackColor = True
        '
        'Babort
        '
        Me.Babort.Location = New System.Drawing.Point(3, 274)
        Me.Babort.Name = "Babort"
        Me.Babort.Size = New System.Drawing.Size(59, 23)
        Me.Babort.TabIndex = 77
        Me.Babort.Text = "ABORT"
        Me.Babort.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Lhyst)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Blo)
        Me.Panel1.Controls.Add(Me.Bhi)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.TBLo)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.TBHi)
        Me.Panel1.Controls.Add(Me.CB1)
        Me.Panel1.Location = New System.Drawing.Point(3, 110)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(286, 155)
        Me.Panel1.TabIndex = 80
        '
        'Lhyst
        '
        Me.Lhyst.AutoSize = True
        Me.Lhyst.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lhyst.Location = New System.Drawing.Point(14, 129)
        Me.Lhyst.Name = "Lhyst"
        Me.Lhyst.Size = New System.Drawing.Size(258, 16)
        Me.Lhyst.TabIndex = 76
        Me.Lhyst.Text = "Hysteresis - NOT set between Limits"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(121, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 16)
        Me.Label5.TabIndex = 81
        Me.Label5.Text = "Name:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(11, 41)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(144, 16)
        Me.Label9.TabIndex = 83
        Me.Label9.Text = "AUTO CONTROLS: "
        '
        'BAutoOn
        '
        Me.BAutoOn.Location = New System.Drawing.Point(167, 38)
        Me.BAutoOn.Name = "BAutoOn"
        Me.BAutoOn.Size = New System.Drawing.Size(46, 23)
        Me.BAutoOn.TabIndex = 82
        Me.BAutoOn.Text = "ON"
        Me.BAutoOn.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.BATO)
        Me.Panel2.Controls.Add(Me.TBTime)
        Me.Panel2.Location = New System.Drawing.Point(3, 69)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(287, 34)
        Me.Panel2.TabIndex = 84
        '
        'FDOA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 300)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.BAutoOn)
        Me.Controls.Add(Me.TBName)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Bsave)
        Me.Controls.Add(Me.Bhelp)
        Me.Controls.Add(Me.Babort)
        Me.Controls.Add(Me.Lnum)
        Me.Name = "FDOA"
        Me.Text = "Digital Output Name & Automation"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lnum As System.Windows.Forms.Label
    Friend WithEvents CB1 As System.Windows.Forms.ComboBox
    Friend WithEvents TBHi As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TBLo As System.Windows.Forms.TextBox
    Friend WithEvents Bhi As System.Windows.Forms.Button
    Friend WithEvents Blo As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TBTime As System.Windows.Forms.TextBox
    Friend WithEvents BATO As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TBName As System.Windows.Forms.TextBox
    Friend WithEvents Bsave As System.Windows.Forms.Button
    Friend WithEvents Bhelp As System.Windows.Forms.Button
    Friend WithEvents Babort As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Lhyst As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents BAutoOn As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
