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
        Me.Lxr = New System.Windows.Forms.Label()
        Me.TBxmn = New System.Windows.Forms.TextBox()
        Me.TBxmx = New System.Windows.Forms.TextBox()
        Me.Lyr = New System.Windows.Forms.Label()
        Me.TBymn = New System.Windows.Forms.TextBox()
        Me.TBymx = New System.Windows.Forms.TextBox()
        Me.Lth = New System.Windows.Forms.Label()
        Me.TRth = New System.Windows.Forms.TrackBar()
        Me.Lph = New System.Windows.Forms.Label()
        Me.TRph = New System.Windows.Forms.TrackBar()
        Me.BStart = New System.Windows.Forms.Button()
        Me.BClr = New System.Windows.Forms.Button()
        Me.BSav = New System.Windows.Forms.Button()
        CType(Me.PB3D, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TRth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TRph, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'Lxr
        '
        Me.Lxr.AutoSize = True
        Me.Lxr.Location = New System.Drawing.Point(12, 420)
        Me.Lxr.Name = "Lxr"
        Me.Lxr.TabIndex = 7
        Me.Lxr.Text = "X min / max"
        '
        'TBxmn
        '
        Me.TBxmn.Location = New System.Drawing.Point(90, 417)
        Me.TBxmn.Name = "TBxmn"
        Me.TBxmn.Size = New System.Drawing.Size(60, 20)
        Me.TBxmn.TabIndex = 8
        Me.TBxmn.Text = "0"
        '
        'TBxmx
        '
        Me.TBxmx.Location = New System.Drawing.Point(156, 417)
        Me.TBxmx.Name = "TBxmx"
        Me.TBxmx.Size = New System.Drawing.Size(60, 20)
        Me.TBxmx.TabIndex = 9
        Me.TBxmx.Text = "100"
        '
        'Lyr
        '
        Me.Lyr.AutoSize = True
        Me.Lyr.Location = New System.Drawing.Point(12, 446)
        Me.Lyr.Name = "Lyr"
        Me.Lyr.TabIndex = 10
        Me.Lyr.Text = "Y min / max"
        '
        'TBymn
        '
        Me.TBymn.Location = New System.Drawing.Point(90, 443)
        Me.TBymn.Name = "TBymn"
        Me.TBymn.Size = New System.Drawing.Size(60, 20)
        Me.TBymn.TabIndex = 11
        Me.TBymn.Text = "0"
        '
        'TBymx
        '
        Me.TBymx.Location = New System.Drawing.Point(156, 443)
        Me.TBymx.Name = "TBymx"
        Me.TBymx.Size = New System.Drawing.Size(60, 20)
        Me.TBymx.TabIndex = 12
        Me.TBymx.Text = "100"
        '
        'Lth
        '
        Me.Lth.AutoSize = True
        Me.Lth.Location = New System.Drawing.Point(230, 420)
        Me.Lth.Name = "Lth"
        Me.Lth.TabIndex = 13
        Me.Lth.Text = "Turn"
        '
        'TRth
        '
        Me.TRth.Location = New System.Drawing.Point(270, 415)
        Me.TRth.Maximum = 314
        Me.TRth.Minimum = -314
        Me.TRth.Name = "TRth"
        Me.TRth.Size = New System.Drawing.Size(200, 45)
        Me.TRth.TabIndex = 14
        Me.TRth.TickFrequency = 30
        Me.TRth.Value = 30
        '
        'Lph
        '
        Me.Lph.AutoSize = True
        Me.Lph.Location = New System.Drawing.Point(230, 466)
        Me.Lph.Name = "Lph"
        Me.Lph.TabIndex = 15
        Me.Lph.Text = "Tilt"
        '
        'TRph
        '
        Me.TRph.Location = New System.Drawing.Point(270, 461)
        Me.TRph.Maximum = 157
        Me.TRph.Minimum = -157
        Me.TRph.Name = "TRph"
        Me.TRph.Size = New System.Drawing.Size(200, 45)
        Me.TRph.TabIndex = 16
        Me.TRph.TickFrequency = 30
        Me.TRph.Value = 20
        '
        'BStart
        '
        Me.BStart.Location = New System.Drawing.Point(490, 415)
        Me.BStart.Name = "BStart"
        Me.BStart.Size = New System.Drawing.Size(75, 23)
        Me.BStart.TabIndex = 17
        Me.BStart.Text = "START"
        Me.BStart.UseVisualStyleBackColor = True
        '
        'BClr
        '
        Me.BClr.Location = New System.Drawing.Point(490, 444)
        Me.BClr.Name = "BClr"
        Me.BClr.Size = New System.Drawing.Size(75, 23)
        Me.BClr.TabIndex = 18
        Me.BClr.Text = "CLEAR"
        Me.BClr.UseVisualStyleBackColor = True
        '
        'BSav
        '
        Me.BSav.Location = New System.Drawing.Point(490, 473)
        Me.BSav.Name = "BSav"
        Me.BSav.Size = New System.Drawing.Size(75, 23)
        Me.BSav.TabIndex = 19
        Me.BSav.Text = "SAVE"
        Me.BSav.UseVisualStyleBackColor = True
        '
        'F3D
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(686, 510)
        Me.Controls.Add(Me.BSav)
        Me.Controls.Add(Me.BClr)
        Me.Controls.Add(Me.BStart)
        Me.Controls.Add(Me.TRph)
        Me.Controls.Add(Me.Lph)
        Me.Controls.Add(Me.TRth)
        Me.Controls.Add(Me.Lth)
        Me.Controls.Add(Me.TBymx)
        Me.Controls.Add(Me.TBymn)
        Me.Controls.Add(Me.Lyr)
        Me.Controls.Add(Me.TBxmx)
        Me.Controls.Add(Me.TBxmn)
        Me.Controls.Add(Me.Lxr)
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
        CType(Me.TRth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TRph, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents Lxr As System.Windows.Forms.Label
    Friend WithEvents TBxmn As System.Windows.Forms.TextBox
    Friend WithEvents TBxmx As System.Windows.Forms.TextBox
    Friend WithEvents Lyr As System.Windows.Forms.Label
    Friend WithEvents TBymn As System.Windows.Forms.TextBox
    Friend WithEvents TBymx As System.Windows.Forms.TextBox
    Friend WithEvents Lth As System.Windows.Forms.Label
    Friend WithEvents TRth As System.Windows.Forms.TrackBar
    Friend WithEvents Lph As System.Windows.Forms.Label
    Friend WithEvents TRph As System.Windows.Forms.TrackBar
    Friend WithEvents BStart As System.Windows.Forms.Button
    Friend WithEvents BClr As System.Windows.Forms.Button
    Friend WithEvents BSav As System.Windows.Forms.Button
End Class
