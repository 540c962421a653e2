<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FDIO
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
        Me.LDI = New System.Windows.Forms.Label()
        Me.LDO = New System.Windows.Forms.Label()
        Me.LDA = New System.Windows.Forms.Label()
        Me.BDI1 = New System.Windows.Forms.Button()
        Me.BDI2 = New System.Windows.Forms.Button()
        Me.BDI3 = New System.Windows.Forms.Button()
        Me.BDI4 = New System.Windows.Forms.Button()
        Me.BDI5 = New System.Windows.Forms.Button()
        Me.BDI6 = New System.Windows.Forms.Button()
        Me.BDI7 = New System.Windows.Forms.Button()
        Me.BDI8 = New System.Windows.Forms.Button()
        Me.BDO1 = New System.Windows.Forms.Button()
        Me.BDO2 = New System.Windows.Forms.Button()
        Me.BDO3 = New System.Windows.Forms.Button()
        Me.BDO4 = New System.Windows.Forms.Button()
        Me.BDO5 = New System.Windows.Forms.Button()
        Me.BDO6 = New System.Windows.Forms.Button()
        Me.BDO7 = New System.Windows.Forms.Button()
        Me.BDO8 = New System.Windows.Forms.Button()
        Me.BDA1 = New System.Windows.Forms.Button()
        Me.BDA2 = New System.Windows.Forms.Button()
        Me.BDA3 = New System.Windows.Forms.Button()
        Me.BDA4 = New System.Windows.Forms.Button()
        Me.BDA5 = New System.Windows.Forms.Button()
        Me.BDA6 = New System.Windows.Forms.Button()
        Me.BDA7 = New System.Windows.Forms.Button()
        Me.BDA8 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LDI
        '
        Me.LDI.AutoSize = True
        Me.LDI.Location = New System.Drawing.Point(32, 9)
        Me.LDI.Name = "LDI"
        Me.LDI.Size = New System.Drawing.Size(60, 13)
        Me.LDI.TabIndex = 0
        Me.LDI.Text = "INPUTS"
        '
        'LDO
        '
        Me.LDO.AutoSize = True
        Me.LDO.Location = New System.Drawing.Point(138, 9)
        Me.LDO.Name = "LDO"
        Me.LDO.Size = New System.Drawing.Size(60, 13)
        Me.LDO.TabIndex = 1
        Me.LDO.Text = "OUTPUTS"
        '
        'LDA
        '
        Me.LDA.AutoSize = True
        Me.LDA.Location = New System.Drawing.Point(244, 9)
        Me.LDA.Name = "LDA"
        Me.LDA.Size = New System.Drawing.Size(60, 13)
        Me.LDA.TabIndex = 2
        Me.LDA.Text = "AUTO"
        '
        'BDI1
        '
        Me.BDI1.Location = New System.Drawing.Point(12, 28)
        Me.BDI1.Name = "BDI1"
        Me.BDI1.Size = New System.Drawing.Size(100, 23)
        Me.BDI1.TabIndex = 3
        Me.BDI1.Text = "DI 1"
        Me.BDI1.UseVisualStyleBackColor = True
        '
        'BDI2
        '
        Me.BDI2.Location = New System.Drawing.Point(12, 57)
        Me.BDI2.Name = "BDI2"
        Me.BDI2.Size = New System.Drawing.Size(100, 23)
        Me.BDI2.TabIndex = 4
        Me.BDI2.Text = "DI 2"
        Me.BDI2.UseVisualStyleBackColor = True
        '
        'BDI3
        '
        Me.BDI3.Location = New System.Drawing.Point(12, 86)
        Me.BDI3.Name = "BDI3"
        Me.BDI3.Size = New System.Drawing.Size(100, 23)
        Me.BDI3.TabIndex = 5
        Me.BDI3.Text = "DI 3"
        Me.BDI3.UseVisualStyleBackColor = True
        '
        'BDI4
        '
        Me.BDI4.Location = New System.Drawing.Point(12, 115)
        Me.BDI4.Name = "BDI4"
        Me.BDI4.Size = New System.Drawing.Size(100, 23)
        Me.BDI4.TabIndex = 6
        Me.BDI4.Text = "DI 4"
        Me.BDI4.UseVisualStyleBackColor = True
        '
        'BDI5
        '
        Me.BDI5.Location = New System.Drawing.Point(12, 144)
        Me.BDI5.Name = "BDI5"
        Me.BDI5.Size = New System.Drawing.Size(100, 23)
        Me.BDI5.TabIndex = 7
        Me.BDI5.Text = "DI 5"
        Me.BDI5.UseVisualStyleBackColor = True
        '
        'BDI6
        '
        Me.BDI6.Location = New System.Drawing.Point(12, 173)
        Me.BDI6.Name = "BDI6"
        Me.BDI6.Size = New System.Drawing.Size(100, 23)
        Me.BDI6.TabIndex = 8
        Me.BDI6.Text = "DI 6"
        Me.BDI6.UseVisualStyleBackColor = True
        '
        'BDI7
        '
        Me.BDI7.Location = New System.Drawing.Point(12, 202)
        Me.BDI7.Name = "BDI7"
        Me.BDI7.Size = New System.Drawing.Size(100, 23)
        Me.BDI7.TabIndex = 9
        Me.BDI7.Text = "DI 7"
        Me.BDI7.UseVisualStyleBackColor = True
        '
        'BDI8
        '
        Me.BDI8.Location = New System.Drawing.Point(12, 231)
        Me.BDI8.Name = "BDI8"
        Me.BDI8.Size = New System.Drawing.Size(100, 23)
        Me.BDI8.TabIndex = 10
        Me.BDI8.Text = "DI 8"
        Me.BDI8.UseVisualStyleBackColor = True
        '
        'BDO1
        '
        Me.BDO1.Location = New System.Drawing.Point(118, 28)
        Me.BDO1.Name = "BDO1"
        Me.BDO1.Size = New System.Drawing.Size(100, 23)
        Me.BDO1.TabIndex = 11
        Me.BDO1.Text = "DO 1"
        Me.BDO1.UseVisualStyleBackColor = True
        '
        'BDO2
        '
        Me.BDO2.Location = New System.Drawing.Point(118, 57)
        Me.BDO2.Name = "BDO2"
        Me.BDO2.Size = New System.Drawing.Size(100, 23)
        Me.BDO2.TabIndex = 12
        Me.BDO2.Text = "DO 2"
        Me.BDO2.UseVisualStyleBackColor = True
        '
        'BDO3
        '
        Me.BDO3.Location = New System.Drawing.Point(118, 86)
        Me.BDO3.Name = "BDO3"
        Me.BDO3.Size = New System.Drawing.Size(100, 23)
        Me.BDO3.TabIndex = 13
        Me.BDO3.Text = "DO 3"
        Me.BDO3.UseVisualStyleBackColor = True
        '
        'BDO4
        '
        Me.BDO4.Location = New System.Drawing.Point(118, 115)
        Me.BDO4.Name = "BDO4"
        Me.BDO4.Size = New System.Drawing.Size(100, 23)
        Me.BDO4.TabIndex = 14
        Me.BDO4.Text = "DO 4"
        Me.BDO4.UseVisualStyleBackColor = True
        '
        'BDO5
        '
        Me.BDO5.Location = New System.Drawing.Point(118, 144)
        Me.BDO5.Name = "BDO5"
        Me.BDO5.Size = New System.Drawing.Size(100, 23)
        Me.BDO5.TabIndex = 15
        Me.BDO5.Text = "DO 5"
        Me.BDO5.UseVisualStyleBackColor = True
        '
        'BDO6
        '
        Me.BDO6.Location = New System.Drawing.Point(118, 173)
        Me.BDO6.Name = "BDO6"
        Me.BDO6.Size = New System.Drawing.Size(100, 23)
        Me.BDO6.TabIndex = 16
        Me.BDO6.Text = "DO 6"
        Me.BDO6.UseVisualStyleBackColor = True
        '
        'BDO7
        '
        Me.BDO7.Location = New System.Drawing.Point(118, 202)
        Me.BDO7.Name = "BDO7"
        Me.BDO7.Size = New System.Drawing.Size(100, 23)
        Me.BDO7.TabIndex = 17
        Me.BDO7.Text = "DO 7"
        Me.BDO7.UseVisualStyleBackColor = True
        '
        'BDO8
        '
        Me.BDO8.Location = New System.Drawing.Point(118, 231)
        Me.BDO8.Name = "BDO8"
        Me.BDO8.Size = New System.Drawing.Size(100, 23)
        Me.BDO8.TabIndex = 18
        Me.BDO8.Text = "DO 8"
        Me.BDO8.UseVisualStyleBackColor = True
        '
        'BDA1
        '
        Me.BDA1.Location = New System.Drawing.Point(224, 28)
        Me.BDA1.Name = "BDA1"
        Me.BDA1.Size = New System.Drawing.Size(100, 23)
        Me.BDA1.TabIndex = 19
        Me.BDA1.Text = "AUTO 1"
        Me.BDA1.UseVisualStyleBackColor = True
        '
        'BDA2
        '
        Me.BDA2.Location = New System.Drawing.Point(224, 57)
        Me.BDA2.Name = "BDA2"
        Me.BDA2.Size = New System.Drawing.Size(100, 23)
        Me.BDA2.TabIndex = 20
        Me.BDA2.Text = "AUTO 2"
        Me.BDA2.UseVisualStyleBackColor = True
        '
        'BDA3
        '
        Me.BDA3.Location = New System.Drawing.Point(224, 86)
        Me.BDA3.Name = "BDA3"
        Me.BDA3.Size = New System.Drawing.Size(100, 23)
        Me.BDA3.TabIndex = 21
        Me.BDA3.Text = "AUTO 3"
        Me.BDA3.UseVisualStyleBackColor = True
        '
        'BDA4
        '
        Me.BDA4.Location = New System.Drawing.Point(224, 115)
        Me.BDA4.Name = "BDA4"
        Me.BDA4.Size = New System.Drawing.Size(100, 23)
        Me.BDA4.TabIndex = 22
        Me.BDA4.Text = "AUTO 4"
        Me.BDA4.UseVisualStyleBackColor = True
        '
        'BDA5
        '
        Me.BDA5.Location = New System.Drawing.Point(224, 144)
        Me.BDA5.Name = "BDA5"
        Me.BDA5.Size = New System.Drawing.Size(100, 23)
        Me.BDA5.TabIndex = 23
        Me.BDA5.Text = "AUTO 5"
        Me.BDA5.UseVisualStyleBackColor = True
        '
        'BDA6
        '
        Me.BDA6.Location = New System.Drawing.Point(224, 173)
        Me.BDA6.Name = "BDA6"
        Me.BDA6.Size = New System.Drawing.Size(100, 23)
        Me.BDA6.TabIndex = 24
        Me.BDA6.Text = "AUTO 6"
        Me.BDA6.UseVisualStyleBackColor = True
        '
        'BDA7
        '
        Me.BDA7.Location = New System.Drawing.Point(224, 202)
        Me.BDA7.Name = "BDA7"
        Me.BDA7.Size = New System.Drawing.Size(100, 23)
        Me.BDA7.TabIndex = 25
        Me.BDA7.Text = "AUTO 7"
        Me.BDA7.UseVisualStyleBackColor = True
        '
        'BDA8
        '
        Me.BDA8.Location = New System.Drawing.Point(224, 231)
        Me.BDA8.Name = "BDA8"
        Me.BDA8.Size = New System.Drawing.Size(100, 23)
        Me.BDA8.TabIndex = 26
        Me.BDA8.Text = "AUTO 8"
        Me.BDA8.UseVisualStyleBackColor = True
        '
        'FDIO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(336, 266)
        Me.Controls.Add(Me.BDA8)
        Me.Controls.Add(Me.BDA7)
        Me.Controls.Add(Me.BDA6)
        Me.Controls.Add(Me.BDA5)
        Me.Controls.Add(Me.BDA4)
        Me.Controls.Add(Me.BDA3)
        Me.Controls.Add(Me.BDA2)
        Me.Controls.Add(Me.BDA1)
        Me.Controls.Add(Me.BDO8)
        Me.Controls.Add(Me.BDO7)
        Me.Controls.Add(Me.BDO6)
        Me.Controls.Add(Me.BDO5)
        Me.Controls.Add(Me.BDO4)
        Me.Controls.Add(Me.BDO3)
        Me.Controls.Add(Me.BDO2)
        Me.Controls.Add(Me.BDO1)
        Me.Controls.Add(Me.BDI8)
        Me.Controls.Add(Me.BDI7)
        Me.Controls.Add(Me.BDI6)
        Me.Controls.Add(Me.BDI5)
        Me.Controls.Add(Me.BDI4)
        Me.Controls.Add(Me.BDI3)
        Me.Controls.Add(Me.BDI2)
        Me.Controls.Add(Me.BDI1)
        Me.Controls.Add(Me.LDA)
        Me.Controls.Add(Me.LDO)
        Me.Controls.Add(Me.LDI)
        Me.Name = "FDIO"
        Me.Text = "Digital Inputs / Outputs"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LDI As System.Windows.Forms.Label
    Friend WithEvents LDO As System.Windows.Forms.Label
    Friend WithEvents LDA As System.Windows.Forms.Label
    Friend WithEvents BDI1 As System.Windows.Forms.Button
    Friend WithEvents BDI2 As System.Windows.Forms.Button
    Friend WithEvents BDI3 As System.Windows.Forms.Button
    Friend WithEvents BDI4 As System.Windows.Forms.Button
    Friend WithEvents BDI5 As System.Windows.Forms.Button
    Friend WithEvents BDI6 As System.Windows.Forms.Button
    Friend WithEvents BDI7 As System.Windows.Forms.Button
    Friend WithEvents BDI8 As System.Windows.Forms.Button
    Friend WithEvents BDO1 As System.Windows.Forms.Button
    Friend WithEvents BDO2 As System.Windows.Forms.Button
    Friend WithEvents BDO3 As System.Windows.Forms.Button
    Friend WithEvents BDO4 As System.Windows.Forms.Button
    Friend WithEvents BDO5 As System.Windows.Forms.Button
    Friend WithEvents BDO6 As System.Windows.Forms.Button
    Friend WithEvents BDO7 As System.Windows.Forms.Button
    Friend WithEvents BDO8 As System.Windows.Forms.Button
    Friend WithEvents BDA1 As System.Windows.Forms.Button
    Friend WithEvents BDA2 As System.Windows.Forms.Button
    Friend WithEvents BDA3 As System.Windows.Forms.Button
    Friend WithEvents BDA4 As System.Windows.Forms.Button
    Friend WithEvents BDA5 As System.Windows.Forms.Button
    Friend WithEvents BDA6 As System.Windows.Forms.Button
    Friend WithEvents BDA7 As System.Windows.Forms.Button
    Friend WithEvents BDA8 As System.Windows.Forms.Button
End Class
