Imports System.IO.Ports
Partial Public Class DM6
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The start: sizes the arrays, fills the lookup tables, creates the sub-forms, ports, control
    ''' arrays and pens, then loads defaults and the calibration file, opens the peripheral ports set
    ''' to open at the start, and starts the timer.
    ''' </summary>
    Private Sub DM6_Start(sender As Object, e As EventArgs) Handles MyBase.Load
        Console.WriteLine("Starting... ")
        ' Each ReDim bound is the highest index, so raw(100) holds 101 elements, 0 to 100. Like
        ' the control arrays built below, most per-item arrays are used from index 1.
        ReDim raw(100), A(100), Amn(100), Amx(100), Aof(100), Afkt(100), AA1(100), AA2(100), aa3(100), Aflt(100), Amaj(100), Amnr(100)
        ReDim Acol(100), Athk(100), Adig(100), Acod(100), Anam(100), Alab(100), Aunt(100), Alo(100), Ahi(100), Alog(100)
        ReDim f(9), Gtype(3), Gch(3), Vch(2), Tch(8), Lch(5), GH(8), CS(100)
        ReDim Para(2, 5), PUP(2), Pmin(2, 5), PMax(2, 5), PUT(2), Pauto(2, 5), Pline(2, 5), Ppoint(2, 5)
        ReDim GrMn(2, 5), GRMx(2, 5), GrAuto(2, 5), GrLin(2, 5), GRPt(2, 5), GrGrid(2)
        ' ReadBuf is sized from whatever Bytes2Read holds at this point, before defaults() and
        ' loadcals() run at the end of this method.
        ReDim ReadBuf(Bytes2Read), Mch1(4), Mch2(4), MOP(4), Mexp(4), Mcon1(4), Mcon2(4), OMDC(4), MDif2(4)
        ReDim contcal(100), testb(100), helpi(500), helpt(500), V(9), FC(100), Vrem(10)
        ' The drive arrays have 10000 slots, but DriveLoad stops at 5000 points, so schedule
        ' indexes stay in range.
        ReDim DrvTime(10000), DrvSpeed(10000), DrvTtl(10000), DrvClch(10000), Drvbrek(10000), DrvGr(10000), DrvLoad(10000), Drec(2000)
        ReDim BATcmd(2000), BATarg(2000), BATlpIndx(100), BATlpCnt(100), BO(100), BU(100)
        ' The peripheral arrays cover slots 1 to 10, the same slots as PRFport, PRFbuts and the
        ' loop in autoopen.
        ReDim PRFBR(10), PRFCom(10), PRFProt(10), PRFName(10), PRFinit(10), PRFOn(10), PRFAuto(10), PRFCR(10), PRFLF(10)
        ReDim PRFrate(10), PRFTlast(10), PRtxt(10)
        ReDim DINam(10), DONam(10), DOCH(10), DOGT(10), DOLT(10), DOAT(10), DOGO(10), DOLO(10), DOAO(10), DOAuto(10), DTgTime(10)
        ReDim AOMode(4), AOCf(4), AOCc(4), AOP(4), AOI(4), AOD(4), AOSP(4), AOCsp(4), AOTmp(4), AOTmpo(4), AOE(4), AOEd(4), AOEi(4), AOEo(4), AOPre(4)
        ReDim obdcb(14), obdCTB(14), OBDHex(20), OBDat(20), OBDCmd(14), OBDCHon(14), obdch(14)
        ' EOL rows run 0 to 12 and channels 1 to 4, matching the nested loop that finds the FEOL
        ' controls.
        ReDim EOLPn(12), EOLCh(12, 4), EOLC(12, 4), EOLV(12, 4), EOLVf(12, 4), EOLF(12, 4)
        ReDim EOLCBcr(12, 4), EOLCBch(12, 4), EOLTBV(12, 4), EOLTP(12)
        ' Each of the four CAN channels has five data fields, one for each CACH box.
        ReDim CANch(4), CANprt(4), CANbaud(4), CANbyte(4, 5), CANbit(4, 5), CANbits(4, 5), CANDatch(4, 5), CANdch(4, 5)
        ReDim CANad(4), CANdat(4), CANdati(4), CANstrt(4), CANread(4), CANrep(4), CANauto(4), CANREV(4), CANtime(4), CanDT(4)
        ReDim g(100, 100)

        ' lookup tables
        For i = 0 To 9 : f(i) = "F" & i.ToString : Next
        ' Channel colours are chosen through Acol, as in Set_Hist's col(Acol(GH(i))), so Acol
        ' values must stay within 0 to 9.
        col = {Color.Black, Color.Blue, Color.Red, Color.Green, Color.Yellow, Color.Gray, Color.DarkRed, Color.LightBlue, Color.Purple, Color.DarkGreen}
        ' Entry 0 is a placeholder, and the baud lists get entries 1 to 10, so list index k - 1 is
        ' COMBaud(k). For example, list index 3 is 9600.
        COMBaud = {0, 1200, 2400, 4800, 9600, 14400, 19200, 38400, 57600, 115200, 230400}
        ' Only entries 1 to 4 go into Fmath.CBO, which is why setmath stores MOP as SelectedIndex
        ' + 1.
        MOs = {"", "+", "-", "x", "/"}
        ONs = {"OFF", "ON"}
        EOLCs = {"", "PASS >", "PASS <", "FAIL >", "FAIL <"}
        Ff = {0, 60000, 30000, 15000, 7500, 3750, 1875, 900, 450, 225, 110, 55, 27}
        ACH = {"", "1", "2", "3", "4"}
        ' The three OBD tables have 15 entries each and line up by index. Entry 0 is the empty
        ' choice: NONE, no PID text and 0 bytes.
        obdL = {"NONE", "Load", "Coolant T", "Fuel P", "MAP", "RPM", "Speed", "Timing", "Intake T", "MAF", "Throttle", "O2 S1", "O2 S2", "Baro", "Lambda"}
        OBDStr = {"", "04", "05", "0A", "0B", "0C", "0D", "0E", "0F", "10", "11", "14", "15", "33", "44"}
        OBDBytes = {0, 1, 1, 1, 1, 2, 1, 1, 1, 2, 1, 2, 2, 1, 2}

        ' sub-forms
        Fchan = New Fchan : Fcals = New Fcals : Fdisp = New FDisp : Fgrafcal = New FgrafCal : Fhist = New Fhist
        FLOG = New flog : Fpow = New Fpow : Fcom = New Fcom : Fmath = New FMath : Fhelp = New Fhelp
        Fdrive = New FDrive : Fusb = New Fusb : FDIO = New FDIO : FDOA = New FDOA : FBAT = New Fbat
        Frem = New Frem : Fother = New Fother : Fauto = New Fauto : Fol = New FOL : FOBD = New FOBD
        F3d = New F3D : FEOL = New FEOL : FPF = New FPF : FAO = New FAO : Fcan = New Fcan
        ' The grid has column 0 hidden, column 1 PHASE, four groups of four columns in 2 to 17,
        ' and column 18 RESULT.
        FPF.Gpf.AllowUserToAddRows = False : FPF.Gpf.ColumnCount = 19 : FPF.Gpf.RowCount = 13 : FPF.Gpf.Columns(0).Visible = False
        FPF.Gpf.Columns(1).HeaderText = "PHASE" : FPF.Gpf.Columns(18).HeaderText = "RESULT"
        ' The column is j * 4 + 2 + k. For example, j = 1 and k = 2 gives column 8, headed
        ' CRITERIA2.
        For j = 0 To 3 : For k = 0 To 3 : FPF.Gpf.Columns(j * 4 + 2 + k).HeaderText = {"CH", "VALUE", "CRITERIA", "LIMIT"}(k) & (j + 1).ToString : Next : Next
        For Each b In {Fcom.CBBR, Fusb.CBBR, FOBD.CBBR}
            For i = 1 To 10 : b.Items.Add(COMBaud(i).ToString) : Next
        Next
        For i = 1 To 4 : Fmath.CBO.Items.Add(MOs(i)) : Next

        ' serial ports
        COMport = New SerialPort : sptmp = New SerialPort : bogusport = New SerialPort
        PRFport1 = New SerialPort : PRFport2 = New SerialPort : PRFport3 = New SerialPort
        PRFport4 = New SerialPort : PRFport5 = New SerialPort : PRFport6 = New SerialPort
        CANport1 = New SerialPort : CANport2 = New SerialPort : CANport3 = New SerialPort : CANport4 = New SerialPort
        ' Index 0 is Nothing, so peripheral n is PRFport(n). Entries 7 to 10 are unnamed ports
        ' that get no DataReceived handler below.
        PRFport = {Nothing, PRFport1, PRFport2, PRFport3, PRFport4, PRFport5, PRFport6, New SerialPort, New SerialPort, New SerialPort, New SerialPort}
        CANport = {Nothing, CANport1, CANport2, CANport3, CANport4}
        ' SerialPort raises DataReceived on a thread-pool thread, not the UI thread, so PD1 to PD6
        ' run outside the form's thread.
        AddHandler PRFport(1).DataReceived, AddressOf PD1 : AddHandler PRFport(2).DataReceived, AddressOf PD2 : AddHandler PRFport(3).DataReceived, AddressOf PD3
        AddHandler PRFport(4).DataReceived, AddressOf PD4 : AddHandler PRFport(5).DataReceived, AddressOf PD5 : AddHandler PRFport(6).DataReceived, AddressOf PD6

        ' control arrays
        leds = {Nothing, LED1, LED2, LED3, LED4, LED5} : LedLab = {Nothing, LL1, LL2, LL3, LL4, LL5}
        gage = {Nothing, PBG1, PBG2, PBG3} : GLT = {Nothing, LGT1, LGT2, LGT3} : GLN = {Nothing, LGN1, LGN2, LGN3} : GLM = {Nothing, LGM1, LGM2, LGM3}
        Vert = {Nothing, PBV1, PBV2} : lv = {Nothing, LV1, LV2}
        disp = {Nothing, T1, T2, T3, T4, T5, T6, T7, T8} : Ldisp = {Nothing, LT1, LT2, LT3, LT4, LT5, LT6, LT7, LT8}
        LH = {Nothing, LHY1, LHY2, LHY3, LHY4, LHY5, LHY6, LHY7, LHY8, LHY9, LHY10, LHY11, LHY12}
        ' LPGA is a 3 by 6 array. Row 0 is empty, and row r holds graph r's X label and its Y1 to
        ' Y4 labels.
        LPGA = {{Nothing, Nothing, Nothing, Nothing, Nothing, Nothing}, {Nothing, LPG1X, LPG1Y1, LPG1Y2, LPG1Y3, LPG1Y4}, {Nothing, LPG2X, LPG2Y1, LPG2Y2, LPG2Y3, LPG2Y4}}
        TG = {Nothing, Chart1, Chart4, Chart5} : PG = {Nothing, Chart2, Chart3}
        For Each c In {Chart1, Chart2, Chart3, Chart4, Chart5}
            ' Series are added until Chart1 has 8 and the other charts have 4, each copying series
            ' 0's style. For example, Chart1 with one series adds Series2 to Series8. Every chart
            ' must already have at least one series.
            For i = c.Series.Count To If(c Is Chart1, 7, 3)
                Dim s As New DataVisualization.Charting.Series With {.Name = "Series" & (i + 1).ToString}
                s.ChartArea = c.Series(0).ChartArea : s.ChartType = c.Series(0).ChartType
                s.MarkerStyle = c.Series(0).MarkerStyle : s.MarkerSize = c.Series(0).MarkerSize
                c.Series.Add(s)
            Next
        Next
        For i = 1 To 100
            ' A button named R<i> is preferred and RB<i> is the fallback. When neither exists,
            ' CS(i) stays Nothing.
            Dim rb() As Control = Fdisp.Controls.Find("R" & i, True)
            If rb.Length = 0 Then rb = Fdisp.Controls.Find("RB" & i, True)
            If rb.Length > 0 Then CS(i) = rb(0)
        Next
        ' Entries 6 to 10 are new buttons that are not on any form, so code can index all ten
        ' slots.
        PRFbuts = {Nothing, Bfuel, Bemis, BDAQ, Bobd, BDIGX, New Button, New Button, New Button, New Button, New Button}
        br = {Nothing, Frem.BV1, Frem.BV2, Frem.BV3, Frem.BV4, Frem.BV5, Frem.BV6, Frem.BV7, Frem.BV8}
        bDI = {Nothing, FDIO.BDI1, FDIO.BDI2, FDIO.BDI3, FDIO.BDI4, FDIO.BDI5, FDIO.BDI6, FDIO.BDI7, FDIO.BDI8, New Button, New Button}
        bDO = {Nothing, FDIO.BDO1, FDIO.BDO2, FDIO.BDO3, FDIO.BDO4, FDIO.BDO5, FDIO.BDO6, FDIO.BDO7, FDIO.BDO8, New Button, New Button}
        BDA = {Nothing, FDIO.BDA1, FDIO.BDA2, FDIO.BDA3, FDIO.BDA4, FDIO.BDA5, FDIO.BDA6, FDIO.BDA7, FDIO.BDA8, New Button, New Button}
        ' rowc maps an EOL row to the character in its control names. For example, row 11 and
        ' channel 3 find TBVB3, ccB3 and CRB3.
        Dim rowc() As String = {"G", "1", "2", "3", "4", "5", "6", "7", "8", "9", "A", "B", "C"}
        For i = 0 To 12
            ' Find(...)(0) throws IndexOutOfRangeException when a name is absent, so every
            ' generated name must exist on FEOL.
            If i > 0 Then EOLTP(i) = FEOL.Controls.Find("TBNP" & i, True)(0)
            For j = 1 To 4
                If i = 0 Then
                    ' The general row (row 0) names its controls differently: TBVG1 for channel 1,
                    ' TBGV2 to TBGV4 for the rest, and CBGC for the channel boxes.
                    EOLTBV(i, j) = FEOL.Controls.Find(If(j = 1, "TBVG1", "TBGV" & j), True)(0)
                    EOLCBch(i, j) = FEOL.Controls.Find("CBGC" & j, True)(0)
                Else
                    EOLTBV(i, j) = FEOL.Controls.Find("TBV" & rowc(i) & j, True)(0)
                    EOLCBch(i, j) = FEOL.Controls.Find("cc" & rowc(i) & j, True)(0)
                End If
                EOLCBcr(i, j) = FEOL.Controls.Find("CR" & rowc(i) & j, True)(0)
                ' Only criteria 1 to 4 are added, so list index k - 1 stands for EOLCs(k).
                For k = 1 To 4 : EOLCBcr(i, j).Items.Add(EOLCs(k)) : Next
            Next
        Next
        EOLFGL = {Nothing, FBAT.LG1, FBAT.LG2, FBAT.LG3, FBAT.LG4} : EOLFPL = {Nothing, FBAT.LF1, FBAT.LF2, FBAT.LF3, FBAT.LF4}
        OCBox = {Nothing, FOBD.CB1, FOBD.CB2, FOBD.CB3, FOBD.CB4, FOBD.CB5, FOBD.CB6, FOBD.CB7, FOBD.CB8}
        obdtb = {Nothing, FOBD.TextBox1, FOBD.TextBox2, FOBD.TextBox3, FOBD.TextBox4, FOBD.TextBox5, FOBD.TextBox6, FOBD.TextBox7, FOBD.TextBox8}
        ' FOBD has no channel on/off boxes (a channel is off when its PID box reads NONE), so the boxes
        ' Bobd_Click copies into OBDCHon when the window closes stay checked: closing keeps the channels.
        For i = 1 To 14 : obdcb(i) = New CheckBox With {.Checked = True} : obdCTB(i) = New TextBox : Next
        ' Each PID box lists the 15 obdL names, so index 0 is NONE and Bobd_Click can restore a
        ' stored obdch value directly as the selection.
        For i = 1 To 8 : OCBox(i).Items.AddRange(obdL) : Next
        CACH = {Nothing, Fcan.CBD1, Fcan.CBD2, Fcan.CBD3, Fcan.CBD4, Fcan.CBD5}
        CBYo = {Nothing, Fcan.TBBO1, Fcan.TBBO2, Fcan.TBBO3, Fcan.TBBO4, Fcan.TBBO5}
        CBIo = {Nothing, Fcan.TBIO1, Fcan.TBIO2, Fcan.TBIO3, Fcan.TBIO4, Fcan.TBIO5}
        CBIn = {Nothing, Fcan.TBBits1, Fcan.TBBits2, Fcan.TBBits3, Fcan.TBBits4, Fcan.TBBits5}
        CLD = {Nothing, Fcan.Ld1, Fcan.LD2, Fcan.LD3, Fcan.LD4, Fcan.LD5}
        ' CAN channels 1..4; a data field's target is NONE or raw(57..72) (CANdch = index, read into raw(CANdch + 56)).
        For i = 1 To 4 : Fcan.CBCH.Items.Add(i.ToString) : Next
        CANi = 1 ' the CAN dialog opens on channel 1
        ' Each box lists NONE at index 0, then 57 to 72. For example, choosing 60 is index 4,
        ' which reads into raw(60).
        For i = 1 To 5 : CACH(i).Items.Add("NONE") : For j = 57 To 72 : CACH(i).Items.Add(j.ToString) : Next : Next

        ' pens, colours and constants
        prntDoc = New Printing.PrintDocument
        FATpen = New Pen(Color.Black, 8) : MEDpen = New Pen(Color.Black, 4) : FINPen = New Pen(Color.Black, 2) : LEDoff = New Pen(Color.Gray, 2)
        aPen = New Pen(Color.Red, 2) : BPen = New Pen(Color.DarkRed, 2)
        aVpen = New Pen(Color.LimeGreen, 10) : bVpen = New Pen(Color.Yellow, 10) : cVpen = New Pen(Color.Red, 10)
        butcol0 = SystemColors.Control : butcol1 = Color.LightGreen : butcol2 = Color.LightCoral : butcol3 = Color.Yellow
        ' MOps = 4 is the wrap limit that mathup and mathdn use for Mch, and it matches the four
        ' math slots sized above.
        Ver = 6.0 : maxPts = 300 : MinNum = 0.000001 : PadZ = New Padding(0) : MOps = 4 : Mch = 1 : AOC = 1 : ppr3 = 0 : RLT3 = 0 : RUT3 = 0
        ' The Resizer scales all controls once now, and again through Lets_Resize on every later
        ' resize.
        rs = New Resizer : rs.ResizeAllControls(Me) : AddHandler Me.Resize, AddressOf Lets_Resize
        StartTime = Now : Tzero = TimeSpan.Zero : SEREnab = True

        ' The order matters. loadcals runs after defaults, so any value it sets replaces the
        ' default, and autoopen then reads PRFAuto and PRFCom as both have left them.
        defaults()
        loadcals()
        autoopen()
        ' loadcals has drawn the gauge faces (scrnref runs GageTicks for each).
        For gi = 1 To 3 : AddHandler gage(gi).Paint, AddressOf GagePaint : Next
        For vi = 1 To 2 : AddHandler Vert(vi).Paint, AddressOf Vert_Paint : Next
        AddHandler Fchan.PB1.Paint, AddressOf fgpaint
        ' The main COM port opens only when ComP is nonzero.
        If ComP <> 0 Then opencoms()
        ' The version check runs only when vercheck is nonzero, and it passes the version number
        ' as text.
        If vercheck <> 0 Then checknewver(Ver.ToString, "http://www.dynovendor.example/DM6.txt")
        ' The timer is started last, so its first tick, 200 ms later, finds the arrays, controls,
        ' calibration and ports already set up. That is five ticks per second.
        Timer1 = New System.Windows.Forms.Timer
        Timer1.Interval = 200
        Timer1.Start()
        Console.WriteLine("Started.")
    End Sub

    ''' <summary>
    ''' Opens each peripheral port whose "Auto Open at Program Startup" box is set, as its OPEN
    ''' button does: the OBD port (4) through conobd with FOBD filled as Bobd_Click fills it, the
    ''' others through PRFOpen. Port 6 has no button, so this is the only way it opens.
    ''' </summary>
    Private Sub autoopen()
        ' PRFOpen takes no argument, so setting PRFd before each call is what tells it which slot
        ' to open.
        For n As Integer = 1 To 10
            If Not PRFAuto(n) Then Continue For
            PRFd = n
            If n = 4 Then
                ' The OBD slot fills FOBD's port and init boxes first, as Bobd_Click does, before
                ' conobd connects.
                FOBD.TBPort.Text = PRFCom(4) : FOBD.TBinit.Text = PRFinit(4) : conobd()
            Else
                ' SerialPort rejects a PortName change while open, so the name is set only on a
                ' closed port. Str leaves a leading space for positive numbers, so 3 becomes " 3",
                ' and Trim turns it into COM3.
                If Not PRFport(n).IsOpen Then PRFport(n).PortName = "COM" & Str(PRFCom(n)).Trim
                PRFOpen()
            End If
        Next
    End Sub

End Class
