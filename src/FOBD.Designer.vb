<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FOBD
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
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Bsend = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TBIn = New System.Windows.Forms.TextBox()
        Me.TBOut = New System.Windows.Forms.TextBox()
        Me.L1 = New System.Windows.Forms.Label()
        Me.CBBR = New System.Windows.Forms.ComboBox()
        Me.TBPort = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LCports = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LSTAT = New System.Windows.Forms.Label()
        Me.Bconol = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Bhelp = New System.Windows.Forms.Button()
        Me.TBinit = New System.Windows.Forms.TextBox()
        Me.Bclear = New System.Windows.Forms.Button()
        Me.Bcheck = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Bsave = New System.Windows.Forms.Button()
        Me.Babort = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.CB1 = New System.Windows.Forms.ComboBox()
        Me.CB2 = New System.Windows.Forms.ComboBox()
        Me.CB3 = New System.Windows.Forms.ComboBox()
        Me.CB4 = New System.Windows.Forms.ComboBox()
        Me.CB8 = New System.Windows.Forms.ComboBox()
        Me.CB7 = New System.Windows.Forms.ComboBox()
        Me.CB6 = New System.Windows.Forms.ComboBox()
        Me.CB5 = New System.Windows.Forms.ComboBox()
        Me.TBPing = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(0, 475)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(299, 39)
        Me.Label3.TabIndex = 57
        Me.Label3.Text = "Choose the parameters to view and the OBD Cannel for each." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "NOTE: Inactiv" & _
    "e parameters may cause the data to ""hang""," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "so unselect any inactive ones." & _
    "  "
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(214, 445)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(63, 20)
        Me.TextBox8.TabIndex = 53
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(214, 419)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(63, 20)
        Me.TextBox7.TabIndex = 52
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(214, 393)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(63, 20)
        Me.TextBox6.TabIndex = 51
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(214, 367)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(63, 20)
        Me.TextBox5.TabIndex = 50
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(214, 341)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(63, 20)
        Me.TextBox4.TabIndex = 49
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(214, 315)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(63, 20)
        Me.TextBox3.TabIndex = 48
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(214, 289)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(63, 20)
        Me.TextBox2.TabIndex = 47
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(214, 263)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(63, 20)
        Me.TextBox1.TabIndex = 46
        '
        'Bsend
        '
        Me.Bsend.Location = New System.Drawing.Point(224, 150)
        Me.Bsend.Name = "Bsend"
        Me.Bsend.Size = New System.Drawing.Size(47, 23)
        Me.Bsend.TabIndex = 34
        Me.Bsend.Text = "SEND"
        Me.Bsend.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 183)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 33
        Me.Label2.Text = "Incomming"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 152)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 13)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "Outgoing"
        '
        'TBIn
        '
        Me.TBIn.Location = New System.Drawing.Point(69, 180)
        Me.TBIn.Multiline = True
        Me.TBIn.Name = "TBIn"
        Me.TBIn.Size = New System.Drawing.Size(202, 44)
        Me.TBIn.TabIndex = 31
        '
        'TBOut
        '
        Me.TBOut.Location = New System.Drawing.Point(59, 150)
        Me.TBOut.Name = "TBOut"
        Me.TBOut.Size = New System.Drawing.Size(159, 20)
        Me.TBOut.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.TBOut, "Enter codes to Send")
        '
        'L1
        '
        Me.L1.AutoSize = True
        Me.L1.Location = New System.Drawing.Point(12, 5)
        Me.L1.Name = "L1"
        Me.L1.Size = New System.Drawing.Size(84, 13)
        Me.L1.TabIndex = 29
        Me.L1.Text = "COMS STATUS"
        '
        'CBBR
        '
        Me.CBBR.FormattingEnabled = True
        Me.CBBR.Location = New System.Drawing.Point(183, 41)
        Me.CBBR.MaxDropDownItems = 10
        Me.CBBR.Name = "CBBR"
        Me.CBBR.Size = New System.Drawing.Size(88, 21)
        Me.CBBR.TabIndex = 63
        Me.ToolTip1.SetToolTip(Me.CBBR, "Usually 38400 or 9600")
        '
        'TBPort
        '
        Me.TBPort.Location = New System.Drawing.Point(63, 41)
        Me.TBPort.Name = "TBPort"
        Me.TBPort.Size = New System.Drawing.Size(44, 20)
        Me.TBPort.TabIndex = 62
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(121, 45)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 13)
        Me.Label4.TabIndex = 61
        Me.Label4.Text = "Baud Rate:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 44)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 13)
        Me.Label5.TabIndex = 60
        Me.Label5.Text = "COM Port:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'LCports
        '
        Me.LCports.AutoSize = True
        Me.LCports.Location = New System.Drawing.Point(112, 23)
        Me.LCports.Name = "LCports"
        Me.LCports.Size = New System.Drawing.Size(100, 13)
        Me.LCports.TabIndex = 59
        Me.LCports.Text = "Available Comports:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 13)
        Me.Label6.TabIndex = 58
        Me.Label6.Text = "Available Comports:"
        '
        'LSTAT
        '
        Me.LSTAT.AutoSize = True
        Me.LSTAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LSTAT.Location = New System.Drawing.Point(120, 120)
        Me.LSTAT.Name = "LSTAT"
        Me.LSTAT.Size = New System.Drawing.Size(78, 20)
        Me.LSTAT.TabIndex = 65
        Me.LSTAT.Text = "STATUS"
        '
        'Bconol
        '
        Me.Bconol.Location = New System.Drawing.Point(15, 117)
        Me.Bconol.Name = "Bconol"
        Me.Bconol.Size = New System.Drawing.Size(92, 23)
        Me.Bconol.TabIndex = 64
        Me.Bconol.Text = "OPEN/CLOSE"
        Me.Bconol.UseVisualStyleBackColor = True
        '
        'Bhelp
        '
        Me.Bhelp.Location = New System.Drawing.Point(201, 537)
        Me.Bhelp.Name = "Bhelp"
        Me.Bhelp.Size = New System.Drawing.Size(43, 23)
        Me.Bhelp.TabIndex = 93
        Me.Bhelp.Text = "HELP"
        Me.ToolTip1.SetToolTip(Me.Bhelp, "Click to display HELP info for this screen")
        Me.Bhelp.UseVisualStyleBackColor = True
        '
        'TBinit
        '
        Me.TBinit.Location = New System.Drawing.Point(85, 97)
        Me.TBinit.Name = "TBinit"
        Me.TBinit.Size = New System.Drawing.Size(186, 20)
        Me.TBinit.TabIndex = 89
        Me.ToolTip1.SetToolTip(Me.TBinit, "Nominally: ATSP0 ATE0")
        '
        'Bclear
        '
        Me.Bclear.BackColor = System.Drawing.Color.Thistle
        Me.Bclear.Location = New System.Drawing.Point(133, 537)
        Me.Bclear.Name = "Bclear"
        Me.Bclear.Size = New System.Drawing.Size(53, 23)
        Me.Bclear.TabIndex = 94
        Me.Bclear.Text = "CLEAR"
        Me.ToolTip1.SetToolTip(Me.Bclear, "Clear ECU Error Codes")
        Me.Bclear.UseVisualStyleBackColor = False
        '
        'Bcheck
        '
        Me.Bcheck.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.Bcheck.Location = New System.Drawing.Point(71, 537)
        Me.Bcheck.Name = "Bcheck"
        Me.Bcheck.Size = New System.Drawing.Size(56, 23)
        Me.Bcheck.TabIndex = 95
        Me.Bcheck.Text = "CHECK"
        Me.ToolTip1.SetToolTip(Me.Bcheck, "Check the ECU Error Codes")
        Me.Bcheck.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(99, 243)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(74, 13)
        Me.Label7.TabIndex = 66
        Me.Label7.Text = "PARAMETER"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(225, 243)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(42, 13)
        Me.Label8.TabIndex = 67
        Me.Label8.Text = "VALUE"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 230)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(46, 26)
        Me.Label9.TabIndex = 68
        Me.Label9.Text = "  OBD" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Channel"
        '
        'Bsave
        '
        Me.Bsave.Location = New System.Drawing.Point(250, 537)
        Me.Bsave.Name = "Bsave"
        Me.Bsave.Size = New System.Drawing.Size(47, 23)
        Me.Bsave.TabIndex = 86
        Me.Bsave.Text = "SET"
        Me.Bsave.UseVisualStyleBackColor = True
        '
        'Babort
        '
        Me.Babort.Location = New System.Drawing.Point(1, 537)
        Me.Babort.Name = "Babort"
        Me.Babort.Size = New System.Drawing.Size(54, 23)
        Me.Babort.TabIndex = 87
        Me.Babort.Text = "ABORT"
        Me.Babort.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(15, 99)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 13)
        Me.Label10.TabIndex = 88
        Me.Label10.Text = "Initialization:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(81, 521)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(97, 13)
        Me.Label11.TabIndex = 96
        Me.Label11.Text = "ERROR CODES"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(25, 263)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(13, 13)
        Me.Label12.TabIndex = 97
        Me.Label12.Text = "1"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(25, 289)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(13, 13)
        Me.Label13.TabIndex = 98
        Me.Label13.Text = "2"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(25, 341)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(13, 13)
        Me.Label14.TabIndex = 100
        Me.Label14.Text = "4"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(25, 315)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(13, 13)
        Me.Label15.TabIndex = 99
        Me.Label15.Text = "3"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(25, 445)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(13, 13)
        Me.Label16.TabIndex = 104
        Me.Label16.Text = "8"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(25, 419)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(13, 13)
        Me.Label17.TabIndex = 103
        Me.Label17.Text = "7"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(25, 393)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(13, 13)
        Me.Label18.TabIndex = 102
        Me.Label18.Text = "6"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(25, 367)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(13, 13)
        Me.Label19.TabIndex = 101
        Me.Label19.Text = "5"
        '
        'CB1
        '
        Me.CB1.FormattingEnabled = True
        Me.CB1.Location = New System.Drawing.Point(71, 263)
        Me.CB1.Name = "CB1"
        Me.CB1.Size = New System.Drawing.Size(121, 21)
        Me.CB1.TabIndex = 105
        '
        'CB2
        '
        Me.CB2.FormattingEnabled = True
        Me.CB2.Location = New System.Drawing.Point(71, 290)
        Me.CB2.Name = "CB2"
        Me.CB2.Size = New System.Drawing.Size(121, 21)
        Me.CB2.TabIndex = 106
        '
        'CB3
        '
        Me.CB3.FormattingEnabled = True
        Me.CB3.Location = New System.Drawing.Point(71, 314)
        Me.CB3.Name = "CB3"
        Me.CB3.Size = New System.Drawing.Size(121, 21)
        Me.CB3.TabIndex = 107
        '
        'CB4
        '
        Me.CB4.FormattingEnabled = True
        Me.CB4.Location = New System.Drawing.Point(71, 341)
        Me.CB4.Name = "CB4"
        Me.CB4.Size = New System.Drawing.Size(121, 21)
        Me.CB4.TabIndex = 108
        '
        'CB8
        '
        Me.CB8.FormattingEnabled = True
        Me.CB8.Location = New System.Drawing.Point(71, 444)
        Me.CB8.Name = "CB8"
        Me.CB8.Size = New System.Drawing.Size(121, 21)
        Me.CB8.TabIndex = 112
        '
        'CB7
        '
        Me.CB7.FormattingEnabled = True
        Me.CB7.Location = New System.Drawing.Point(71, 417)
        Me.CB7.Name = "CB7"
        Me.CB7.Size = New System.Drawing.Size(121, 21)
        Me.CB7.TabIndex = 111
        '
        'CB6
        '
        Me.CB6.FormattingEnabled = True
        Me.CB6.Location = New System.Drawing.Point(71, 392)
        Me.CB6.Name = "CB6"
        Me.CB6.Size = New System.Drawing.Size(121, 21)
        Me.CB6.TabIndex = 110
        '
        'CB5
        '
        Me.CB5.FormattingEnabled = True
        Me.CB5.Location = New System.Drawing.Point(71, 366)
        Me.CB5.Name = "CB5"
        Me.CB5.Size = New System.Drawing.Size(121, 21)
        Me.CB5.TabIndex = 109
        '
        'TBPing
        '
        Me.TBPing.Location = New System.Drawing.Point(114, 68)
        Me.TBPing.Name = "TBPing"
        Me.TBPing.Size = New System.Drawing.Size(44, 20)
        Me.TBPing.TabIndex = 114
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(8, 71)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(104, 13)
        Me.Label20.TabIndex = 113
        Me.Label20.Text = "Maximum Ping Rate:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'FOBD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(299, 559)
        Me.Controls.Add(Me.TBPing)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.CB8)
        Me.Controls.Add(Me.CB7)
        Me.Controls.Add(Me.CB6)
        Me.Controls.Add(Me.CB5)
        Me.Controls.Add(Me.CB4)
        Me.Controls.Add(Me.CB3)
        Me.Controls.Add(Me.CB2)
        Me.Controls.Add(Me.CB1)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Bcheck)
        Me.Controls.Add(Me.Bclear)
        Me.Controls.Add(Me.Bhelp)
        Me.Controls.Add(Me.TBinit)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Babort)
        Me.Controls.Add(Me.Bsave)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.LSTAT)
        Me.Controls.Add(Me.Bconol)
        Me.Controls.Add(Me.CBBR)
        Me.Controls.Add(Me.TBPort)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.LCports)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Bsend)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TBIn)
        Me.Controls.Add(Me.TBOut)
        Me.Controls.Add(Me.L1)
        Me.Name = "FOBD"
        Me.Text = "OBD Parameters"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Bsend As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TBIn As System.Windows.Forms.TextBox
    Friend WithEvents TBOut As System.Windows.Forms.TextBox
    Friend WithEvents L1 As System.Windows.Forms.Label
    Friend WithEvents CBBR As System.Windows.Forms.ComboBox
    Friend WithEvents TBPort As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LCports As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents LSTAT As System.Windows.Forms.Label
    Friend WithEvents Bconol As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Bsave As System.Windows.Forms.Button
    Friend WithEvents Babort As System.Windows.Forms.Button
    Friend WithEvents TBinit As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Bhelp As System.Windows.Forms.Button
    Friend WithEvents Bclear As System.Windows.Forms.Button
    Friend WithEvents Bcheck As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents CB1 As System.Windows.Forms.ComboBox
    Friend WithEvents CB2 As System.Windows.Forms.ComboBox
    Friend WithEvents CB3 As System.Windows.Forms.ComboBox
    Friend WithEvents CB4 As System.Windows.Forms.ComboBox
    Friend WithEvents CB8 As System.Windows.Forms.ComboBox
    Friend WithEvents CB7 As System.Windows.Forms.ComboBox
    Friend WithEvents CB6 As System.Windows.Forms.ComboBox
    Friend WithEvents CB5 As System.Windows.Forms.ComboBox
    Friend WithEvents TBPing As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
End Class
