<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F3D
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
        Me.Lx = New System.Windows.Forms.Label()
        Me.Ly = New System.Windows.Forms.Label()
        Me.Lz = New System.Windows.Forms.Label()
        Me.LBx = New System.Windows.Forms.ListBox()
        Me.LBy = New System.Windows.Forms.ListBox()
        Me.LBz = New System.Windows.Forms.ListBox()
        Me.PB3D = New System.Windows.Forms.PictureBox()
        CType(Me.PB3D, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Lx
        '
        Me.Lx.AutoSize = True
        Me.Lx.Location = New System.Drawing.Point(12, 9)
        Me.Lx.Name = "Lx"
        Me.Lx.Size = New System.Drawing.Size(14, 13)
        Me.Lx.TabIndex = 0
        Me.Lx.Text = "X"
        '
        'LBx
        '
        Me.LBx.FormattingEnabled = True
        Me.LBx.Location = New System.Drawing.Point(12, 25)
        Me.LBx.Name = "LBx"
        Me.LBx.Size = New System.Drawing.Size(150, 108)
        Me.LBx.TabIndex = 1
        '
        'Ly
        '
        Me.Ly.AutoSize = True
        Me.Ly.Location = New System.Drawing.Point(12, 144)
        Me.Ly.Name = "Ly"
        Me.Ly.Size = New System.Drawing.Size(14, 13)
        Me.Ly.TabIndex = 2
        Me.Ly.Text = "Y"
        '
        'LBy
        '
        Me.LBy.FormattingEnabled = True
        Me.LBy.Location = New System.Drawing.Point(12, 160)
        Me.LBy.Name = "LBy"
        Me.LBy.Size = New System.Drawing.Size(150, 108)
        Me.LBy.TabIndex = 3
        '
        'Lz
        '
        Me.Lz.AutoSize = True
        Me.Lz.Location = New System.Drawing.Point(12, 279)
        Me.Lz.Name = "Lz"
        Me.Lz.Size = New System.Drawing.Size(14, 13)
        Me.Lz.TabIndex = 4
        Me.Lz.Text = "Z"
        '
        'LBz
        '
        Me.LBz.FormattingEnabled = True
        Me.LBz.Location = New System.Drawing.Point(12, 295)
        Me.LBz.Name = "LBz"
        Me.LBz.Size = New System.Drawing.Size(150, 108)
        Me.LBz.TabIndex = 5
        '
        'PB3D
        '
        Me.PB3D.BackColor = System.Drawing.Color.White
        Me.PB3D.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB3D.Location = New System.Drawing.Point(174, 9)
        Me.PB3D.Name = "PB3D"
        Me.PB3D.Size = New System.Drawing.Size(500, 400)
        Me.PB3D.TabIndex = 6
        Me.PB3D.TabStop = False
        '
        'F3D
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(686, 421)
        Me.Controls.Add(Me.PB3D)
        Me.Controls.Add(Me.LBz)
        Me.Controls.Add(Me.Lz)
        Me.Controls.Add(Me.LBy)
        Me.Controls.Add(Me.Ly)
        Me.Controls.Add(Me.LBx)
        Me.Controls.Add(Me.Lx)
        Me.Name = "F3D"
        Me.Text = "3D Plot"
        CType(Me.PB3D, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lx As System.Windows.Forms.Label
    Friend WithEvents Ly As System.Windows.Forms.Label
    Friend WithEvents Lz As System.Windows.Forms.Label
    Friend WithEvents LBx As System.Windows.Forms.ListBox
    Friend WithEvents LBy As System.Windows.Forms.ListBox
    Friend WithEvents LBz As System.Windows.Forms.ListBox
    Friend WithEvents PB3D As System.Windows.Forms.PictureBox
End Class
