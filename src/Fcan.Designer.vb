<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fcan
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
        Me.BAbrt = New System.Windows.Forms.Button()
        Me.Bhelp = New System.Windows.Forms.Button()
        Me.BSav = New System.Windows.Forms.Button()
        Me.CBD1 = New System.Windows.Forms.ComboBox()
        Me.CBCH = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TBadd = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Lins = New System.Windows.Forms.Label()
        Me.TBCmdi = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TBStrt = New System.Windows.Forms.TextBox()
        Me.TBCmd = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CBRep = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TBint = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TBBO1 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TBIO1 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TBBits1 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TBB = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.BOC = New System.Windows.Forms.Button()
        Me.Lout = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Ld1 = New System.Windows.Forms.Label()
        Me.Ldat = New System.Windows.Forms.Label()
        Me.LD2 = New System.Windows.Forms.Label()
        Me.TBBits2 = New System.Windows.Forms.TextBox()
        Me.TBIO2 = New System.Windows.Forms.TextBox()
        Me.TBBO2 = New System.Windows.Forms.TextBox()
        Me.CBD2 = New System.Windows.Forms.ComboBox()
        Me.LD3 = New System.Windows.Forms.Label()
        Me.TBBits3 = New System.Windows.Forms.TextBox()
        Me.TBIO3 = New System.Windows.Forms.TextBox()
        Me.TBBO3 = New System.Windows.Forms.TextBox()
        Me.CBD3 = New System.Windows.Forms.ComboBox()
        Me.LD4 = New System.Windows.Forms.Label()
        Me.TBBits4 = New System.Windows.Forms.TextBox()
        Me.TBIO4 = New System.Windows.Forms.TextBox()
        Me.TBBO4 = New System.Windows.Forms.TextBox()
        Me.CBD4 = New System.Windows.Forms.ComboBox()
        Me.TBP = New System.Windows.Forms.ComboBox()
        Me.CBAuto = New System.Windows.Forms.CheckBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.LD5 = New System.Windows.Forms.Label()
        Me.TBBits5 = New System.Windows.Forms.TextBox()
        Me.TBIO5 = New System.Windows.Forms.TextBox()
        Me.TBBO5 = New System.Windows.Forms.TextBox()
        Me.CBD5 = New System.Windows.Forms.ComboBox()
        Me.Ltmp = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Lcanread = New System.Windows.Forms.TextBox()
        Me.CBrev = New System.Windows.Forms.CheckBox()
        Me.SHOWall = New System.Windows.Forms.CheckBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'BAbrt
        '
        Me.BAbrt.Location = New System.Drawing.Point(-1, 435)
        Me.BAbrt.Name = "BAbrt"
        Me.BAbrt.Size = New System.Drawing.Size(52, 23)
        Me.BAbrt.TabIndex = 95
        Me.BAbrt.Text = "ABORT"
        Me.BAbrt.UseVisualStyleBackColor = True
        '
        'Bhelp
        '
        Me.Bhelp.Location = New System.Drawing.Point(107, 435)
        Me.Bhelp.Name = "Bhelp"
        Me.Bhelp.Size = New System.Drawing.Size(59, 23)
        Me.Bhelp.TabIndex = 97
        Me.Bhelp.Text = "HELP"
        Me.Bhelp.UseVisualStyleBackColor = True
        '
        'BSav
        '
        Me.BSav.Location = New System.Drawing.Point(243, 435)
        Me.BSav.Name = "BSav"
        Me.BSav.Size = New System.Drawing.Size(49, 23)
        Me.BSav.TabIndex = 96
        Me.BSav.Text = "SET"
        Me.BSav.UseVisualStyleBackColor = True
        '
        'CBD1
        '
        Me.CBD1.FormattingEnabled = True
        Me.CBD1.Location = New System.Drawing.Point(218, 253)
        Me.CBD1.MaxDropDownItems = 17
        Me.CBD1.Name = "CBD1"
        Me.CBD1.Size = New System.Drawing.Size(71, 21)
        Me.CBD1.TabIndex = 316
        '
        'CBCH
        '
        Me.CBCH.FormattingEnabled = True
        Me.CBCH.Location = New System.Drawing.Point(6, 21)
        Me.CBCH.Name = "CBCH"
        Me.CBCH.Size = New System.Drawing.Size(39, 21)
        Me.CBCH.TabIndex = 318
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 346
        Me.Label1.Text = "Channel"
        '
        'TBadd
        '
        Me.TBadd.Location = New System.Drawing.Point(3, 67)
        Me.TBadd.Name = "TBadd"
        Me.TBadd.Size = New System.Drawing.Size(70, 20)
        Me.TBadd.TabIndex = 345
        Me.TBadd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TBadd, "Device address in HEX")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 13)
        Me.Label2.TabIndex = 347
        Me.Label2.Text = "Address"
        '
        'Lins
        '
        Me.Lins.AutoSize = True
        Me.Lins.Location = New System.Drawing.Point(102, 51)
        Me.Lins.Name = "Lins"
        Me.Lins.Size = New System.Drawing.Size(105, 13)
        Me.Lins.TabIndex = 348
        Me.Lins.Text = "Instanious Command"
        '
        'TBCmdi
        '
        Me.TBCmdi.Location = New System.Drawing.Point(90, 67)
        Me.TBCmdi.Name = "TBCmdi"
        Me.TBCmdi.Size = New System.Drawing.Size(145, 20)
        Me.TBCmdi.TabIndex = 349
        Me.TBCmdi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TBCmdi, "This is the HEX command/data. A CR will be appended.")
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(241, 64)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(49, 23)
        Me.Button1.TabIndex = 350
        Me.Button1.Text = "SEND"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 405)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(288, 26)
        Me.Label4.TabIndex = 351
        Me.Label4.Text = "Setup CAN comunications for READING CAN data into " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "data chan" & _
    "nels, or SENDING data channels to CAN devices"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(1, 113)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 13)
        Me.Label5.TabIndex = 352
        Me.Label5.Text = "Setup Cmd"
        '
        'TBStrt
        '
        Me.TBStrt.Location = New System.Drawing.Point(67, 110)
        Me.TBStrt.Name = "TBStrt"
        Me.TBStrt.Size = New System.Drawing.Size(222, 20)
        Me.TBStrt.TabIndex = 353
        Me.TBStrt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TBStrt, "Preface with ""T"" and ADDRESS for coms to device, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "For SLCAN device send ""S5[13" & _
    "]O"" to open" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Numbers in brackets will send the ASCII code" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CR eg. [13] i" & _
    "s sent at end of sequence" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'TBCmd
        '
        Me.TBCmd.Location = New System.Drawing.Point(67, 136)
        Me.TBCmd.Name = "TBCmd"
        Me.TBCmd.Size = New System.Drawing.Size(145, 20)
        Me.TBCmd.TabIndex = 355
        Me.TBCmd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(0, 139)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 13)
        Me.Label6.TabIndex = 354
        Me.Label6.Text = "Std Comand"
        '
        'CBRep
        '
        Me.CBRep.AutoSize = True
        Me.CBRep.Location = New System.Drawing.Point(31, 162)
        Me.CBRep.Name = "CBRep"
        Me.CBRep.Size = New System.Drawing.Size(67, 17)
        Me.CBRep.TabIndex = 356
        Me.CBRep.Text = "Repeate"
        Me.CBRep.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(113, 163)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 13)
        Me.Label7.TabIndex = 358
        Me.Label7.Text = "Interval (ms)"
        '
        'TBint
        '
        Me.TBint.Location = New System.Drawing.Point(195, 160)
        Me.TBint.Name = "TBint"
        Me.TBint.Size = New System.Drawing.Size(55, 20)
        Me.TBint.TabIndex = 357
        Me.TBint.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(222, 237)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 13)
        Me.Label8.TabIndex = 359
        Me.Label8.Text = "Data Chan"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(9, 238)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(28, 13)
        Me.Label9.TabIndex = 361
        Me.Label9.Text = "Byte"
        '
        'TBBO1
        '
        Me.TBBO1.Location = New System.Drawing.Point(5, 254)
        Me.TBBO1.Name = "TBBO1"
        Me.TBBO1.Size = New System.Drawing.Size(34, 20)
        Me.TBBO1.TabIndex = 360
        Me.TBBO1.Text = "1"
        Me.TBBO1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(52, 238)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(19, 13)
        Me.Label10.TabIndex = 363
        Me.Label10.Text = "Bit"
        '
        'TBIO1
        '
        Me.TBIO1.Location = New System.Drawing.Point(45, 254)
        Me.TBIO1.Name = "TBIO1"
        Me.TBIO1.Size = New System.Drawing.Size(34, 20)
        Me.TBIO1.TabIndex = 362
        Me.TBIO1.Text = "0"
        Me.TBIO1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(89, 238)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(24, 13)
        Me.Label11.TabIndex = 365
        Me.Label11.Text = "Bits"
        '
        'TBBits1
        '
        Me.TBBits1.Location = New System.Drawing.Point(85, 254)
        Me.TBBits1.Name = "TBBits1"
        Me.TBBits1.Size = New System.Drawing.Size(34, 20)
        Me.TBBits1.TabIndex = 364
        Me.TBBits1.Text = "8"
        Me.TBBits1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(6, 194)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(63, 13)
        Me.Label12.TabIndex = 366
        Me.Label12.Text = "RETURN:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(-1, 220)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(123, 13)
        Me.Label14.TabIndex = 368
        Me.Label14.Text = "DATA EXTRACTION"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(70, 5)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(26, 13)
        Me.Label15.TabIndex = 369
        Me.Label15.Text = "Port"
        '
        'TBB
        '
        Me.TBB.Location = New System.Drawing.Point(117, 21)
        Me.TBB.Name = "TBB"
        Me.TBB.Size = New System.Drawing.Size(53, 20)
        Me.TBB.TabIndex = 372
        Me.TBB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(127, 5)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(32, 13)
        Me.Label16.TabIndex = 371
        Me.Label16.Text = "Baud"
        '
        'BOC
        '
        Me.BOC.Location = New System.Drawing.Point(230, 21)
        Me.BOC.Name = "BOC"
        Me.BOC.Size = New System.Drawing.Size(59, 23)
        Me.BOC.TabIndex = 373
        Me.BOC.Text = "OPEN"
        Me.BOC.UseVisualStyleBackColor = True
        '
        'Lout
        '
        Me.Lout.AutoSize = True
        Me.Lout.Location = New System.Drawing.Point(60, 93)
        Me.Lout.Name = "Lout"
        Me.Lout.Size = New System.Drawing.Size(65, 13)
        Me.Lout.TabIndex = 374
        Me.Lout.Text = "OUTGOING"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(218, 135)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(74, 23)
        Me.Button3.TabIndex = 376
        Me.Button3.Text = "Grab INST"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Ld1
        '
        Me.Ld1.AutoSize = True
        Me.Ld1.Location = New System.Drawing.Point(134, 256)
        Me.Ld1.Name = "Ld1"
        Me.Ld1.Size = New System.Drawing.Size(42, 13)
        Me.Ld1.TabIndex = 377
        Me.Ld1.Text = "VALUE"
        '
        'Ldat
        '
        Me.Ldat.AutoSize = True
        Me.Ldat.Location = New System.Drawing.Point(125, 222)
        Me.Ldat.Name = "Ldat"
        Me.Ldat.Size = New System.Drawing.Size(36, 13)
        Me.Ldat.TabIndex = 378
        Me.Ldat.Text = "DATA"
        '
        'LD2
        '
        Me.LD2.AutoSize = True
        Me.LD2.Location = New System.Drawing.Point(134, 284)
        Me.LD2.Name = "LD2"
        Me.LD2.Size = New System.Drawing.Size(42, 13)
        Me.LD2.TabIndex = 383
        Me.LD2.Text = "VALUE"
        '
        'TBBits2
        '
        Me.TBBits2.Location = New System.Drawing.Point(85, 282)
        Me.TBBits2.Name = "TBBits2"
        Me.TBBits2.Size = New System.Drawing.Size(34, 20)
        Me.TBBits2.TabIndex = 382
        Me.TBBits2.Text = "8"
        Me.TBBits2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TBIO2
        '
        Me.TBIO2.Location = New System.Drawing.Point(45, 282)
        Me.TBIO2.Name = "TBIO2"
        Me.TBIO2.Size = New System.Drawing.Size(34, 20)
        Me.TBIO2.TabIndex = 381
        Me.TBIO2.Text = "0"
        Me.TBIO2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TBBO2
        '
        Me.TBBO2.Location = New System.Drawing.Point(5, 282)
        Me.TBBO2.Name = "TBBO2"
        Me.TBBO2.Size = New System.Drawing.Size(34, 20)
        Me.TBBO2.TabIndex = 380
        Me.TBBO2.Text = "1"
        Me.TBBO2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CBD2
        '
        Me.CBD2.FormattingEnabled = True
        Me.CBD2.Location = New System.Drawing.Point(218, 281)
        Me.CBD2.MaxDropDownItems = 17
        Me.CBD2.Name = "CBD2"
        Me.CBD2.Size = New System.Drawing.Size(71, 21)
        Me.CBD2.TabIndex = 379
        '
        'LD3
        '
        Me.LD3.AutoSize = True
        Me.LD3.Location = New System.Drawing.Point(134, 311)
        Me.LD3.Name = "LD3"
        Me.LD3.Size = New System.Drawing.Size(42, 13)
        Me.LD3.TabIndex = 388
        Me.LD3.Text = "VALUE"
        '
        'TBBits3
        '
        Me.TBBits3.Location = New System.Drawing.Point(85, 309)
        Me.TBBits3.Name = "TBBits3"
        Me.TBBits3.Size = New System.Drawing.Size(34, 20)
        Me.TBBits3.TabIndex = 387
        Me.TBBits3.Text = "8"
        Me.TBBits3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TBIO3
        '
        Me.TBIO3.Location = New System.Drawing.Point(45, 309)
        Me.TBIO3.Name = "TBIO3"
        Me.TBIO3.Size = New System.Drawing.Size(34, 20)
        Me.TBIO3.TabIndex = 386
        Me.TBIO3.Text = "0"
        Me.TBIO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TBBO3
        '
        Me.TBBO3.Location = New System.Drawing.Point(5, 309)
        Me.TBBO3.Name = "TBBO3"
        Me.TBBO3.Size = New System.Drawing.Size(34, 20)
        Me.TBBO3.TabIndex = 385
        Me.TBBO3.Text = "1"
        Me.TBBO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CBD3
        '
        Me.CBD3.FormattingEnabled = True
        Me.CBD3.Location = New System.Drawing.Point(218, 308)
        Me.CBD3.MaxDropDownItems = 17
        Me.CBD3.Name = "CBD3"
        Me.CBD3.Size = New System.Drawing.Size(71, 21)
        Me.CBD3.TabIndex = 384
        '
        'LD4
        '
        Me.LD4.AutoSize = True
        Me.LD4.Location = New System.Drawing.Point(134, 338)
        Me.LD4.Name = "LD4"
        Me.LD4.Size = New System.Drawing.Size(42, 13)
        Me.LD4.TabIndex = 393
        Me.LD4.Text = "VALUE"
        '
        'TBBits4
        '
        Me.TBBits4.Location = New System.Drawing.Point(85, 336)
        Me.TBBits4.Name = "TBBits4"
        Me.TBBits4.Size = New System.Drawing.Size(34, 20)
        Me.TBBits4.TabIndex = 392
        Me.TBBits4.Text = "8"
        Me.TBBits4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TBIO4
        '
        Me.TBIO4.Location = New System.Drawing.Point(45, 336)
        Me.TBIO4.Name = "TBIO4"
        Me.TBIO4.Size = New System.Drawing.Size(34, 20)
        Me.TBIO4.TabIndex = 391
        Me.TBIO4.Text = "0"
        Me.TBIO4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TBBO4
        '
        Me.TBBO4.Location = New System.Drawing.Point(5, 336)
        Me.TBBO4.Name = "TBBO4"
        Me.TBBO4.Size = New System.Drawing.Size(34, 20)
        Me.TBBO4.TabIndex = 390
        Me.TBBO4.Text = "1"
        Me.TBBO4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CBD4
        '
        Me.CBD4.FormattingEnabled = True
        Me.CBD4.Location = New System.Drawing.Point(218, 335)
        Me.CBD4.MaxDropDownItems = 17
        Me.CBD4.Name = "CBD4"
        Me.CBD4.Size = New System.Drawing.Size(71, 21)
        Me.CBD4.TabIndex = 389
        '
        'TBP
        '
        Me.TBP.FormattingEnabled = True
        Me.TBP.Location = New System.Drawing.Point(57, 20)
        Me.TBP.Name = "TBP"
        Me.TBP.Size = New System.Drawing.Size(51, 21)
        Me.TBP.TabIndex = 394
        '
        'CBAuto
        '
        Me.CBAuto.AutoSize = True
        Me.CBAuto.Location = New System.Drawing.Point(179, 22)
        Me.CBAuto.Name = "CBAuto"
        Me.CBAuto.Size = New System.Drawing.Size(42, 17)
        Me.CBAuto.TabIndex = 395
        Me.CBAuto.Text = "ON"
        Me.CBAuto.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(176, 7)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(54, 13)
        Me.Label19.TabIndex = 396
        Me.Label19.Text = "Auto Start"
        '
        'LD5
        '
        Me.LD5.AutoSize = True
        Me.LD5.Location = New System.Drawing.Point(134, 365)
        Me.LD5.Name = "LD5"
        Me.LD5.Size = New System.Drawing.Size(42, 13)
        Me.LD5.TabIndex = 401
        Me.LD5.Text = "VALUE"
        '
        'TBBits5
        '
        Me.TBBits5.Location = New System.Drawing.Point(85, 363)
        Me.TBBits5.Name = "TBBits5"
        Me.TBBits5.Size = New System.Drawing.Size(34, 20)
        Me.TBBits5.TabIndex = 400
        Me.TBBits5.Text = "8"
        Me.TBBits5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TBIO5
        '
        Me.TBIO5.Location = New System.Drawing.Point(45, 363)
        Me.TBIO5.Name = "TBIO5"
        Me.TBIO5.Size = New System.Drawing.Size(34, 20)
        Me.TBIO5.TabIndex = 399
        Me.TBIO5.Text = "0"
        Me.TBIO5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TBBO5
        '
        Me.TBBO5.Location = New System.Drawing.Point(5, 363)
        Me.TBBO5.Name = "TBBO5"
        Me.TBBO5.Size = New System.Drawing.Size(34, 20)
        Me.TBBO5.TabIndex = 398
        Me.TBBO5.Text = "1"
        Me.TBBO5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CBD5
        '
        Me.CBD5.FormattingEnabled = True
        Me.CBD5.Location = New System.Drawing.Point(218, 362)
        Me.CBD5.MaxDropDownItems = 17
        Me.CBD5.Name = "CBD5"
        Me.CBD5.Size = New System.Drawing.Size(71, 21)
        Me.CBD5.TabIndex = 397
        '
        'Ltmp
        '
        Me.Ltmp.AutoSize = True
        Me.Ltmp.Location = New System.Drawing.Point(80, 389)
        Me.Ltmp.Name = "Ltmp"
        Me.Ltmp.Size = New System.Drawing.Size(10, 13)
        Me.Ltmp.TabIndex = 402
        Me.Ltmp.Text = "-"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(4, 93)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 13)
        Me.Label3.TabIndex = 403
        Me.Label3.Text = "SENT:"
        '
        'Lcanread
        '
        Me.Lcanread.Location = New System.Drawing.Point(76, 192)
        Me.Lcanread.Name = "Lcanread"
        Me.Lcanread.Size = New System.Drawing.Size(213, 20)
        Me.Lcanread.TabIndex = 404
        Me.Lcanread.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CBrev
        '
        Me.CBrev.AutoSize = True
        Me.CBrev.Location = New System.Drawing.Point(219, 217)
        Me.CBrev.Name = "CBrev"
        Me.CBrev.Size = New System.Drawing.Size(72, 17)
        Me.CBrev.TabIndex = 405
        Me.CBrev.Text = "LSB-MSB"
        Me.CBrev.UseVisualStyleBackColor = True
        '
        'SHOWall
        '
        Me.SHOWall.AutoSize = True
        Me.SHOWall.Location = New System.Drawing.Point(7, 388)
        Me.SHOWall.Name = "SHOWall"
        Me.SHOWall.Size = New System.Drawing.Size(67, 17)
        Me.SHOWall.TabIndex = 406
        Me.SHOWall.Text = "Show All"
        Me.SHOWall.UseVisualStyleBackColor = True
        '
        'Fcan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 458)
        Me.Controls.Add(Me.SHOWall)
        Me.Controls.Add(Me.CBrev)
        Me.Controls.Add(Me.Lcanread)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Ltmp)
        Me.Controls.Add(Me.LD5)
        Me.Controls.Add(Me.TBBits5)
        Me.Controls.Add(Me.TBIO5)
        Me.Controls.Add(Me.TBBO5)
        Me.Controls.Add(Me.CBD5)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.BOC)
        Me.Controls.Add(Me.CBAuto)
        Me.Controls.Add(Me.TBP)
        Me.Controls.Add(Me.LD4)
        Me.Controls.Add(Me.TBBits4)
        Me.Controls.Add(Me.TBIO4)
        Me.Controls.Add(Me.TBBO4)
        Me.Controls.Add(Me.CBD4)
        Me.Controls.Add(Me.LD3)
        Me.Controls.Add(Me.TBBits3)
        Me.Controls.Add(Me.TBIO3)
        Me.Controls.Add(Me.TBBO3)
        Me.Controls.Add(Me.CBD3)
        Me.Controls.Add(Me.LD2)
        Me.Controls.Add(Me.TBBits2)
        Me.Controls.Add(Me.TBIO2)
        Me.Controls.Add(Me.TBBO2)
        Me.Controls.Add(Me.CBD2)
        Me.Controls.Add(Me.Ldat)
        Me.Controls.Add(Me.Ld1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Lout)
        Me.Controls.Add(Me.TBB)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TBBits1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TBIO1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TBBO1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TBint)
        Me.Controls.Add(Me.CBRep)
        Me.Controls.Add(Me.TBCmd)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TBStrt)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TBCmdi)
        Me.Controls.Add(Me.Lins)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TBadd)
        Me.Controls.Add(Me.CBCH)
        Me.Controls.Add(Me.CBD1)
        Me.Controls.Add(Me.Bhelp)
        Me.Controls.Add(Me.BSav)
        Me.Controls.Add(Me.BAbrt)
        Me.Name = "Fcan"
        Me.Text = "CAN BUS INTERFACE"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BAbrt As System.Windows.Forms.Button
    Friend WithEvents Bhelp As System.Windows.Forms.Button
    Friend WithEvents BSav As System.Windows.Forms.Button
    Friend WithEvents CBD1 As System.Windows.Forms.ComboBox
    Friend WithEvents CBCH As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TBadd As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Lins As System.Windows.Forms.Label
    Friend WithEvents TBCmdi As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TBStrt As System.Windows.Forms.TextBox
    Friend WithEvents TBCmd As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CBRep As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TBint As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TBBO1 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TBIO1 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TBBits1 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TBB As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents BOC As System.Windows.Forms.Button
    Friend WithEvents Lout As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Ld1 As System.Windows.Forms.Label
    Friend WithEvents Ldat As System.Windows.Forms.Label
    Friend WithEvents LD2 As System.Windows.Forms.Label
    Friend WithEvents TBBits2 As System.Windows.Forms.TextBox
    Friend WithEvents TBIO2 As System.Windows.Forms.TextBox
    Friend WithEvents TBBO2 As System.Windows.Forms.TextBox
    Friend WithEvents CBD2 As System.Windows.Forms.ComboBox
    Friend WithEvents LD3 As System.Windows.Forms.Label
    Friend WithEvents TBBits3 As System.Windows.Forms.TextBox
    Friend WithEvents TBIO3 As System.Windows.Forms.TextBox
    Friend WithEvents TBBO3 As System.Windows.Forms.TextBox
    Friend WithEvents CBD3 As System.Windows.Forms.ComboBox
    Friend WithEvents LD4 As System.Windows.Forms.Label
    Friend WithEvents TBBits4 As System.Windows.Forms.TextBox
    Friend WithEvents TBIO4 As System.Windows.Forms.TextBox
    Friend WithEvents TBBO4 As System.Windows.Forms.TextBox
    Friend WithEvents CBD4 As System.Windows.Forms.ComboBox
    Friend WithEvents TBP As System.Windows.Forms.ComboBox
    Friend WithEvents CBAuto As System.Windows.Forms.CheckBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents LD5 As System.Windows.Forms.Label
    Friend WithEvents TBBits5 As System.Windows.Forms.TextBox
    Friend WithEvents TBIO5 As System.Windows.Forms.TextBox
    Friend WithEvents TBBO5 As System.Windows.Forms.TextBox
    Friend WithEvents CBD5 As System.Windows.Forms.ComboBox
    Friend WithEvents Ltmp As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Lcanread As System.Windows.Forms.TextBox
    Friend WithEvents CBrev As System.Windows.Forms.CheckBox
    Friend WithEvents SHOWall As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
