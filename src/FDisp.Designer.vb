<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FDisp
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
        Me.Ldisp = New System.Windows.Forms.Label()
        Me.Bsave = New System.Windows.Forms.Button()
        Me.Babort = New System.Windows.Forms.Button()
        Me.R2 = New System.Windows.Forms.RadioButton()
        Me.R3 = New System.Windows.Forms.RadioButton()
        Me.R4 = New System.Windows.Forms.RadioButton()
        Me.R5 = New System.Windows.Forms.RadioButton()
        Me.R6 = New System.Windows.Forms.RadioButton()
        Me.R7 = New System.Windows.Forms.RadioButton()
        Me.R31 = New System.Windows.Forms.RadioButton()
        Me.R30 = New System.Windows.Forms.RadioButton()
        Me.R29 = New System.Windows.Forms.RadioButton()
        Me.R28 = New System.Windows.Forms.RadioButton()
        Me.R27 = New System.Windows.Forms.RadioButton()
        Me.R26 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.R8 = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.R1 = New System.Windows.Forms.RadioButton()
        Me.R23 = New System.Windows.Forms.RadioButton()
        Me.R24 = New System.Windows.Forms.RadioButton()
        Me.R25 = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.R9 = New System.Windows.Forms.RadioButton()
        Me.R10 = New System.Windows.Forms.RadioButton()
        Me.R11 = New System.Windows.Forms.RadioButton()
        Me.R12 = New System.Windows.Forms.RadioButton()
        Me.R16 = New System.Windows.Forms.RadioButton()
        Me.R15 = New System.Windows.Forms.RadioButton()
        Me.R14 = New System.Windows.Forms.RadioButton()
        Me.R13 = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.R17 = New System.Windows.Forms.RadioButton()
        Me.R18 = New System.Windows.Forms.RadioButton()
        Me.R19 = New System.Windows.Forms.RadioButton()
        Me.R20 = New System.Windows.Forms.RadioButton()
        Me.R21 = New System.Windows.Forms.RadioButton()
        Me.R22 = New System.Windows.Forms.RadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.R32 = New System.Windows.Forms.RadioButton()
        Me.R37 = New System.Windows.Forms.RadioButton()
        Me.R38 = New System.Windows.Forms.RadioButton()
        Me.R39 = New System.Windows.Forms.RadioButton()
        Me.R40 = New System.Windows.Forms.RadioButton()
        Me.R36 = New System.Windows.Forms.RadioButton()
        Me.R35 = New System.Windows.Forms.RadioButton()
        Me.R34 = New System.Windows.Forms.RadioButton()
        Me.R33 = New System.Windows.Forms.RadioButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.R42 = New System.Windows.Forms.RadioButton()
        Me.R41 = New System.Windows.Forms.RadioButton()
        Me.R45 = New System.Windows.Forms.RadioButton()
        Me.R44 = New System.Windows.Forms.RadioButton()
        Me.R43 = New System.Windows.Forms.RadioButton()
        Me.R46 = New System.Windows.Forms.RadioButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.R48 = New System.Windows.Forms.RadioButton()
        Me.R47 = New System.Windows.Forms.RadioButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.RB56 = New System.Windows.Forms.RadioButton()
        Me.RB55 = New System.Windows.Forms.RadioButton()
        Me.RB54 = New System.Windows.Forms.RadioButton()
        Me.RB53 = New System.Windows.Forms.RadioButton()
        Me.RB52 = New System.Windows.Forms.RadioButton()
        Me.RB51 = New System.Windows.Forms.RadioButton()
        Me.RB50 = New System.Windows.Forms.RadioButton()
        Me.RB49 = New System.Windows.Forms.RadioButton()
        Me.RB64 = New System.Windows.Forms.RadioButton()
        Me.RB63 = New System.Windows.Forms.RadioButton()
        Me.RB62 = New System.Windows.Forms.RadioButton()
        Me.RB61 = New System.Windows.Forms.RadioButton()
        Me.RB60 = New System.Windows.Forms.RadioButton()
        Me.RB59 = New System.Windows.Forms.RadioButton()
        Me.RB58 = New System.Windows.Forms.RadioButton()
        Me.RB57 = New System.Windows.Forms.RadioButton()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.RB72 = New System.Windows.Forms.RadioButton()
        Me.RB71 = New System.Windows.Forms.RadioButton()
        Me.RB70 = New System.Windows.Forms.RadioButton()
        Me.RB69 = New System.Windows.Forms.RadioButton()
        Me.RB68 = New System.Windows.Forms.RadioButton()
        Me.RB67 = New System.Windows.Forms.RadioButton()
        Me.RB66 = New System.Windows.Forms.RadioButton()
        Me.RB65 = New System.Windows.Forms.RadioButton()
        Me.SuspendLayout()
        '
        'Ldisp
        '
        Me.Ldisp.AutoSize = True
        Me.Ldisp.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ldisp.Location = New System.Drawing.Point(42, 0)
        Me.Ldisp.Name = "Ldisp"
        Me.Ldisp.Size = New System.Drawing.Size(63, 20)
        Me.Ldisp.TabIndex = 0
        Me.Ldisp.Text = "Label1"
        '
        'Bsave
        '
        Me.Bsave.Location = New System.Drawing.Point(144, 635)
        Me.Bsave.Name = "Bsave"
        Me.Bsave.Size = New System.Drawing.Size(59, 23)
        Me.Bsave.TabIndex = 1
        Me.Bsave.Text = "SET"
        Me.Bsave.UseVisualStyleBackColor = True
        '
        'Babort
        '
        Me.Babort.Location = New System.Drawing.Point(2, 635)
        Me.Babort.Name = "Babort"
        Me.Babort.Size = New System.Drawing.Size(59, 23)
        Me.Babort.TabIndex = 2
        Me.Babort.Text = "ABORT"
        Me.Babort.UseVisualStyleBackColor = True
        '
        'R2
        '
        Me.R2.AutoSize = True
        Me.R2.Location = New System.Drawing.Point(10, 37)
        Me.R2.Name = "R2"
        Me.R2.Size = New System.Drawing.Size(49, 17)
        Me.R2.TabIndex = 3
        Me.R2.TabStop = True
        Me.R2.Text = "RPM"
        Me.R2.UseVisualStyleBackColor = True
        '
        'R3
        '
        Me.R3.AutoSize = True
        Me.R3.Location = New System.Drawing.Point(10, 54)
        Me.R3.Name = "R3"
        Me.R3.Size = New System.Drawing.Size(59, 17)
        Me.R3.TabIndex = 4
        Me.R3.TabStop = True
        Me.R3.Text = "Torque"
        Me.R3.UseVisualStyleBackColor = True
        '
        'R4
        '
        Me.R4.AutoSize = True
        Me.R4.Location = New System.Drawing.Point(10, 71)
        Me.R4.Name = "R4"
        Me.R4.Size = New System.Drawing.Size(74, 17)
        Me.R4.TabIndex = 5
        Me.R4.TabStop = True
        Me.R4.Text = "Total Torq"
        Me.R4.UseVisualStyleBackColor = True
        '
        'R5
        '
        Me.R5.AutoSize = True
        Me.R5.Location = New System.Drawing.Point(10, 88)
        Me.R5.Name = "R5"
        Me.R5.Size = New System.Drawing.Size(55, 17)
        Me.R5.TabIndex = 6
        Me.R5.TabStop = True
        Me.R5.Text = "Power"
        Me.R5.UseVisualStyleBackColor = True
        '
        'R6
        '
        Me.R6.AutoSize = True
        Me.R6.Location = New System.Drawing.Point(10, 105)
        Me.R6.Name = "R6"
        Me.R6.Size = New System.Drawing.Size(49, 17)
        Me.R6.TabIndex = 7
        Me.R6.TabStop = True
        Me.R6.Text = "Load"
        Me.R6.UseVisualStyleBackColor = True
        '
        'R7
        '
        Me.R7.AutoSize = True
        Me.R7.Location = New System.Drawing.Point(10, 122)
        Me.R7.Name = "R7"
        Me.R7.Size = New System.Drawing.Size(61, 17)
        Me.R7.TabIndex = 8
        Me.R7.TabStop = True
        Me.R7.Text = "Throttle"
        Me.R7.UseVisualStyleBackColor = True
        '
        'R31
        '
        Me.R31.AutoSize = True
        Me.R31.Location = New System.Drawing.Point(117, 122)
        Me.R31.Name = "R31"
        Me.R31.Size = New System.Drawing.Size(61, 17)
        Me.R31.TabIndex = 14
        Me.R31.TabStop = True
        Me.R31.Text = "Throttle"
        Me.R31.UseVisualStyleBackColor = True
        '
        'R30
        '
        Me.R30.AutoSize = True
        Me.R30.Location = New System.Drawing.Point(117, 105)
        Me.R30.Name = "R30"
        Me.R30.Size = New System.Drawing.Size(49, 17)
        Me.R30.TabIndex = 13
        Me.R30.TabStop = True
        Me.R30.Text = "Load"
        Me.R30.UseVisualStyleBackColor = True
        '
        'R29
        '
        Me.R29.AutoSize = True
        Me.R29.Location = New System.Drawing.Point(117, 88)
        Me.R29.Name = "R29"
        Me.R29.Size = New System.Drawing.Size(55, 17)
        Me.R29.TabIndex = 12
        Me.R29.TabStop = True
        Me.R29.Text = "Power"
        Me.R29.UseVisualStyleBackColor = True
        '
        'R28
        '
        Me.R28.AutoSize = True
        Me.R28.Location = New System.Drawing.Point(117, 71)
        Me.R28.Name = "R28"
        Me.R28.Size = New System.Drawing.Size(74, 17)
        Me.R28.TabIndex = 11
        Me.R28.TabStop = True
        Me.R28.Text = "Total Torq"
        Me.R28.UseVisualStyleBackColor = True
        '
        'R27
        '
        Me.R27.AutoSize = True
        Me.R27.Location = New System.Drawing.Point(117, 54)
        Me.R27.Name = "R27"
        Me.R27.Size = New System.Drawing.Size(59, 17)
        Me.R27.TabIndex = 10
        Me.R27.TabStop = True
        Me.R27.Text = "Torque"
        Me.R27.UseVisualStyleBackColor = True
        '
        'R26
        '
        Me.R26.AutoSize = True
        Me.R26.Location = New System.Drawing.Point(117, 37)
        Me.R26.Name = "R26"
        Me.R26.Size = New System.Drawing.Size(49, 17)
        Me.R26.TabIndex = 9
        Me.R26.TabStop = True
        Me.R26.Text = "RPM"
        Me.R26.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(19, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 16)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Dyno 1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(116, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 16)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Dyno 2"
        '
        'R8
        '
        Me.R8.AutoSize = True
        Me.R8.Location = New System.Drawing.Point(9, 139)
        Me.R8.Name = "R8"
        Me.R8.Size = New System.Drawing.Size(85, 17)
        Me.R8.TabIndex = 17
        Me.R8.TabStop = True
        Me.R8.Text = "Engine RPM"
        Me.R8.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(38, 159)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(93, 16)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Environment"
        '
        'R1
        '
        Me.R1.AutoSize = True
        Me.R1.Location = New System.Drawing.Point(12, 172)
        Me.R1.Name = "R1"
        Me.R1.Size = New System.Drawing.Size(48, 17)
        Me.R1.TabIndex = 19
        Me.R1.TabStop = True
        Me.R1.Text = "Time"
        Me.R1.UseVisualStyleBackColor = True
        '
        'R23
        '
        Me.R23.AutoSize = True
        Me.R23.Location = New System.Drawing.Point(12, 188)
        Me.R23.Name = "R23"
        Me.R23.Size = New System.Drawing.Size(52, 17)
        Me.R23.TabIndex = 20
        Me.R23.TabStop = True
        Me.R23.Text = "Temp"
        Me.R23.UseVisualStyleBackColor = True
        '
        'R24
        '
        Me.R24.AutoSize = True
        Me.R24.Location = New System.Drawing.Point(114, 172)
        Me.R24.Name = "R24"
        Me.R24.Size = New System.Drawing.Size(66, 17)
        Me.R24.TabIndex = 21
        Me.R24.TabStop = True
        Me.R24.Text = "Pressure"
        Me.R24.UseVisualStyleBackColor = True
        '
        'R25
        '
        Me.R25.AutoSize = True
        Me.R25.Location = New System.Drawing.Point(114, 188)
        Me.R25.Name = "R25"
        Me.R25.Size = New System.Drawing.Size(65, 17)
        Me.R25.TabIndex = 22
        Me.R25.TabStop = True
        Me.R25.Text = "Humidity"
        Me.R25.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(38, 205)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(102, 16)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Analog Inputs"
        '
        'R9
        '
        Me.R9.AutoSize = True
        Me.R9.Location = New System.Drawing.Point(4, 224)
        Me.R9.Name = "R9"
        Me.R9.Size = New System.Drawing.Size(41, 17)
        Me.R9.TabIndex = 24
        Me.R9.TabStop = True
        Me.R9.Text = "AI1"
        Me.R9.UseVisualStyleBackColor = True
        '
        'R10
        '
        Me.R10.AutoSize = True
        Me.R10.Location = New System.Drawing.Point(53, 224)
        Me.R10.Name = "R10"
        Me.R10.Size = New System.Drawing.Size(41, 17)
        Me.R10.TabIndex = 25
        Me.R10.TabStop = True
        Me.R10.Text = "AI2"
        Me.R10.UseVisualStyleBackColor = True
        '
        'R11
        '
        Me.R11.AutoSize = True
        Me.R11.Location = New System.Drawing.Point(105, 224)
        Me.R11.Name = "R11"
        Me.R11.Size = New System.Drawing.Size(41, 17)
        Me.R11.TabIndex = 26
        Me.R11.TabStop = True
        Me.R11.Text = "AI3"
        Me.R11.UseVisualStyleBackColor = True
        '
        'R12
        '
        Me.R12.AutoSize = True
        Me.R12.Location = New System.Drawing.Point(157, 224)
        Me.R12.Name = "R12"
        Me.R12.Size = New System.Drawing.Size(41, 17)
        Me.R12.TabIndex = 27
        Me.R12.TabStop = True
        Me.R12.Text = "AI4"
        Me.R12.UseVisualStyleBackColor = True
        '
        'R16
        '
        Me.R16.AutoSize = True
        Me.R16.Location = New System.Drawing.Point(157, 241)
        Me.R16.Name = "R16"
        Me.R16.Size = New System.Drawing.Size(41, 17)
        Me.R16.TabIndex = 31
        Me.R16.TabStop = True
        Me.R16.Text = "AI8"
        Me.R16.UseVisualStyleBackColor = True
        '
        'R15
        '
        Me.R15.AutoSize = True
        Me.R15.Location = New System.Drawing.Point(105, 241)
        Me.R15.Name = "R15"
        Me.R15.Size = New System.Drawing.Size(41, 17)
        Me.R15.TabIndex = 30
        Me.R15.TabStop = True
        Me.R15.Text = "AI7"
        Me.R15.UseVisualStyleBackColor = True
        '
        'R14
        '
        Me.R14.AutoSize = True
        Me.R14.Location = New System.Drawing.Point(53, 241)
        Me.R14.Name = "R14"
        Me.R14.Size = New System.Drawing.Size(41, 17)
        Me.R14.TabIndex = 29
        Me.R14.TabStop = True
        Me.R14.Text = "AI6"
        Me.R14.UseVisualStyleBackColor = True
        '
        'R13
        '
        Me.R13.AutoSize = True
        Me.R13.Location = New System.Drawing.Point(4, 241)
        Me.R13.Name = "R13"
        Me.R13.Size = New System.Drawing.Size(41, 17)
        Me.R13.TabIndex = 28
        Me.R13.TabStop = True
        Me.R13.Text = "AI5"
        Me.R13.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(38, 259)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(113, 16)
        Me.Label5.TabIndex = 32
        Me.Label5.Text = "Analog Outputs"
        '
        'R17
        '
        Me.R17.AutoSize = True
        Me.R17.Location = New System.Drawing.Point(4, 277)
        Me.R17.Name = "R17"
        Me.R17.Size = New System.Drawing.Size(46, 17)
        Me.R17.TabIndex = 33
        Me.R17.TabStop = True
        Me.R17.Text = "AO1"
        Me.R17.UseVisualStyleBackColor = True
        '
        'R18
        '
        Me.R18.AutoSize = True
        Me.R18.Location = New System.Drawing.Point(53, 277)
        Me.R18.Name = "R18"
        Me.R18.Size = New System.Drawing.Size(46, 17)
        Me.R18.TabIndex = 34
        Me.R18.TabStop = True
        Me.R18.Text = "AO2"
        Me.R18.UseVisualStyleBackColor = True
        '
        'R19
        '
        Me.R19.AutoSize = True
        Me.R19.Location = New System.Drawing.Point(105, 277)
        Me.R19.Name = "R19"
        Me.R19.Size = New System.Drawing.Size(46, 17)
        Me.R19.TabIndex = 35
        Me.R19.TabStop = True
        Me.R19.Text = "AO3"
        Me.R19.UseVisualStyleBackColor = True
        '
        'R20
        '
        Me.R20.AutoSize = True
        Me.R20.Location = New System.Drawing.Point(157, 277)
        Me.R20.Name = "R20"
        Me.R20.Size = New System.Drawing.Size(46, 17)
        Me.R20.TabIndex = 36
        Me.R20.TabStop = True
        Me.R20.Text = "AO4"
        Me.R20.UseVisualStyleBackColor = True
        '
        'R21
        '
        Me.R21.AutoSize = True
        Me.R21.Location = New System.Drawing.Point(4, 296)
        Me.R21.Name = "R21"
        Me.R21.Size = New System.Drawing.Size(81, 17)
        Me.R21.TabIndex = 37
        Me.R21.TabStop = True
        Me.R21.Text = "Digital Input"
        Me.R21.UseVisualStyleBackColor = True
        '
        'R22
        '
        Me.R22.AutoSize = True
        Me.R22.Location = New System.Drawing.Point(105, 296)
        Me.R22.Name = "R22"
        Me.R22.Size = New System.Drawing.Size(89, 17)
        Me.R22.TabIndex = 38
        Me.R22.TabStop = True
        Me.R22.Text = "Digital Output"
        Me.R22.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(77, 403)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(46, 16)
        Me.Label6.TabIndex = 39
        Me.Label6.Text = "FUEL"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(25, 367)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(146, 16)
        Me.Label8.TabIndex = 41
        Me.Label8.Text = "User Defined MATH"
        '
        'R32
        '
        Me.R32.AutoSize = True
        Me.R32.Location = New System.Drawing.Point(117, 139)
        Me.R32.Name = "R32"
        Me.R32.Size = New System.Drawing.Size(82, 17)
        Me.R32.TabIndex = 42
        Me.R32.TabStop = True
        Me.R32.Text = "Total Power"
        Me.R32.UseVisualStyleBackColor = True
        '
        'R37
        '
        Me.R37.AutoSize = True
        Me.R37.Location = New System.Drawing.Point(7, 385)
        Me.R37.Name = "R37"
        Me.R37.Size = New System.Drawing.Size(40, 17)
        Me.R37.TabIndex = 43
        Me.R37.TabStop = True
        Me.R37.Text = "M1"
        Me.R37.UseVisualStyleBackColor = True
        '
        'R38
        '
        Me.R38.AutoSize = True
        Me.R38.Location = New System.Drawing.Point(57, 385)
        Me.R38.Name = "R38"
        Me.R38.Size = New System.Drawing.Size(40, 17)
        Me.R38.TabIndex = 44
        Me.R38.TabStop = True
        Me.R38.Text = "M2"
        Me.R38.UseVisualStyleBackColor = True
        '
        'R39
        '
        Me.R39.AutoSize = True
        Me.R39.Location = New System.Drawing.Point(104, 385)
        Me.R39.Name = "R39"
        Me.R39.Size = New System.Drawing.Size(40, 17)
        Me.R39.TabIndex = 45
        Me.R39.TabStop = True
        Me.R39.Text = "M3"
        Me.R39.UseVisualStyleBackColor = True
        '
        'R40
        '
        Me.R40.AutoSize = True
        Me.R40.Location = New System.Drawing.Point(155, 385)
        Me.R40.Name = "R40"
        Me.R40.Size = New System.Drawing.Size(40, 17)
        Me.R40.TabIndex = 46
        Me.R40.TabStop = True
        Me.R40.Text = "M4"
        Me.R40.UseVisualStyleBackColor = True
        '
        'R36
        '
        Me.R36.AutoSize = True
        Me.R36.Location = New System.Drawing.Point(112, 347)
        Me.R36.Name = "R36"
        Me.R36.Size = New System.Drawing.Size(85, 17)
        Me.R36.TabIndex = 51
        Me.R36.TabStop = True
        Me.R36.Text = "Road Speed"
        Me.R36.UseVisualStyleBackColor = True
        '
        'R35
        '
        Me.R35.AutoSize = True
        Me.R35.Location = New System.Drawing.Point(112, 332)
        Me.R35.Name = "R35"
        Me.R35.Size = New System.Drawing.Size(73, 17)
        Me.R35.TabIndex = 50
        Me.R35.TabStop = True
        Me.R35.Text = "Distance1"
        Me.R35.UseVisualStyleBackColor = True
        '
        'R34
        '
        Me.R34.AutoSize = True
        Me.R34.Location = New System.Drawing.Point(10, 347)
        Me.R34.Name = "R34"
        Me.R34.Size = New System.Drawing.Size(75, 17)
        Me.R34.TabIndex = 49
        Me.R34.TabStop = True
        Me.R34.Text = "Pow/Elect"
        Me.R34.UseVisualStyleBackColor = True
        '
        'R33
        '
        Me.R33.AutoSize = True
        Me.R33.Location = New System.Drawing.Point(10, 332)
        Me.R33.Name = "R33"
        Me.R33.Size = New System.Drawing.Size(70, 17)
        Me.R33.TabIndex = 48
        Me.R33.TabStop = True
        Me.R33.Text = "Gear/Slip"
        Me.R33.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(30, 316)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(142, 16)
        Me.Label9.TabIndex = 47
        Me.Label9.Text = "Calculated Chanels"
        '
        'R42
        '
        Me.R42.AutoSize = True
        Me.R42.Location = New System.Drawing.Point(86, 419)
        Me.R42.Name = "R42"
        Me.R42.Size = New System.Drawing.Size(111, 17)
        Me.R42.TabIndex = 53
        Me.R42.TabStop = True
        Me.R42.Text = "Consumption (g/s)"
        Me.R42.UseVisualStyleBackColor = True
        '
        'R41
        '
        Me.R41.AutoSize = True
        Me.R41.Location = New System.Drawing.Point(4, 419)
        Me.R41.Name = "R41"
        Me.R41.Size = New System.Drawing.Size(59, 17)
        Me.R41.TabIndex = 52
        Me.R41.TabStop = True
        Me.R41.Text = "Weight"
        Me.R41.UseVisualStyleBackColor = True
        '
        'R45
        '
        Me.R45.AutoSize = True
        Me.R45.Location = New System.Drawing.Point(133, 453)
        Me.R45.Name = "R45"
        Me.R45.Size = New System.Drawing.Size(40, 17)
        Me.R45.TabIndex = 58
        Me.R45.TabStop = True
        Me.R45.Text = "CO"
        Me.R45.UseVisualStyleBackColor = True
        '
        'R44
        '
        Me.R44.AutoSize = True
        Me.R44.Location = New System.Drawing.Point(78, 453)
        Me.R44.Name = "R44"
        Me.R44.Size = New System.Drawing.Size(46, 17)
        Me.R44.TabIndex = 57
        Me.R44.TabStop = True
        Me.R44.Text = "CO2"
        Me.R44.UseVisualStyleBackColor = True
        '
        'R43
        '
        Me.R43.AutoSize = True
        Me.R43.Location = New System.Drawing.Point(12, 453)
        Me.R43.Name = "R43"
        Me.R43.Size = New System.Drawing.Size(39, 17)
        Me.R43.TabIndex = 56
        Me.R43.TabStop = True
        Me.R43.Text = "O2"
        Me.R43.UseVisualStyleBackColor = True
        '
        'R46
        '
        Me.R46.AutoSize = True
        Me.R46.Location = New System.Drawing.Point(11, 469)
        Me.R46.Name = "R46"
        Me.R46.Size = New System.Drawing.Size(40, 17)
        Me.R46.TabIndex = 55
        Me.R46.TabStop = True
        Me.R46.Text = "HC"
        Me.R46.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(49, 437)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 16)
        Me.Label7.TabIndex = 54
        Me.Label7.Text = "EMISSIONS"
        '
        'R48
        '
        Me.R48.AutoSize = True
        Me.R48.Location = New System.Drawing.Point(133, 472)
        Me.R48.Name = "R48"
        Me.R48.Size = New System.Drawing.Size(60, 17)
        Me.R48.TabIndex = 59
        Me.R48.TabStop = True
        Me.R48.Text = "Opasity"
        Me.R48.UseVisualStyleBackColor = True
        '
        'R47
        '
        Me.R47.AutoSize = True
        Me.R47.Location = New System.Drawing.Point(77, 469)
        Me.R47.Name = "R47"
        Me.R47.Size = New System.Drawing.Size(46, 17)
        Me.R47.TabIndex = 60
        Me.R47.TabStop = True
        Me.R47.Text = "NOx"
        Me.R47.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(74, 490)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 16)
        Me.Label10.TabIndex = 61
        Me.Label10.Text = "OBD"
        '
        'RB56
        '
        Me.RB56.AutoSize = True
        Me.RB56.Location = New System.Drawing.Point(157, 521)
        Me.RB56.Name = "RB56"
        Me.RB56.Size = New System.Drawing.Size(46, 17)
        Me.RB56.TabIndex = 69
        Me.RB56.TabStop = True
        Me.RB56.Text = "OB8"
        Me.RB56.UseVisualStyleBackColor = True
        '
        'RB55
        '
        Me.RB55.AutoSize = True
        Me.RB55.Location = New System.Drawing.Point(105, 521)
        Me.RB55.Name = "RB55"
        Me.RB55.Size = New System.Drawing.Size(46, 17)
        Me.RB55.TabIndex = 68
        Me.RB55.TabStop = True
        Me.RB55.Text = "OB7"
        Me.RB55.UseVisualStyleBackColor = True
        '
        'RB54
        '
        Me.RB54.AutoSize = True
        Me.RB54.Location = New System.Drawing.Point(53, 521)
        Me.RB54.Name = "RB54"
        Me.RB54.Size = New System.Drawing.Size(46, 17)
        Me.RB54.TabIndex = 67
        Me.RB54.TabStop = True
        Me.RB54.Text = "OB6"
        Me.RB54.UseVisualStyleBackColor = True
        '
        'RB53
        '
        Me.RB53.AutoSize = True
        Me.RB53.Location = New System.Drawing.Point(4, 521)
        Me.RB53.Name = "RB53"
        Me.RB53.Size = New System.Drawing.Size(46, 17)
        Me.RB53.TabIndex = 66
        Me.RB53.TabStop = True
        Me.RB53.Text = "OB5"
        Me.RB53.UseVisualStyleBackColor = True
        '
        'RB52
        '
        Me.RB52.AutoSize = True
        Me.RB52.Location = New System.Drawing.Point(157, 504)
        Me.RB52.Name = "RB52"
        Me.RB52.Size = New System.Drawing.Size(46, 17)
        Me.RB52.TabIndex = 65
        Me.RB52.TabStop = True
        Me.RB52.Text = "OB4"
        Me.RB52.UseVisualStyleBackColor = True
        '
        'RB51
        '
        Me.RB51.AutoSize = True
        Me.RB51.Location = New System.Drawing.Point(105, 504)
        Me.RB51.Name = "RB51"
        Me.RB51.Size = New System.Drawing.Size(46, 17)
        Me.RB51.TabIndex = 64
        Me.RB51.TabStop = True
        Me.RB51.Text = "OB3"
        Me.RB51.UseVisualStyleBackColor = True
        '
        'RB50
        '
        Me.RB50.AutoSize = True
        Me.RB50.Location = New System.Drawing.Point(53, 504)
        Me.RB50.Name = "RB50"
        Me.RB50.Size = New System.Drawing.Size(46, 17)
        Me.RB50.TabIndex = 63
        Me.RB50.TabStop = True
        Me.RB50.Text = "OB2"
        Me.RB50.UseVisualStyleBackColor = True
        '
        'RB49
        '
        Me.RB49.AutoSize = True
        Me.RB49.Location = New System.Drawing.Point(4, 504)
        Me.RB49.Name = "RB49"
        Me.RB49.Size = New System.Drawing.Size(46, 17)
        Me.RB49.TabIndex = 62
        Me.RB49.TabStop = True
        Me.RB49.Text = "OB1"
        Me.RB49.UseVisualStyleBackColor = True
        '
        'RB64
        '
        Me.RB64.AutoSize = True
        Me.RB64.Location = New System.Drawing.Point(157, 572)
        Me.RB64.Name = "RB64"
        Me.RB64.Size = New System.Drawing.Size(45, 17)
        Me.RB64.TabIndex = 78
        Me.RB64.TabStop = True
        Me.RB64.Text = "XA8"
        Me.RB64.UseVisualStyleBackColor = True
        '
        'RB63
        '
        Me.RB63.AutoSize = True
        Me.RB63.Location = New System.Drawing.Point(105, 572)
        Me.RB63.Name = "RB63"
        Me.RB63.Size = New System.Drawing.Size(45, 17)
        Me.RB63.TabIndex = 77
        Me.RB63.TabStop = True
        Me.RB63.Text = "XA7"
        Me.RB63.UseVisualStyleBackColor = True
        '
        'RB62
        '
        Me.RB62.AutoSize = True
        Me.RB62.Location = New System.Drawing.Point(53, 572)
        Me.RB62.Name = "RB62"
        Me.RB62.Size = New System.Drawing.Size(45, 17)
        Me.RB62.TabIndex = 76
        Me.RB62.TabStop = True
        Me.RB62.Text = "XA6"
        Me.RB62.UseVisualStyleBackColor = True
        '
        'RB61
        '
        Me.RB61.AutoSize = True
        Me.RB61.Location = New System.Drawing.Point(4, 572)
        Me.RB61.Name = "RB61"
        Me.RB61.Size = New System.Drawing.Size(45, 17)
        Me.RB61.TabIndex = 75
        Me.RB61.TabStop = True
        Me.RB61.Text = "XA5"
        Me.RB61.UseVisualStyleBackColor = True
        '
        'RB60
        '
        Me.RB60.AutoSize = True
        Me.RB60.Location = New System.Drawing.Point(157, 555)
        Me.RB60.Name = "RB60"
        Me.RB60.Size = New System.Drawing.Size(45, 17)
        Me.RB60.TabIndex = 74
        Me.RB60.TabStop = True
        Me.RB60.Text = "XA4"
        Me.RB60.UseVisualStyleBackColor = True
        '
        'RB59
        '
        Me.RB59.AutoSize = True
        Me.RB59.Location = New System.Drawing.Point(105, 555)
        Me.RB59.Name = "RB59"
        Me.RB59.Size = New System.Drawing.Size(45, 17)
        Me.RB59.TabIndex = 73
        Me.RB59.TabStop = True
        Me.RB59.Text = "XA3"
        Me.RB59.UseVisualStyleBackColor = True
        '
        'RB58
        '
        Me.RB58.AutoSize = True
        Me.RB58.Location = New System.Drawing.Point(53, 555)
        Me.RB58.Name = "RB58"
        Me.RB58.Size = New System.Drawing.Size(45, 17)
        Me.RB58.TabIndex = 72
        Me.RB58.TabStop = True
        Me.RB58.Text = "XA2"
        Me.RB58.UseVisualStyleBackColor = True
        '
        'RB57
        '
        Me.RB57.AutoSize = True
        Me.RB57.Location = New System.Drawing.Point(4, 555)
        Me.RB57.Name = "RB57"
        Me.RB57.Size = New System.Drawing.Size(45, 17)
        Me.RB57.TabIndex = 71
        Me.RB57.TabStop = True
        Me.RB57.Text = "XA1"
        Me.RB57.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(45, 541)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(109, 16)
        Me.Label11.TabIndex = 70
        Me.Label11.Text = "Extended DAQ"
        '
        'RB72
        '
        Me.RB72.AutoSize = True
        Me.RB72.Location = New System.Drawing.Point(156, 606)
        Me.RB72.Name = "RB72"
        Me.RB72.Size = New System.Drawing.Size(44, 17)
        Me.RB72.TabIndex = 86
        Me.RB72.TabStop = True
        Me.RB72.Text = "X16"
        Me.RB72.UseVisualStyleBackColor = True
        '
        'RB71
        '
        Me.RB71.AutoSize = True
        Me.RB71.Location = New System.Drawing.Point(104, 606)
        Me.RB71.Name = "RB71"
        Me.RB71.Size = New System.Drawing.Size(44, 17)
        Me.RB71.TabIndex = 85
        Me.RB71.TabStop = True
        Me.RB71.Text = "X15"
        Me.RB71.UseVisualStyleBackColor = True
        '
        'RB70
        '
        Me.RB70.AutoSize = True
        Me.RB70.Location = New System.Drawing.Point(52, 606)
        Me.RB70.Name = "RB70"
        Me.RB70.Size = New System.Drawing.Size(44, 17)
        Me.RB70.TabIndex = 84
        Me.RB70.TabStop = True
        Me.RB70.Text = "X14"
        Me.RB70.UseVisualStyleBackColor = True
        '
        'RB69
        '
        Me.RB69.AutoSize = True
        Me.RB69.Location = New System.Drawing.Point(3, 606)
        Me.RB69.Name = "RB69"
        Me.RB69.Size = New System.Drawing.Size(44, 17)
        Me.RB69.TabIndex = 83
        Me.RB69.TabStop = True
        Me.RB69.Text = "X13"
        Me.RB69.UseVisualStyleBackColor = True
        '
        'RB68
        '
        Me.RB68.AutoSize = True
        Me.RB68.Location = New System.Drawing.Point(156, 589)
        Me.RB68.Name = "RB68"
        Me.RB68.Size = New System.Drawing.Size(44, 17)
        Me.RB68.TabIndex = 82
        Me.RB68.TabStop = True
        Me.RB68.Text = "X12"
        Me.RB68.UseVisualStyleBackColor = True
        '
        'RB67
        '
        Me.RB67.AutoSize = True
        Me.RB67.Location = New System.Drawing.Point(104, 589)
        Me.RB67.Name = "RB67"
        Me.RB67.Size = New System.Drawing.Size(44, 17)
        Me.RB67.TabIndex = 81
        Me.RB67.TabStop = True
        Me.RB67.Text = "X11"
        Me.RB67.UseVisualStyleBackColor = True
        '
        'RB66
        '
        Me.RB66.AutoSize = True
        Me.RB66.Location = New System.Drawing.Point(52, 589)
        Me.RB66.Name = "RB66"
        Me.RB66.Size = New System.Drawing.Size(44, 17)
        Me.RB66.TabIndex = 80
        Me.RB66.TabStop = True
        Me.RB66.Text = "X10"
        Me.RB66.UseVisualStyleBackColor = True
        '
        'RB65
        '
        Me.RB65.AutoSize = True
        Me.RB65.Location = New System.Drawing.Point(3, 589)
        Me.RB65.Name = "RB65"
        Me.RB65.Size = New System.Drawing.Size(45, 17)
        Me.RB65.TabIndex = 79
        Me.RB65.TabStop = True
        Me.RB65.Text = "XA9"
        Me.RB65.UseVisualStyleBackColor = True
        '
        'FDisp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(203, 658)
        Me.Controls.Add(Me.RB72)
        Me.Controls.Add(Me.RB71)
        Me.Controls.Add(Me.RB70)
        Me.Controls.Add(Me.RB69)
        Me.Controls.Add(Me.RB68)
        Me.Controls.Add(Me.RB67)
        Me.Controls.Add(Me.RB66)
        Me.Controls.Add(Me.RB65)
        Me.Controls.Add(Me.RB64)
        Me.Controls.Add(Me.RB63)
        Me.Controls.Add(Me.RB62)
        Me.Controls.Add(Me.RB61)
        Me.Controls.Add(Me.RB60)
        Me.Controls.Add(Me.RB59)
        Me.Controls.Add(Me.RB58)
        Me.Controls.Add(Me.RB57)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.RB56)
        Me.Controls.Add(Me.RB55)
        Me.Controls.Add(Me.RB54)
        Me.Controls.Add(Me.RB53)
        Me.Controls.Add(Me.RB52)
        Me.Controls.Add(Me.RB51)
        Me.Controls.Add(Me.RB50)
        Me.Controls.Add(Me.RB49)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.R47)
        Me.Controls.Add(Me.R48)
        Me.Controls.Add(Me.R45)
        Me.Controls.Add(Me.R44)
        Me.Controls.Add(Me.R43)
        Me.Controls.Add(Me.R46)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.R42)
        Me.Controls.Add(Me.R41)
        Me.Controls.Add(Me.R36)
        Me.Controls.Add(Me.R35)
        Me.Controls.Add(Me.R34)
        Me.Controls.Add(Me.R33)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.R40)
        Me.Controls.Add(Me.R39)
        Me.Controls.Add(Me.R38)
        Me.Controls.Add(Me.R37)
        Me.Controls.Add(Me.R32)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.R22)
        Me.Controls.Add(Me.R21)
        Me.Controls.Add(Me.R20)
        Me.Controls.Add(Me.R19)
        Me.Controls.Add(Me.R18)
        Me.Controls.Add(Me.R17)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.R16)
        Me.Controls.Add(Me.R15)
        Me.Controls.Add(Me.R14)
        Me.Controls.Add(Me.R13)
        Me.Controls.Add(Me.R12)
        Me.Controls.Add(Me.R11)
        Me.Controls.Add(Me.R10)
        Me.Controls.Add(Me.R9)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.R25)
        Me.Controls.Add(Me.R24)
        Me.Controls.Add(Me.R23)
        Me.Controls.Add(Me.R1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.R8)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.R31)
        Me.Controls.Add(Me.R30)
        Me.Controls.Add(Me.R29)
        Me.Controls.Add(Me.R28)
        Me.Controls.Add(Me.R27)
        Me.Controls.Add(Me.R26)
        Me.Controls.Add(Me.R7)
        Me.Controls.Add(Me.R6)
        Me.Controls.Add(Me.R5)
        Me.Controls.Add(Me.R4)
        Me.Controls.Add(Me.R3)
        Me.Controls.Add(Me.R2)
        Me.Controls.Add(Me.Babort)
        Me.Controls.Add(Me.Bsave)
        Me.Controls.Add(Me.Ldisp)
        Me.Name = "FDisp"
        Me.Text = "Select Parameter to Display"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Ldisp As System.Windows.Forms.Label
    Friend WithEvents Bsave As System.Windows.Forms.Button
    Friend WithEvents Babort As System.Windows.Forms.Button
    Friend WithEvents R2 As System.Windows.Forms.RadioButton
    Friend WithEvents R3 As System.Windows.Forms.RadioButton
    Friend WithEvents R4 As System.Windows.Forms.RadioButton
    Friend WithEvents R5 As System.Windows.Forms.RadioButton
    Friend WithEvents R6 As System.Windows.Forms.RadioButton
    Friend WithEvents R7 As System.Windows.Forms.RadioButton
    Friend WithEvents R31 As System.Windows.Forms.RadioButton
    Friend WithEvents R30 As System.Windows.Forms.RadioButton
    Friend WithEvents R29 As System.Windows.Forms.RadioButton
    Friend WithEvents R28 As System.Windows.Forms.RadioButton
    Friend WithEvents R27 As System.Windows.Forms.RadioButton
    Friend WithEvents R26 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents R8 As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents R1 As System.Windows.Forms.RadioButton
    Friend WithEvents R23 As System.Windows.Forms.RadioButton
    Friend WithEvents R24 As System.Windows.Forms.RadioButton
    Friend WithEvents R25 As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents R9 As System.Windows.Forms.RadioButton
    Friend WithEvents R10 As System.Windows.Forms.RadioButton
    Friend WithEvents R11 As System.Windows.Forms.RadioButton
    Friend WithEvents R12 As System.Windows.Forms.RadioButton
    Friend WithEvents R16 As System.Windows.Forms.RadioButton
    Friend WithEvents R15 As System.Windows.Forms.RadioButton
    Friend WithEvents R14 As System.Windows.Forms.RadioButton
    Friend WithEvents R13 As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents R17 As System.Windows.Forms.RadioButton
    Friend WithEvents R18 As System.Windows.Forms.RadioButton
    Friend WithEvents R19 As System.Windows.Forms.RadioButton
    Friend WithEvents R20 As System.Windows.Forms.RadioButton
    Friend WithEvents R21 As System.Windows.Forms.RadioButton
    Friend WithEvents R22 As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents R32 As System.Windows.Forms.RadioButton
    Friend WithEvents R37 As System.Windows.Forms.RadioButton
    Friend WithEvents R38 As System.Windows.Forms.RadioButton
    Friend WithEvents R39 As System.Windows.Forms.RadioButton
    Friend WithEvents R40 As System.Windows.Forms.RadioButton
    Friend WithEvents R36 As System.Windows.Forms.RadioButton
    Friend WithEvents R35 As System.Windows.Forms.RadioButton
    Friend WithEvents R34 As System.Windows.Forms.RadioButton
    Friend WithEvents R33 As System.Windows.Forms.RadioButton
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents R42 As System.Windows.Forms.RadioButton
    Friend WithEvents R41 As System.Windows.Forms.RadioButton
    Friend WithEvents R45 As System.Windows.Forms.RadioButton
    Friend WithEvents R44 As System.Windows.Forms.RadioButton
    Friend WithEvents R43 As System.Windows.Forms.RadioButton
    Friend WithEvents R46 As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents R48 As System.Windows.Forms.RadioButton
    Friend WithEvents R47 As System.Windows.Forms.RadioButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents RB56 As System.Windows.Forms.RadioButton
    Friend WithEvents RB55 As System.Windows.Forms.RadioButton
    Friend WithEvents RB54 As System.Windows.Forms.RadioButton
    Friend WithEvents RB53 As System.Windows.Forms.RadioButton
    Friend WithEvents RB52 As System.Windows.Forms.RadioButton
    Friend WithEvents RB51 As System.Windows.Forms.RadioButton
    Friend WithEvents RB50 As System.Windows.Forms.RadioButton
    Friend WithEvents RB49 As System.Windows.Forms.RadioButton
    Friend WithEvents RB64 As System.Windows.Forms.RadioButton
    Friend WithEvents RB63 As System.Windows.Forms.RadioButton
    Friend WithEvents RB62 As System.Windows.Forms.RadioButton
    Friend WithEvents RB61 As System.Windows.Forms.RadioButton
    Friend WithEvents RB60 As System.Windows.Forms.RadioButton
    Friend WithEvents RB59 As System.Windows.Forms.RadioButton
    Friend WithEvents RB58 As System.Windows.Forms.RadioButton
    Friend WithEvents RB57 As System.Windows.Forms.RadioButton
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents RB72 As System.Windows.Forms.RadioButton
    Friend WithEvents RB71 As System.Windows.Forms.RadioButton
    Friend WithEvents RB70 As System.Windows.Forms.RadioButton
    Friend WithEvents RB69 As System.Windows.Forms.RadioButton
    Friend WithEvents RB68 As System.Windows.Forms.RadioButton
    Friend WithEvents RB67 As System.Windows.Forms.RadioButton
    Friend WithEvents RB66 As System.Windows.Forms.RadioButton
    Friend WithEvents RB65 As System.Windows.Forms.RadioButton
End Class
