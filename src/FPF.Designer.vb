<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FPF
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
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TBO = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TBP = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TBB = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TBU = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TBDB = New System.Windows.Forms.TextBox()
        Me.Gpf = New System.Windows.Forms.DataGridView()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Bhelp = New System.Windows.Forms.Button()
        Me.BAbrt = New System.Windows.Forms.Button()
        Me.Bprt = New System.Windows.Forms.Button()
        CType(Me.Gpf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(753, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(45, 13)
        Me.Label5.TabIndex = 119
        Me.Label5.Text = "OTHER"
        '
        'TBO
        '
        Me.TBO.Location = New System.Drawing.Point(801, 12)
        Me.TBO.Name = "TBO"
        Me.TBO.Size = New System.Drawing.Size(113, 20)
        Me.TBO.TabIndex = 114
        Me.TBO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(583, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 13)
        Me.Label4.TabIndex = 118
        Me.Label4.Text = "PART"
        '
        'TBP
        '
        Me.TBP.Location = New System.Drawing.Point(619, 12)
        Me.TBP.Name = "TBP"
        Me.TBP.Size = New System.Drawing.Size(113, 20)
        Me.TBP.TabIndex = 113
        Me.TBP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(405, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 13)
        Me.Label3.TabIndex = 117
        Me.Label3.Text = "BATCH"
        '
        'TBB
        '
        Me.TBB.Location = New System.Drawing.Point(449, 12)
        Me.TBB.Name = "TBB"
        Me.TBB.Size = New System.Drawing.Size(113, 20)
        Me.TBB.TabIndex = 112
        Me.TBB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(237, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 13)
        Me.Label2.TabIndex = 116
        Me.Label2.Text = "UNIT"
        '
        'TBU
        '
        Me.TBU.Location = New System.Drawing.Point(271, 12)
        Me.TBU.Name = "TBU"
        Me.TBU.Size = New System.Drawing.Size(113, 20)
        Me.TBU.TabIndex = 111
        Me.TBU.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(5, 15)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(64, 13)
        Me.Label13.TabIndex = 115
        Me.Label13.Text = "DATABASE"
        '
        'TBDB
        '
        Me.TBDB.Location = New System.Drawing.Point(68, 12)
        Me.TBDB.Name = "TBDB"
        Me.TBDB.Size = New System.Drawing.Size(151, 20)
        Me.TBDB.TabIndex = 110
        Me.TBDB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Gpf
        '
        Me.Gpf.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Gpf.Location = New System.Drawing.Point(14, 51)
        Me.Gpf.Name = "Gpf"
        Me.Gpf.Size = New System.Drawing.Size(896, 309)
        Me.Gpf.TabIndex = 120
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(449, 366)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(70, 23)
        Me.Button1.TabIndex = 124
        Me.Button1.Text = "CRYTERIA"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Bhelp
        '
        Me.Bhelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bhelp.Location = New System.Drawing.Point(662, 366)
        Me.Bhelp.Name = "Bhelp"
        Me.Bhelp.Size = New System.Drawing.Size(59, 23)
        Me.Bhelp.TabIndex = 123
        Me.Bhelp.Text = "HELP"
        Me.Bhelp.UseVisualStyleBackColor = True
        '
        'BAbrt
        '
        Me.BAbrt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BAbrt.Location = New System.Drawing.Point(858, 366)
        Me.BAbrt.Name = "BAbrt"
        Me.BAbrt.Size = New System.Drawing.Size(52, 23)
        Me.BAbrt.TabIndex = 122
        Me.BAbrt.Text = "EXIT"
        Me.BAbrt.UseVisualStyleBackColor = True
        '
        'Bprt
        '
        Me.Bprt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Bprt.Location = New System.Drawing.Point(756, 366)
        Me.Bprt.Name = "Bprt"
        Me.Bprt.Size = New System.Drawing.Size(49, 23)
        Me.Bprt.TabIndex = 121
        Me.Bprt.Text = "PRINT"
        Me.Bprt.UseVisualStyleBackColor = True
        '
        'FPF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(921, 389)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Bhelp)
        Me.Controls.Add(Me.BAbrt)
        Me.Controls.Add(Me.Bprt)
        Me.Controls.Add(Me.Gpf)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TBO)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TBP)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TBB)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TBU)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TBDB)
        Me.Name = "FPF"
        Me.Text = "PRODUCTION TEST FAILURE REPORT"
        CType(Me.Gpf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TBO As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TBP As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TBB As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TBU As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TBDB As System.Windows.Forms.TextBox
    Friend WithEvents Gpf As System.Windows.Forms.DataGridView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Bhelp As System.Windows.Forms.Button
    Friend WithEvents BAbrt As System.Windows.Forms.Button
    Friend WithEvents Bprt As System.Windows.Forms.Button
End Class
