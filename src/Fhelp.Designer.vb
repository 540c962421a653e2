<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fhelp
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
        Me.Lsub = New System.Windows.Forms.Label()
        Me.TBHlp = New System.Windows.Forms.TextBox()
        Me.BUp = New System.Windows.Forms.Button()
        Me.BDn = New System.Windows.Forms.Button()
        Me.BClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Lsub
        '
        Me.Lsub.AutoSize = True
        Me.Lsub.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lsub.Location = New System.Drawing.Point(12, 9)
        Me.Lsub.Name = "Lsub"
        Me.Lsub.Size = New System.Drawing.Size(38, 16)
        Me.Lsub.TabIndex = 0
        Me.Lsub.Text = "GEN"
        '
        'TBHlp
        '
        Me.TBHlp.Location = New System.Drawing.Point(12, 32)
        Me.TBHlp.Multiline = True
        Me.TBHlp.Name = "TBHlp"
        Me.TBHlp.ReadOnly = True
        Me.TBHlp.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TBHlp.Size = New System.Drawing.Size(460, 300)
        Me.TBHlp.TabIndex = 1
        '
        'BUp
        '
        Me.BUp.Location = New System.Drawing.Point(12, 340)
        Me.BUp.Name = "BUp"
        Me.BUp.Size = New System.Drawing.Size(75, 23)
        Me.BUp.TabIndex = 2
        Me.BUp.Text = "UP"
        Me.BUp.UseVisualStyleBackColor = True
        '
        'BDn
        '
        Me.BDn.Location = New System.Drawing.Point(93, 340)
        Me.BDn.Name = "BDn"
        Me.BDn.Size = New System.Drawing.Size(75, 23)
        Me.BDn.TabIndex = 3
        Me.BDn.Text = "DOWN"
        Me.BDn.UseVisualStyleBackColor = True
        '
        'BClose
        '
        Me.BClose.Location = New System.Drawing.Point(397, 340)
        Me.BClose.Name = "BClose"
        Me.BClose.Size = New System.Drawing.Size(75, 23)
        Me.BClose.TabIndex = 4
        Me.BClose.Text = "CLOSE"
        Me.BClose.UseVisualStyleBackColor = True
        '
        'Fhelp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 371)
        Me.Controls.Add(Me.BClose)
        Me.Controls.Add(Me.BDn)
        Me.Controls.Add(Me.BUp)
        Me.Controls.Add(Me.TBHlp)
        Me.Controls.Add(Me.Lsub)
        Me.Name = "Fhelp"
        Me.Text = "Help"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lsub As System.Windows.Forms.Label
    Friend WithEvents TBHlp As System.Windows.Forms.TextBox
    Friend WithEvents BUp As System.Windows.Forms.Button
    Friend WithEvents BDn As System.Windows.Forms.Button
    Friend WithEvents BClose As System.Windows.Forms.Button
End Class
