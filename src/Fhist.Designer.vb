<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fhist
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
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CB4 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CB3 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CB2 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CB1 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CB8 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CB7 = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CB6 = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CB5 = New System.Windows.Forms.ComboBox()
        Me.CBGrid1 = New System.Windows.Forms.CheckBox()
        Me.Babort = New System.Windows.Forms.Button()
        Me.Bsave = New System.Windows.Forms.Button()
        Me.TBT1 = New System.Windows.Forms.TextBox()
        Me.CBGrid2 = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CBSep = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TBT2 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(44, 11)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 13)
        Me.Label6.TabIndex = 56
        Me.Label6.Text = "CHANNEL"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(0, 115)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(22, 13)
        Me.Label5.TabIndex = 55
        Me.Label5.Text = "Y4"
        '
        'CB4
        '
        Me.CB4.FormattingEnabled = True
        Me.CB4.ItemHeight = 13
        Me.CB4.Location = New System.Drawing.Point(25, 112)
        Me.CB4.MaxDropDownItems = 33
        Me.CB4.Name = "CB4"
        Me.CB4.Size = New System.Drawing.Size(116, 21)
        Me.CB4.TabIndex = 54
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(0, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(22, 13)
        Me.Label4.TabIndex = 53
        Me.Label4.Text = "Y3"
        '
        'CB3
        '
        Me.CB3.FormattingEnabled = True
        Me.CB3.ItemHeight = 13
        Me.CB3.Location = New System.Drawing.Point(25, 85)
        Me.CB3.MaxDropDownItems = 33
        Me.CB3.Name = "CB3"
        Me.CB3.Size = New System.Drawing.Size(116, 21)
        Me.CB3.TabIndex = 52
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(0, 61)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(22, 13)
        Me.Label3.TabIndex = 51
        Me.Label3.Text = "Y2"
        '
        'CB2
        '
        Me.CB2.FormattingEnabled = True
        Me.CB2.ItemHeight = 13
        Me.CB2.Location = New System.Drawing.Point(25, 58)
        Me.CB2.MaxDropDownItems = 33
        Me.CB2.Name = "CB2"
        Me.CB2.Size = New System.Drawing.Size(116, 21)
        Me.CB2.TabIndex = 50
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(22, 13)
        Me.Label2.TabIndex = 49
        Me.Label2.Text = "Y1"
        '
        'CB1
        '
        Me.CB1.FormattingEnabled = True
        Me.CB1.ItemHeight = 13
        Me.CB1.Location = New System.Drawing.Point(25, 31)
        Me.CB1.MaxDropDownItems = 33
        Me.CB1.Name = "CB1"
        Me.CB1.Size = New System.Drawing.Size(116, 21)
        Me.CB1.TabIndex = 48
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 245)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(22, 13)
        Me.Label1.TabIndex = 64
        Me.Label1.Text = "Y4"
        '
        'CB8
        '
        Me.CB8.FormattingEnabled = True
        Me.CB8.ItemHeight = 13
        Me.CB8.Location = New System.Drawing.Point(25, 242)
        Me.CB8.MaxDropDownItems = 33
        Me.CB8.Name = "CB8"
        Me.CB8.Size = New System.Drawing.Size(116, 21)
        Me.CB8.TabIndex = 63
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(0, 218)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(22, 13)
        Me.Label7.TabIndex = 62
        Me.Label7.Text = "Y3"
        '
        'CB7
        '
        Me.CB7.FormattingEnabled = True
        Me.CB7.ItemHeight = 13
        Me.CB7.Location = New System.Drawing.Point(25, 215)
        Me.CB7.MaxDropDownItems = 33
        Me.CB7.Name = "CB7"
        Me.CB7.Size = New System.Drawing.Size(116, 21)
        Me.CB7.TabIndex = 61
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(0, 191)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(22, 13)
        Me.Label8.TabIndex = 60
        Me.Label8.Text = "Y2"
        '
        'CB6
        '
        Me.CB6.FormattingEnabled = True
        Me.CB6.ItemHeight = 13
        Me.CB6.Location = New System.Drawing.Point(25, 188)
        Me.CB6.MaxDropDownItems = 33
        Me.CB6.Name = "CB6"
        Me.CB6.Size = New System.Drawing.Size(116, 21)
        Me.CB6.TabIndex = 59
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(0, 164)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(22, 13)
        Me.Label9.TabIndex = 58
        Me.Label9.Text = "Y1"
        '
        'CB5
        '
        Me.CB5.FormattingEnabled = True
        Me.CB5.ItemHeight = 13
        Me.CB5.Location = New System.Drawing.Point(25, 161)
        Me.CB5.MaxDropDownItems = 33
        Me.CB5.Name = "CB5"
        Me.CB5.Size = New System.Drawing.Size(116, 21)
        Me.CB5.TabIndex = 57
        '
        'CBGrid1
        '
        Me.CBGrid1.AutoSize = True
        Me.CBGrid1.Location = New System.Drawing.Point(182, 35)
        Me.CBGrid1.Name = "CBGrid1"
        Me.CBGrid1.Size = New System.Drawing.Size(73, 17)
        Me.CBGrid1.TabIndex = 67
        Me.CBGrid1.Text = "Grid Lines"
        Me.CBGrid1.UseVisualStyleBackColor = True
        '
        'Babort
        '
        Me.Babort.Location = New System.Drawing.Point(1, 282)
        Me.Babort.Name = "Babort"
        Me.Babort.Size = New System.Drawing.Size(59, 23)
        Me.Babort.TabIndex = 66
        Me.Babort.Text = "ABORT"
        Me.Babort.UseVisualStyleBackColor = True
        '
        'Bsave
        '
        Me.Bsave.Location = New System.Drawing.Point(232, 282)
        Me.Bsave.Name = "Bsave"
        Me.Bsave.Size = New System.Drawing.Size(59, 23)
        Me.Bsave.TabIndex = 65
        Me.Bsave.Text = "SET"
        Me.Bsave.UseVisualStyleBackColor = True
        '
        'TBT1
        '
        Me.TBT1.Location = New System.Drawing.Point(194, 88)
        Me.TBT1.Name = "TBT1"
        Me.TBT1.Size = New System.Drawing.Size(48, 20)
        Me.TBT1.TabIndex = 68
        '
        'CBGrid2
        '
        Me.CBGrid2.AutoSize = True
        Me.CBGrid2.Location = New System.Drawing.Point(182, 239)
        Me.CBGrid2.Name = "CBGrid2"
        Me.CBGrid2.Size = New System.Drawing.Size(73, 17)
        Me.CBGrid2.TabIndex = 69
        Me.CBGrid2.Text = "Grid Lines"
        Me.CBGrid2.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(181, 67)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(84, 13)
        Me.Label10.TabIndex = 70
        Me.Label10.Text = "Display Duration"
        '
        'CBSep
        '
        Me.CBSep.AutoSize = True
        Me.CBSep.Location = New System.Drawing.Point(158, 141)
        Me.CBSep.Name = "CBSep"
        Me.CBSep.Size = New System.Drawing.Size(122, 17)
        Me.CBSep.TabIndex = 71
        Me.CBSep.Text = "SEPERATE GRAFS"
        Me.CBSep.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(181, 179)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(84, 13)
        Me.Label11.TabIndex = 73
        Me.Label11.Text = "Display Duration"
        '
        'TBT2
        '
        Me.TBT2.Location = New System.Drawing.Point(194, 200)
        Me.TBT2.Name = "TBT2"
        Me.TBT2.Size = New System.Drawing.Size(48, 20)
        Me.TBT2.TabIndex = 72
        '
        'Fhist
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 306)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TBT2)
        Me.Controls.Add(Me.CBSep)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.CBGrid2)
        Me.Controls.Add(Me.TBT1)
        Me.Controls.Add(Me.CBGrid1)
        Me.Controls.Add(Me.Babort)
        Me.Controls.Add(Me.Bsave)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CB8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.CB7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.CB6)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.CB5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.CB4)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CB3)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CB2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CB1)
        Me.Name = "Fhist"
        Me.Text = "EDIT HISTORY GRAF SETUP"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CB4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CB3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CB2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CB1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CB8 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CB7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CB6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CB5 As System.Windows.Forms.ComboBox
    Friend WithEvents CBGrid1 As System.Windows.Forms.CheckBox
    Friend WithEvents Babort As System.Windows.Forms.Button
    Friend WithEvents Bsave As System.Windows.Forms.Button
    Friend WithEvents TBT1 As System.Windows.Forms.TextBox
    Friend WithEvents CBGrid2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CBSep As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TBT2 As System.Windows.Forms.TextBox
End Class
