<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frem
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
        Me.CBRon = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lv = New System.Windows.Forms.Label()
        Me.BV8 = New System.Windows.Forms.Button()
        Me.BV7 = New System.Windows.Forms.Button()
        Me.BV6 = New System.Windows.Forms.Button()
        Me.BV3 = New System.Windows.Forms.Button()
        Me.BV4 = New System.Windows.Forms.Button()
        Me.BV5 = New System.Windows.Forms.Button()
        Me.BV1 = New System.Windows.Forms.Button()
        Me.BV2 = New System.Windows.Forms.Button()
        Me.LV8 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Bset = New System.Windows.Forms.Button()
        Me.Bhelp = New System.Windows.Forms.Button()
        Me.Babort = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Cbox = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'CBRon
        '
        Me.CBRon.AutoSize = True
        Me.CBRon.Location = New System.Drawing.Point(198, 11)
        Me.CBRon.Name = "CBRon"
        Me.CBRon.Size = New System.Drawing.Size(82, 17)
        Me.CBRon.TabIndex = 0
        Me.CBRon.Text = "Remote ON"
        Me.CBRon.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Cannel:"
        '
        'Lv
        '
        Me.Lv.AutoSize = True
        Me.Lv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lv.Location = New System.Drawing.Point(27, 38)
        Me.Lv.Name = "Lv"
        Me.Lv.Size = New System.Drawing.Size(40, 13)
        Me.Lv.TabIndex = 3
        Me.Lv.Text = "___ V"
        '
        'BV8
        '
        Me.BV8.Location = New System.Drawing.Point(15, 57)
        Me.BV8.Name = "BV8"
        Me.BV8.Size = New System.Drawing.Size(52, 23)
        Me.BV8.TabIndex = 4
        Me.BV8.Text = "Set V8"
        Me.BV8.UseVisualStyleBackColor = True
        '
        'BV7
        '
        Me.BV7.Location = New System.Drawing.Point(15, 85)
        Me.BV7.Name = "BV7"
        Me.BV7.Size = New System.Drawing.Size(52, 23)
        Me.BV7.TabIndex = 5
        Me.BV7.Text = "Set V7"
        Me.BV7.UseVisualStyleBackColor = True
        '
        'BV6
        '
        Me.BV6.Location = New System.Drawing.Point(15, 113)
        Me.BV6.Name = "BV6"
        Me.BV6.Size = New System.Drawing.Size(52, 23)
        Me.BV6.TabIndex = 6
        Me.BV6.Text = "Set V6"
        Me.BV6.UseVisualStyleBackColor = True
        '
        'BV3
        '
        Me.BV3.Location = New System.Drawing.Point(15, 197)
        Me.BV3.Name = "BV3"
        Me.BV3.Size = New System.Drawing.Size(52, 23)
        Me.BV3.TabIndex = 9
        Me.BV3.Text = "Set V3"
        Me.BV3.UseVisualStyleBackColor = True
        '
        'BV4
        '
        Me.BV4.Location = New System.Drawing.Point(15, 169)
        Me.BV4.Name = "BV4"
        Me.BV4.Size = New System.Drawing.Size(52, 23)
        Me.BV4.TabIndex = 8
        Me.BV4.Text = "Set V4"
        Me.BV4.UseVisualStyleBackColor = True
        '
        'BV5
        '
        Me.BV5.Location = New System.Drawing.Point(15, 141)
        Me.BV5.Name = "BV5"
        Me.BV5.Size = New System.Drawing.Size(52, 23)
        Me.BV5.TabIndex = 7
        Me.BV5.Text = "Set V5"
        Me.BV5.UseVisualStyleBackColor = True
        '
        'BV1
        '
        Me.BV1.Location = New System.Drawing.Point(15, 253)
        Me.BV1.Name = "BV1"
        Me.BV1.Size = New System.Drawing.Size(52, 23)
        Me.BV1.TabIndex = 11
        Me.BV1.Text = "V OFF"
        Me.BV1.UseVisualStyleBackColor = True
        '
        'BV2
        '
        Me.BV2.Location = New System.Drawing.Point(15, 225)
        Me.BV2.Name = "BV2"
        Me.BV2.Size = New System.Drawing.Size(52, 23)
        Me.BV2.TabIndex = 10
        Me.BV2.Text = "Set V2"
        Me.BV2.UseVisualStyleBackColor = True
        '
        'LV8
        '
        Me.LV8.AutoSize = True
        Me.LV8.Location = New System.Drawing.Point(84, 62)
        Me.LV8.Name = "LV8"
        Me.LV8.Size = New System.Drawing.Size(29, 13)
        Me.LV8.TabIndex = 12
        Me.LV8.Text = "TBD"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(84, 90)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "TBD"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(84, 118)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 13)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "TBD"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(84, 146)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 13)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Throttle SP UP"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(84, 174)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(98, 13)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Throttle SP DOWN"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(84, 202)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(66, 13)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Load SP UP"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(84, 230)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(86, 13)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Load SP DOWN"
        '
        'Bset
        '
        Me.Bset.Location = New System.Drawing.Point(239, 325)
        Me.Bset.Name = "Bset"
        Me.Bset.Size = New System.Drawing.Size(52, 23)
        Me.Bset.TabIndex = 20
        Me.Bset.Text = "SET"
        Me.Bset.UseVisualStyleBackColor = True
        '
        'Bhelp
        '
        Me.Bhelp.Location = New System.Drawing.Point(118, 325)
        Me.Bhelp.Name = "Bhelp"
        Me.Bhelp.Size = New System.Drawing.Size(52, 23)
        Me.Bhelp.TabIndex = 21
        Me.Bhelp.Text = "HELP"
        Me.Bhelp.UseVisualStyleBackColor = True
        '
        'Babort
        '
        Me.Babort.Location = New System.Drawing.Point(3, 325)
        Me.Babort.Name = "Babort"
        Me.Babort.Size = New System.Drawing.Size(52, 23)
        Me.Babort.TabIndex = 22
        Me.Babort.Text = "ABORT"
        Me.Babort.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(89, 38)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(70, 13)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "FUNCTION"
        '
        'Cbox
        '
        Me.Cbox.FormattingEnabled = True
        Me.Cbox.Location = New System.Drawing.Point(61, 7)
        Me.Cbox.Name = "Cbox"
        Me.Cbox.Size = New System.Drawing.Size(121, 21)
        Me.Cbox.TabIndex = 24
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 282)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(268, 39)
        Me.Label10.TabIndex = 25
        Me.Label10.Text = "Select Channel then press a REMOTE button and click" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the SET buttons next" & _
            " to the desaired FUNCTION. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Click Set OFF when no RE" & _
            "MOTE button is pressed. "
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(84, 258)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(174, 13)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "Voltage when NO button is pressed"
        '
        'Frem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 349)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Cbox)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Babort)
        Me.Controls.Add(Me.Bhelp)
        Me.Controls.Add(Me.Bset)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LV8)
        Me.Controls.Add(Me.BV1)
        Me.Controls.Add(Me.BV2)
        Me.Controls.Add(Me.BV3)
        Me.Controls.Add(Me.BV4)
        Me.Controls.Add(Me.BV5)
        Me.Controls.Add(Me.BV6)
        Me.Controls.Add(Me.BV7)
        Me.Controls.Add(Me.BV8)
        Me.Controls.Add(Me.Lv)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CBRon)
        Me.Name = "Frem"
        Me.Text = "Remote Control Setup"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CBRon As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Lv As System.Windows.Forms.Label
    Friend WithEvents BV8 As System.Windows.Forms.Button
    Friend WithEvents BV7 As System.Windows.Forms.Button
    Friend WithEvents BV6 As System.Windows.Forms.Button
    Friend WithEvents BV3 As System.Windows.Forms.Button
    Friend WithEvents BV4 As System.Windows.Forms.Button
    Friend WithEvents BV5 As System.Windows.Forms.Button
    Friend WithEvents BV1 As System.Windows.Forms.Button
    Friend WithEvents BV2 As System.Windows.Forms.Button
    Friend WithEvents LV8 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Bset As System.Windows.Forms.Button
    Friend WithEvents Bhelp As System.Windows.Forms.Button
    Friend WithEvents Babort As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Cbox As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
