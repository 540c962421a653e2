<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FgrafCal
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
        Me.Babort = New System.Windows.Forms.Button()
        Me.Bsave = New System.Windows.Forms.Button()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TBN1 = New System.Windows.Forms.TextBox()
        Me.TBX1 = New System.Windows.Forms.TextBox()
        Me.CBA1 = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CBA2 = New System.Windows.Forms.CheckBox()
        Me.TBX2 = New System.Windows.Forms.TextBox()
        Me.TBN2 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CBP1 = New System.Windows.Forms.CheckBox()
        Me.CBP2 = New System.Windows.Forms.CheckBox()
        Me.CBA3 = New System.Windows.Forms.CheckBox()
        Me.TBX3 = New System.Windows.Forms.TextBox()
        Me.TBN3 = New System.Windows.Forms.TextBox()
        Me.CBP3 = New System.Windows.Forms.CheckBox()
        Me.CBA4 = New System.Windows.Forms.CheckBox()
        Me.TBX4 = New System.Windows.Forms.TextBox()
        Me.TBN4 = New System.Windows.Forms.TextBox()
        Me.CBP4 = New System.Windows.Forms.CheckBox()
        Me.CBA5 = New System.Windows.Forms.CheckBox()
        Me.TBX5 = New System.Windows.Forms.TextBox()
        Me.TBN5 = New System.Windows.Forms.TextBox()
        Me.CBGrid = New System.Windows.Forms.CheckBox()
        Me.LPG = New System.Windows.Forms.Label()
        Me.TBUP = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'Babort
        '
        Me.Babort.Location = New System.Drawing.Point(2, 196)
        Me.Babort.Name = "Babort"
        Me.Babort.Size = New System.Drawing.Size(59, 23)
        Me.Babort.TabIndex = 4
        Me.Babort.Text = "ABORT"
        Me.Babort.UseVisualStyleBackColor = True
        '
        'Bsave
        '
        Me.Bsave.Location = New System.Drawing.Point(313, 196)
        Me.Bsave.Name = "Bsave"
        Me.Bsave.Size = New System.Drawing.Size(59, 23)
        Me.Bsave.TabIndex = 3
        Me.Bsave.Text = "SET"
        Me.Bsave.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.ItemHeight = 13
        Me.ComboBox1.Location = New System.Drawing.Point(31, 40)
        Me.ComboBox1.MaxDropDownItems = 33
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(116, 21)
        Me.ComboBox1.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(15, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "X"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(22, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Y1"
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.ItemHeight = 13
        Me.ComboBox2.Location = New System.Drawing.Point(31, 67)
        Me.ComboBox2.MaxDropDownItems = 33
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(116, 21)
        Me.ComboBox2.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 97)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(22, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Y2"
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.ItemHeight = 13
        Me.ComboBox3.Location = New System.Drawing.Point(31, 94)
        Me.ComboBox3.MaxDropDownItems = 33
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(116, 21)
        Me.ComboBox3.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 124)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(22, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Y3"
        '
        'ComboBox4
        '
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.ItemHeight = 13
        Me.ComboBox4.Location = New System.Drawing.Point(31, 121)
        Me.ComboBox4.MaxDropDownItems = 33
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(116, 21)
        Me.ComboBox4.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 151)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(22, 13)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Y4"
        '
        'ComboBox5
        '
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.ItemHeight = 13
        Me.ComboBox5.Location = New System.Drawing.Point(31, 148)
        Me.ComboBox5.MaxDropDownItems = 33
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(116, 21)
        Me.ComboBox5.TabIndex = 13
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(50, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 13)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "CHANNEL"
        '
        'TBN1
        '
        Me.TBN1.Location = New System.Drawing.Point(154, 43)
        Me.TBN1.Name = "TBN1"
        Me.TBN1.Size = New System.Drawing.Size(52, 20)
        Me.TBN1.TabIndex = 1
        '
        'TBX1
        '
        Me.TBX1.Location = New System.Drawing.Point(212, 43)
        Me.TBX1.Name = "TBX1"
        Me.TBX1.Size = New System.Drawing.Size(66, 20)
        Me.TBX1.TabIndex = 2
        '
        'CBA1
        '
        Me.CBA1.AutoSize = True
        Me.CBA1.Location = New System.Drawing.Point(293, 45)
        Me.CBA1.Name = "CBA1"
        Me.CBA1.Size = New System.Drawing.Size(15, 14)
        Me.CBA1.TabIndex = 18
        Me.CBA1.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(165, 27)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(30, 13)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "MIN"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(229, 27)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(33, 13)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "MAX"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(281, 27)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 13)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "AUTO"
        '
        'CBA2
        '
        Me.CBA2.AutoSize = True
        Me.CBA2.Location = New System.Drawing.Point(293, 72)
        Me.CBA2.Name = "CBA2"
        Me.CBA2.Size = New System.Drawing.Size(15, 14)
        Me.CBA2.TabIndex = 24
        Me.CBA2.UseVisualStyleBackColor = True
        '
        'TBX2
        '
        Me.TBX2.Location = New System.Drawing.Point(212, 70)
        Me.TBX2.Name = "TBX2"
        Me.TBX2.Size = New System.Drawing.Size(66, 20)
        Me.TBX2.TabIndex = 4
        '
        'TBN2
        '
        Me.TBN2.Location = New System.Drawing.Point(154, 70)
        Me.TBN2.Name = "TBN2"
        Me.TBN2.Size = New System.Drawing.Size(52, 20)
        Me.TBN2.TabIndex = 3
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(322, 54)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(45, 13)
        Me.Label11.TabIndex = 28
        Me.Label11.Text = "POINT"
        '
        'CBP1
        '
        Me.CBP1.AutoSize = True
        Me.CBP1.Location = New System.Drawing.Point(334, 72)
        Me.CBP1.Name = "CBP1"
        Me.CBP1.Size = New System.Drawing.Size(15, 14)
        Me.CBP1.TabIndex = 27
        Me.CBP1.UseVisualStyleBackColor = True
        '
        'CBP2
        '
        Me.CBP2.AutoSize = True
        Me.CBP2.Location = New System.Drawing.Point(333, 99)
        Me.CBP2.Name = "CBP2"
        Me.CBP2.Size = New System.Drawing.Size(15, 14)
        Me.CBP2.TabIndex = 33
        Me.CBP2.UseVisualStyleBackColor = True
        '
        'CBA3
        '
        Me.CBA3.AutoSize = True
        Me.CBA3.Location = New System.Drawing.Point(292, 99)
        Me.CBA3.Name = "CBA3"
        Me.CBA3.Size = New System.Drawing.Size(15, 14)
        Me.CBA3.TabIndex = 31
        Me.CBA3.UseVisualStyleBackColor = True
        '
        'TBX3
        '
        Me.TBX3.Location = New System.Drawing.Point(211, 97)
        Me.TBX3.Name = "TBX3"
        Me.TBX3.Size = New System.Drawing.Size(66, 20)
        Me.TBX3.TabIndex = 6
        '
        'TBN3
        '
        Me.TBN3.Location = New System.Drawing.Point(153, 97)
        Me.TBN3.Name = "TBN3"
        Me.TBN3.Size = New System.Drawing.Size(52, 20)
        Me.TBN3.TabIndex = 5
        '
        'CBP3
        '
        Me.CBP3.AutoSize = True
        Me.CBP3.Location = New System.Drawing.Point(333, 126)
        Me.CBP3.Name = "CBP3"
        Me.CBP3.Size = New System.Drawing.Size(15, 14)
        Me.CBP3.TabIndex = 38
        Me.CBP3.UseVisualStyleBackColor = True
        '
        'CBA4
        '
        Me.CBA4.AutoSize = True
        Me.CBA4.Location = New System.Drawing.Point(292, 126)
        Me.CBA4.Name = "CBA4"
        Me.CBA4.Size = New System.Drawing.Size(15, 14)
        Me.CBA4.TabIndex = 36
        Me.CBA4.UseVisualStyleBackColor = True
        '
        'TBX4
        '
        Me.TBX4.Location = New System.Drawing.Point(211, 124)
        Me.TBX4.Name = "TBX4"
        Me.TBX4.Size = New System.Drawing.Size(66, 20)
        Me.TBX4.TabIndex = 8
        '
        'TBN4
        '
        Me.TBN4.Location = New System.Drawing.Point(153, 126)
        Me.TBN4.Name = "TBN4"
        Me.TBN4.Size = New System.Drawing.Size(52, 20)
        Me.TBN4.TabIndex = 7
        '
        'CBP4
        '
        Me.CBP4.AutoSize = True
        Me.CBP4.Location = New System.Drawing.Point(333, 151)
        Me.CBP4.Name = "CBP4"
        Me.CBP4.Size = New System.Drawing.Size(15, 14)
        Me.CBP4.TabIndex = 43
        Me.CBP4.UseVisualStyleBackColor = True
        '
        'CBA5
        '
        Me.CBA5.AutoSize = True
        Me.CBA5.Location = New System.Drawing.Point(292, 151)
        Me.CBA5.Name = "CBA5"
        Me.CBA5.Size = New System.Drawing.Size(15, 14)
        Me.CBA5.TabIndex = 41
        Me.CBA5.UseVisualStyleBackColor = True
        '
        'TBX5
        '
        Me.TBX5.Location = New System.Drawing.Point(212, 149)
        Me.TBX5.Name = "TBX5"
        Me.TBX5.Size = New System.Drawing.Size(66, 20)
        Me.TBX5.TabIndex = 10
        '
        'TBN5
        '
        Me.TBN5.Location = New System.Drawing.Point(154, 149)
        Me.TBN5.Name = "TBN5"
        Me.TBN5.Size = New System.Drawing.Size(52, 20)
        Me.TBN5.TabIndex = 9
        '
        'CBGrid
        '
        Me.CBGrid.AutoSize = True
        Me.CBGrid.Location = New System.Drawing.Point(29, 175)
        Me.CBGrid.Name = "CBGrid"
        Me.CBGrid.Size = New System.Drawing.Size(73, 17)
        Me.CBGrid.TabIndex = 44
        Me.CBGrid.Text = "Grid Lines"
        Me.CBGrid.UseVisualStyleBackColor = True
        '
        'LPG
        '
        Me.LPG.AutoSize = True
        Me.LPG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LPG.Location = New System.Drawing.Point(107, 5)
        Me.LPG.Name = "LPG"
        Me.LPG.Size = New System.Drawing.Size(120, 13)
        Me.LPG.TabIndex = 45
        Me.LPG.Text = "PARAMETER GRAF"
        '
        'TBUP
        '
        Me.TBUP.Location = New System.Drawing.Point(245, 176)
        Me.TBUP.Name = "TBUP"
        Me.TBUP.Size = New System.Drawing.Size(53, 20)
        Me.TBUP.TabIndex = 46
        Me.ToolTip1.SetToolTip(Me.TBUP, "Typically 1 sec" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Minimum is Screen Refresh Rate (0.1 sec)")
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(138, 179)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(101, 13)
        Me.Label10.TabIndex = 47
        Me.Label10.Text = "Update Period (sec)"
        '
        'FgrafCal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(374, 219)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TBUP)
        Me.Controls.Add(Me.LPG)
        Me.Controls.Add(Me.CBGrid)
        Me.Controls.Add(Me.CBP4)
        Me.Controls.Add(Me.CBA5)
        Me.Controls.Add(Me.TBX5)
        Me.Controls.Add(Me.TBN5)
        Me.Controls.Add(Me.CBP3)
        Me.Controls.Add(Me.CBA4)
        Me.Controls.Add(Me.TBX4)
        Me.Controls.Add(Me.TBN4)
        Me.Controls.Add(Me.CBP2)
        Me.Controls.Add(Me.CBA3)
        Me.Controls.Add(Me.TBX3)
        Me.Controls.Add(Me.TBN3)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.CBP1)
        Me.Controls.Add(Me.CBA2)
        Me.Controls.Add(Me.TBX2)
        Me.Controls.Add(Me.TBN2)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.CBA1)
        Me.Controls.Add(Me.TBX1)
        Me.Controls.Add(Me.TBN1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ComboBox5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ComboBox4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Babort)
        Me.Controls.Add(Me.Bsave)
        Me.Name = "FgrafCal"
        Me.Text = "Graf Settings"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Babort As System.Windows.Forms.Button
    Friend WithEvents Bsave As System.Windows.Forms.Button
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TBN1 As System.Windows.Forms.TextBox
    Friend WithEvents TBX1 As System.Windows.Forms.TextBox
    Friend WithEvents CBA1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CBA2 As System.Windows.Forms.CheckBox
    Friend WithEvents TBX2 As System.Windows.Forms.TextBox
    Friend WithEvents TBN2 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CBP1 As System.Windows.Forms.CheckBox
    Friend WithEvents CBP2 As System.Windows.Forms.CheckBox
    Friend WithEvents CBA3 As System.Windows.Forms.CheckBox
    Friend WithEvents TBX3 As System.Windows.Forms.TextBox
    Friend WithEvents TBN3 As System.Windows.Forms.TextBox
    Friend WithEvents CBP3 As System.Windows.Forms.CheckBox
    Friend WithEvents CBA4 As System.Windows.Forms.CheckBox
    Friend WithEvents TBX4 As System.Windows.Forms.TextBox
    Friend WithEvents TBN4 As System.Windows.Forms.TextBox
    Friend WithEvents CBP4 As System.Windows.Forms.CheckBox
    Friend WithEvents CBA5 As System.Windows.Forms.CheckBox
    Friend WithEvents TBX5 As System.Windows.Forms.TextBox
    Friend WithEvents TBN5 As System.Windows.Forms.TextBox
    Friend WithEvents CBGrid As System.Windows.Forms.CheckBox
    Friend WithEvents LPG As System.Windows.Forms.Label
    Friend WithEvents TBUP As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label10 As System.Windows.Forms.Label
End Class
