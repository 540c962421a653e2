<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FOL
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
        Me.TBMsg = New System.Windows.Forms.TextBox()
        Me.TBSend = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'TBMsg
        '
        Me.TBMsg.BackColor = System.Drawing.Color.Black
        Me.TBMsg.ForeColor = System.Drawing.Color.Gold
        Me.TBMsg.Location = New System.Drawing.Point(3, 12)
        Me.TBMsg.Multiline = True
        Me.TBMsg.Name = "TBMsg"
        Me.TBMsg.Size = New System.Drawing.Size(411, 200)
        Me.TBMsg.TabIndex = 5
        '
        'TBSend
        '
        Me.TBSend.Location = New System.Drawing.Point(4, 219)
        Me.TBSend.Name = "TBSend"
        Me.TBSend.Size = New System.Drawing.Size(338, 20)
        Me.TBSend.TabIndex = 4
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(353, 219)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(58, 23)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "SEND"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'FOL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(415, 248)
        Me.ControlBox = False
        Me.Controls.Add(Me.TBMsg)
        Me.Controls.Add(Me.TBSend)
        Me.Controls.Add(Me.Button1)
        Me.Name = "FOL"
        Me.Text = "ONLINE MESSAGE: Type message and hit SEND"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TBMsg As System.Windows.Forms.TextBox
    Friend WithEvents TBSend As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
