<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fother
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
        Me.Cbox = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TBkp = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TBki = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TBkd = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TBmin = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Babort = New System.Windows.Forms.Button()
        Me.Bhelp = New System.Windows.Forms.Button()
        Me.Bset = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TBinc = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TBpre = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TBmax = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LLT = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Cbox
        '
        Me.Cbox.FormattingEnabled = True
        Me.Cbox.Location = New System.Drawing.Point(158, 12)
        Me.Cbox.Name = "Cbox"
        Me.Cbox.Size = New System.Drawing.Size(121, 21)
        Me.Cbox.TabIndex = 26
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(109, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 13)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "Cannel:"
        '
        'TBkp
        '
        Me.TBkp.Location = New System.Drawing.Point(64, 105)
        Me.TBkp.Name = "TBkp"
        Me.TBkp.Size = New System.Drawing.Size(55, 20)
        Me.TBkp.TabIndex = 27
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(-2, 108)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 13)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "Proportional:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(19, 134)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 13)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "Integral:"
        '
        'TBki
        '
        Me.TBki.Location = New System.Drawing.Point(64, 131)
        Me.TBki.Name = "TBki"
        Me.TBki.Size = New System.Drawing.Size(55, 20)
        Me.TBki.TabIndex = 29
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(2, 160)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 13)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "Differential:"
        '
        'TBkd
        '
        Me.TBkd.Location = New System.Drawing.Point(64, 157)
        Me.TBkd.Name = "TBkd"
        Me.TBkd.Size = New System.Drawing.Size(55, 20)
        Me.TBkd.TabIndex = 31
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(24, 45)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 13)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "Minimum"
        '
        'TBmin
        '
        Me.TBmin.Location = New System.Drawing.Point(18, 61)
        Me.TBmin.Name = "TBmin"
        Me.TBmin.Size = New System.Drawing.Size(55, 20)
        Me.TBmin.TabIndex = 33
        Me.ToolTip1.SetToolTip(Me.TBmin, "Minimum Control Value")
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(11, 188)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(265, 52)
        Me.Label10.TabIndex = 35
        Me.Label10.Text = "Select Channel and it's MIN and MAX control values" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Enter Increment i" & _
    "s +/- key step size, and Preset Values" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Load/Throttle will be" & _
    " adjusted to achieve the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "TARGET value entered in the control " & _
    "box.  "
        '
        'Babort
        '
        Me.Babort.Location = New System.Drawing.Point(2, 246)
        Me.Babort.Name = "Babort"
        Me.Babort.Size = New System.Drawing.Size(52, 23)
        Me.Babort.TabIndex = 38
        Me.Babort.Text = "ABORT"
        Me.Babort.UseVisualStyleBackColor = True
        '
        'Bhelp
        '
        Me.Bhelp.Location = New System.Drawing.Point(117, 246)
        Me.Bhelp.Name = "Bhelp"
        Me.Bhelp.Size = New System.Drawing.Size(52, 23)
        Me.Bhelp.TabIndex = 37
        Me.Bhelp.Text = "HELP"
        Me.Bhelp.UseVisualStyleBackColor = True
        '
        'Bset
        '
        Me.Bset.Location = New System.Drawing.Point(238, 246)
        Me.Bset.Name = "Bset"
        Me.Bset.Size = New System.Drawing.Size(52, 23)
        Me.Bset.TabIndex = 36
        Me.Bset.Text = "SET"
        Me.Bset.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(84, 45)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 13)
        Me.Label6.TabIndex = 40
        Me.Label6.Text = "Increment"
        '
        'TBinc
        '
        Me.TBinc.Location = New System.Drawing.Point(81, 61)
        Me.TBinc.Name = "TBinc"
        Me.TBinc.Size = New System.Drawing.Size(55, 20)
        Me.TBinc.TabIndex = 39
        Me.ToolTip1.SetToolTip(Me.TBinc, "Increment Value for +/- Buttons")
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(151, 45)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 13)
        Me.Label7.TabIndex = 42
        Me.Label7.Text = "Preset"
        '
        'TBpre
        '
        Me.TBpre.Location = New System.Drawing.Point(142, 61)
        Me.TBpre.Name = "TBpre"
        Me.TBpre.Size = New System.Drawing.Size(55, 20)
        Me.TBpre.TabIndex = 41
        Me.ToolTip1.SetToolTip(Me.TBpre, "Valule for ""Preset"" Button")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(205, 45)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(51, 13)
        Me.Label8.TabIndex = 44
        Me.Label8.Text = "Maximum"
        '
        'TBmax
        '
        Me.TBmax.Location = New System.Drawing.Point(203, 61)
        Me.TBmax.Name = "TBmax"
        Me.TBmax.Size = New System.Drawing.Size(55, 20)
        Me.TBmax.TabIndex = 43
        Me.ToolTip1.SetToolTip(Me.TBmax, "Maximum Control Value")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(122, 107)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(174, 65)
        Me.Label9.TabIndex = 45
        Me.Label9.Text = "Proportional Gain increases " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the rate of convergence. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Integ" & _
    "ral decreases residual error." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Differential gain red" & _
    "uces overshoot." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(30, 89)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(126, 13)
        Me.Label11.TabIndex = 46
        Me.Label11.Text = "PID Controller Gains:"
        '
        'LLT
        '
        Me.LLT.AutoSize = True
        Me.LLT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LLT.Location = New System.Drawing.Point(11, 13)
        Me.LLT.Name = "LLT"
        Me.LLT.Size = New System.Drawing.Size(57, 20)
        Me.LLT.TabIndex = 47
        Me.LLT.Text = "LOAD"
        '
        'Fother
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 270)
        Me.Controls.Add(Me.LLT)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TBmax)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TBpre)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TBinc)
        Me.Controls.Add(Me.Babort)
        Me.Controls.Add(Me.Bhelp)
        Me.Controls.Add(Me.Bset)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TBmin)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TBkd)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TBki)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TBkp)
        Me.Controls.Add(Me.Cbox)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Fother"
        Me.Text = "Select Control Channel"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Cbox As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TBkp As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TBki As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TBkd As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TBmin As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Babort As System.Windows.Forms.Button
    Friend WithEvents Bhelp As System.Windows.Forms.Button
    Friend WithEvents Bset As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TBinc As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TBpre As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TBmax As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LLT As System.Windows.Forms.Label
End Class
