<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class flog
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LLOG = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ButFile = New System.Windows.Forms.Button()
        Me.TBInterval = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LPING = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Babort
        '
        Me.Babort.Location = New System.Drawing.Point(2, 120)
        Me.Babort.Name = "Babort"
        Me.Babort.Size = New System.Drawing.Size(59, 23)
        Me.Babort.TabIndex = 68
        Me.Babort.Text = "ABORT"
        Me.Babort.UseVisualStyleBackColor = True
        '
        'Bsave
        '
        Me.Bsave.Location = New System.Drawing.Point(515, 120)
        Me.Bsave.Name = "Bsave"
        Me.Bsave.Size = New System.Drawing.Size(59, 23)
        Me.Bsave.TabIndex = 67
        Me.Bsave.Text = "SET"
        Me.Bsave.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(235, 120)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(91, 23)
        Me.Button1.TabIndex = 69
        Me.Button1.Text = "LOGGING OFF"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(346, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 20)
        Me.Label1.TabIndex = 70
        Me.Label1.Text = "LOGGING is :"
        '
        'LLOG
        '
        Me.LLOG.AutoSize = True
        Me.LLOG.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LLOG.Location = New System.Drawing.Point(472, 6)
        Me.LLOG.Name = "LLOG"
        Me.LLOG.Size = New System.Drawing.Size(48, 29)
        Me.LLOG.TabIndex = 71
        Me.LLOG.Text = "NA"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(182, 13)
        Me.Label3.TabIndex = 73
        Me.Label3.Text = "Logging to data file (click to change):"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 83)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(111, 13)
        Me.Label4.TabIndex = 74
        Me.Label4.Text = "Logging interval (sec):"
        '
        'ButFile
        '
        Me.ButFile.Location = New System.Drawing.Point(12, 46)
        Me.ButFile.Name = "ButFile"
        Me.ButFile.Size = New System.Drawing.Size(551, 23)
        Me.ButFile.TabIndex = 75
        Me.ButFile.Text = "LOGGING OFF"
        Me.ButFile.UseVisualStyleBackColor = True
        '
        'TBInterval
        '
        Me.TBInterval.Location = New System.Drawing.Point(129, 80)
        Me.TBInterval.Name = "TBInterval"
        Me.TBInterval.Size = New System.Drawing.Size(66, 20)
        Me.TBInterval.TabIndex = 76
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(220, 83)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(291, 13)
        Me.Label5.TabIndex = 77
        Me.Label5.Text = "NOTE: You can not log faster than the Controller Data Rate:"
        '
        'LPING
        '
        Me.LPING.AutoSize = True
        Me.LPING.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LPING.Location = New System.Drawing.Point(523, 83)
        Me.LPING.Name = "LPING"
        Me.LPING.Size = New System.Drawing.Size(24, 13)
        Me.LPING.TabIndex = 78
        Me.LPING.Text = "NA"
        '
        'flog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(575, 146)
        Me.Controls.Add(Me.LPING)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TBInterval)
        Me.Controls.Add(Me.ButFile)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LLOG)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Babort)
        Me.Controls.Add(Me.Bsave)
        Me.Name = "flog"
        Me.Text = "DATA LOGGING"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Babort As System.Windows.Forms.Button
    Friend WithEvents Bsave As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LLOG As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ButFile As System.Windows.Forms.Button
    Friend WithEvents TBInterval As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LPING As System.Windows.Forms.Label
End Class
