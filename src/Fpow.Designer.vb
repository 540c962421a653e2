<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fpow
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
        Me.Babort = New System.Windows.Forms.Button()
        Me.Bsave = New System.Windows.Forms.Button()
        Me.Lch = New System.Windows.Forms.Label()
        Me.CB1 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CB2 = New System.Windows.Forms.ComboBox()
        Me.TBFact = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LLCH1 = New System.Windows.Forms.Label()
        Me.LLCH2 = New System.Windows.Forms.Label()
        Me.Lab = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LVPE = New System.Windows.Forms.Label()
        Me.LVFact = New System.Windows.Forms.Label()
        Me.LVCH2 = New System.Windows.Forms.Label()
        Me.LVCH1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Babort
        '
        Me.Babort.Location = New System.Drawing.Point(3, 216)
        Me.Babort.Name = "Babort"
        Me.Babort.Size = New System.Drawing.Size(59, 23)
        Me.Babort.TabIndex = 4
        Me.Babort.Text = "ABORT"
        Me.Babort.UseVisualStyleBackColor = True
        '
        'Bsave
        '
        Me.Bsave.Location = New System.Drawing.Point(351, 216)
        Me.Bsave.Name = "Bsave"
        Me.Bsave.Size = New System.Drawing.Size(59, 23)
        Me.Bsave.TabIndex = 3
        Me.Bsave.Text = "SET"
        Me.Bsave.UseVisualStyleBackColor = True
        '
        'Lch
        '
        Me.Lch.AutoSize = True
        Me.Lch.Location = New System.Drawing.Point(25, 9)
        Me.Lch.Name = "Lch"
        Me.Lch.Size = New System.Drawing.Size(106, 13)
        Me.Lch.TabIndex = 6
        Me.Lch.Text = "POWER  FACTOR 1"
        '
        'CB1
        '
        Me.CB1.FormattingEnabled = True
        Me.CB1.Location = New System.Drawing.Point(12, 25)
        Me.CB1.MaxDropDownItems = 32
        Me.CB1.Name = "CB1"
        Me.CB1.Size = New System.Drawing.Size(142, 21)
        Me.CB1.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(25, 59)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(103, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "POWER FACTOR 2"
        '
        'CB2
        '
        Me.CB2.FormattingEnabled = True
        Me.CB2.Location = New System.Drawing.Point(12, 75)
        Me.CB2.MaxDropDownItems = 32
        Me.CB2.Name = "CB2"
        Me.CB2.Size = New System.Drawing.Size(142, 21)
        Me.CB2.TabIndex = 7
        '
        'TBFact
        '
        Me.TBFact.Location = New System.Drawing.Point(226, 44)
        Me.TBFact.Name = "TBFact"
        Me.TBFact.Size = New System.Drawing.Size(55, 20)
        Me.TBFact.TabIndex = 12
        Me.TBFact.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(194, 28)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(130, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "FACTOR 3  Eg. COS(PHI)"
        '
        'LLCH1
        '
        Me.LLCH1.AutoSize = True
        Me.LLCH1.Location = New System.Drawing.Point(24, 115)
        Me.LLCH1.Name = "LLCH1"
        Me.LLCH1.Size = New System.Drawing.Size(42, 13)
        Me.LLCH1.TabIndex = 14
        Me.LLCH1.Text = "VOLTS"
        '
        'LLCH2
        '
        Me.LLCH2.AutoSize = True
        Me.LLCH2.Location = New System.Drawing.Point(111, 115)
        Me.LLCH2.Name = "LLCH2"
        Me.LLCH2.Size = New System.Drawing.Size(37, 13)
        Me.LLCH2.TabIndex = 15
        Me.LLCH2.Text = "AMPS"
        '
        'Lab
        '
        Me.Lab.AutoSize = True
        Me.Lab.Location = New System.Drawing.Point(193, 115)
        Me.Lab.Name = "Lab"
        Me.Lab.Size = New System.Drawing.Size(53, 13)
        Me.Lab.TabIndex = 16
        Me.Lab.Text = "COS(PHI)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(291, 115)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 13)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "DISPLAY VALUE"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(80, 130)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(21, 24)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "x"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(166, 130)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(21, 24)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "x"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(262, 130)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(22, 24)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "="
        '
        'LVPE
        '
        Me.LVPE.AutoSize = True
        Me.LVPE.Location = New System.Drawing.Point(291, 138)
        Me.LVPE.Name = "LVPE"
        Me.LVPE.Size = New System.Drawing.Size(90, 13)
        Me.LVPE.TabIndex = 24
        Me.LVPE.Text = "DISPLAY VALUE"
        '
        'LVFact
        '
        Me.LVFact.AutoSize = True
        Me.LVFact.Location = New System.Drawing.Point(193, 138)
        Me.LVFact.Name = "LVFact"
        Me.LVFact.Size = New System.Drawing.Size(53, 13)
        Me.LVFact.TabIndex = 23
        Me.LVFact.Text = "COS(PHI)"
        '
        'LVCH2
        '
        Me.LVCH2.AutoSize = True
        Me.LVCH2.Location = New System.Drawing.Point(111, 138)
        Me.LVCH2.Name = "LVCH2"
        Me.LVCH2.Size = New System.Drawing.Size(37, 13)
        Me.LVCH2.TabIndex = 22
        Me.LVCH2.Text = "AMPS"
        '
        'LVCH1
        '
        Me.LVCH1.AutoSize = True
        Me.LVCH1.Location = New System.Drawing.Point(24, 138)
        Me.LVCH1.Name = "LVCH1"
        Me.LVCH1.Size = New System.Drawing.Size(42, 13)
        Me.LVCH1.TabIndex = 21
        Me.LVCH1.Text = "VOLTS"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(49, 167)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(316, 39)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "AC Electric Power = Voltage x Current x COS(phi) (typically 0.86)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "DC Electric Power = Volt" & _
            "age x Current x 1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Hygraulic Power = Head x Flow Rate -or- Press. Drop x Flo" & _
            "w Rate"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Fpow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(409, 242)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LVPE)
        Me.Controls.Add(Me.LVFact)
        Me.Controls.Add(Me.LVCH2)
        Me.Controls.Add(Me.LVCH1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Lab)
        Me.Controls.Add(Me.LLCH2)
        Me.Controls.Add(Me.LLCH1)
        Me.Controls.Add(Me.TBFact)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CB2)
        Me.Controls.Add(Me.Lch)
        Me.Controls.Add(Me.CB1)
        Me.Controls.Add(Me.Babort)
        Me.Controls.Add(Me.Bsave)
        Me.Name = "Fpow"
        Me.Text = "Electrical/Other Power Factors"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Babort As System.Windows.Forms.Button
    Friend WithEvents Bsave As System.Windows.Forms.Button
    Friend WithEvents Lch As System.Windows.Forms.Label
    Friend WithEvents CB1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CB2 As System.Windows.Forms.ComboBox
    Friend WithEvents TBFact As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LLCH1 As System.Windows.Forms.Label
    Friend WithEvents LLCH2 As System.Windows.Forms.Label
    Friend WithEvents Lab As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LVPE As System.Windows.Forms.Label
    Friend WithEvents LVFact As System.Windows.Forms.Label
    Friend WithEvents LVCH2 As System.Windows.Forms.Label
    Friend WithEvents LVCH1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
