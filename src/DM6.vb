Imports System.Math
Imports System.IO
Imports System.IO.Ports
Imports System.Runtime.InteropServices
Imports System.Runtime
Imports System.Net.Sockets
Imports Microsoft.Win32
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class DM6
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Bemis As System.Windows.Forms.Button
    Friend WithEvents Bobd As System.Windows.Forms.Button
    Friend WithEvents Balarm As System.Windows.Forms.Button
    Friend WithEvents PBV1 As System.Windows.Forms.PictureBox
    Friend WithEvents PBV2 As System.Windows.Forms.PictureBox
    Friend WithEvents LV2 As System.Windows.Forms.Label
    Friend WithEvents LV1 As System.Windows.Forms.Label
    Friend WithEvents LGT2 As System.Windows.Forms.Label
    Friend WithEvents LGN2 As System.Windows.Forms.Label
    Friend WithEvents LGN3 As System.Windows.Forms.Label
    Friend WithEvents LGT3 As System.Windows.Forms.Label
    Friend WithEvents LGN1 As System.Windows.Forms.Label
    Friend WithEvents LGT1 As System.Windows.Forms.Label
    Friend WithEvents LLoad As System.Windows.Forms.Label
    Friend WithEvents LmodeT As System.Windows.Forms.Label
    Friend WithEvents LmodeL As System.Windows.Forms.Label
    Friend WithEvents LGM2 As System.Windows.Forms.Label
    Friend WithEvents LGM3 As System.Windows.Forms.Label
    Friend WithEvents LGM1 As System.Windows.Forms.Label
    Friend WithEvents LPG1X As System.Windows.Forms.Label
    Friend WithEvents LPG1Y1 As System.Windows.Forms.Label
    Friend WithEvents LPG1Y2 As System.Windows.Forms.Label
    Friend WithEvents LPG1Y3 As System.Windows.Forms.Label
    Friend WithEvents LPG1Y4 As System.Windows.Forms.Label
    Friend WithEvents LPG2Y4 As System.Windows.Forms.Label
    Friend WithEvents LPG2Y3 As System.Windows.Forms.Label
    Friend WithEvents LPG2Y2 As System.Windows.Forms.Label
    Friend WithEvents LPG2Y1 As System.Windows.Forms.Label
    Friend WithEvents LPG2X As System.Windows.Forms.Label
    Friend WithEvents Chart4 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Chart5 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents LHY3 As System.Windows.Forms.Label
    Friend WithEvents LHY2 As System.Windows.Forms.Label
    Friend WithEvents LHY4 As System.Windows.Forms.Label
    Friend WithEvents LHY1 As System.Windows.Forms.Label
    Friend WithEvents LHY7 As System.Windows.Forms.Label
    Friend WithEvents LHY6 As System.Windows.Forms.Label
    Friend WithEvents LHY8 As System.Windows.Forms.Label
    Friend WithEvents LHY5 As System.Windows.Forms.Label
    Friend WithEvents LHY11 As System.Windows.Forms.Label
    Friend WithEvents LHY10 As System.Windows.Forms.Label
    Friend WithEvents LHY12 As System.Windows.Forms.Label
    Friend WithEvents LHY9 As System.Windows.Forms.Label
    Friend WithEvents BST As System.Windows.Forms.Button
    Friend WithEvents BSL As System.Windows.Forms.Button
    Friend WithEvents TBDate As System.Windows.Forms.TextBox
    Friend WithEvents TBName As System.Windows.Forms.TextBox
    Friend WithEvents TBSTAT As System.Windows.Forms.TextBox
    Friend WithEvents TrkTtl As System.Windows.Forms.TrackBar
    Friend WithEvents TrkLoad As System.Windows.Forms.TrackBar
    Friend WithEvents BLother As System.Windows.Forms.Button
    Friend WithEvents BTother As System.Windows.Forms.Button
    Friend WithEvents T7 As System.Windows.Forms.TextBox
    Friend WithEvents LT7 As System.Windows.Forms.Label
    Friend WithEvents T8 As System.Windows.Forms.TextBox
    Friend WithEvents LT8 As System.Windows.Forms.Label

    Friend WithEvents prntDoc As System.Drawing.Printing.PrintDocument

    ''' <summary>
    ''' PRFport() is a separate array from the fields PRFport1 to PRFport6. It stays Nothing until
    ''' ReDim or assignment, and indexing it before then throws NullReferenceException.
    ''' </summary>
    Dim PRFport() As IO.Ports.SerialPort
    Dim bogusport As SerialPort
    Dim PRFbuts() As System.Windows.Forms.Button
    Dim rs As Resizer
    ''' <summary>
    ''' sw is Object, so calls on it are late bound and only fail at run time if the member is
    ''' missing.
    ''' </summary>
    Dim sw As Object
    Dim StartTime As DateTime
    ''' <summary>
    ''' time and Tzero are TimeSpan structures and start at TimeSpan.Zero, not Nothing.
    ''' </summary>
    Public time As TimeSpan
    Public Tzero As TimeSpan

    ''' <summary>
    ''' firstrun starts False because Boolean fields default to False. A check for first-run
    ''' behaviour only sees True after something sets it.
    ''' </summary>
    Dim firstrun As Boolean
    ''' <summary>
    ''' These control arrays are Nothing until filled. Each entry refers to a control already on the
    ''' form, so sizing them must come after the controls exist.
    ''' </summary>
    Dim leds() As PictureBox
    Dim Vert() As PictureBox
    Dim gage() As PictureBox
    Dim ti As Integer
    Dim gi As Integer
    Dim vi As Integer
    Dim Gtype() As Integer
    Dim LedLab() As Label
    Dim lv() As Label
    Dim GLT() As Label
    Dim GLN() As Label
    Dim GLM() As Label
    Dim disp() As TextBox
    Dim Ldisp() As Label
    Dim CBT() As CheckBox
    Dim CBL() As CheckBox
    Dim CS() As RadioButton
    ''' <summary>
    ''' Until assigned, these hold the default Color, which equals Color.Empty and has an alpha of
    ''' 0.
    ''' </summary>
    Public butcol1 As Color
    Public butcol2 As Color
    Public butcol0 As Color
    Public butcol3 As Color

    ''' <summary>
    ''' i, j and k are shared by every method of the class. A loop that calls another method using
    ''' the same counter has its counter overwritten.
    ''' </summary>
    Dim i As Integer
    Dim j As Integer
    Dim k As Integer
    ''' <summary>
    ''' String fields here start as Nothing, not "". Len() and "=" comparisons treat Nothing as
    ''' empty, but calling .Length or another member on it throws NullReferenceException.
    ''' </summary>
    Dim CalFile As String
    Dim CalFileO As String
    Dim chan As Integer
    Dim titl As String
    Dim titr As String
    Dim tempstr As String
    Dim dynotype1 As String
    Dim dynotype2 As String
    Dim Uname As String
    '''''''''''''''COMMUNICATION INITIALIZATION'''''''''''''''''''''''
    Dim ComP As Integer
    Dim ComBR As Integer
    Dim ComBin As Integer
    Dim Prot As Integer
    Dim ComPingMS As Integer
    Public rxtxt As String
    Dim RXraw As String
    Dim Cmd As String
    Dim COMs As String
    Dim ANNs As String
    Dim ANOs As String
    Dim SEREnab As Boolean
    Dim COMok As Boolean

    '''''''''''''PC SIDE CALIBRATIONS''''''''''''''''''''''''''''''''
    Dim raw() As Single
    Dim A() As Single
    Dim Amn() As Single
    Dim Amx() As Single
    Dim Aof() As Single
    Dim Afkt() As Single
    Dim AA1() As Single
    Dim AA2() As Single
    Dim aa3() As Single
    Dim Aflt() As Single
    Dim Amaj() As Single
    Dim Amnr() As Single
    Dim Acol() As Integer
    Dim Athk() As Integer
    Dim Adig() As Integer
    Dim Acod() As String
    Dim Anam() As String
    Dim Alab() As String
    Dim Aunt() As String
    Dim Alo() As Boolean
    Dim Ahi() As Boolean
    Dim Alog() As Boolean
    Dim ALs As String
    ''' <summary>
    ''' Nch starts at 0. A loop from 0 To Nch - 1 runs no passes until it is set.
    ''' </summary>
    Dim Nch As Integer
    Dim alarm As Integer


    Dim ModeD1 As Integer
    Dim ModeT1 As Integer
    Dim ModeD2 As Integer
    Dim ModeT2 As Integer

    Dim ModsD1 As String
    Dim ModsT1 As String
    Dim ModsD2 As String
    Dim ModsT2 As String



    Dim SPD1 As Single
    Dim SPT1 As Single
    Dim SPD2 As Single
    Dim SPT2 As Single

    Dim Gch() As Integer  ''CHANNELS EXPLICITLY USED BY GENERIC GAGE SLOTS'''
    Dim Tch() As Integer   ''CHANNELS EXPLICITLY USED BY GENERIC TEXTBOX SLOTS'''
    Dim Vch() As Integer   ''CHANNELS EXPLICITLY USED BY GENERIC LED/VERT SLOTS'''
    Dim Lch() As Integer   ''CHANNELS EXPLICITLY USED BY GENERIC LED/VERT SLOTS'''
    Dim f() As String       '''' full lines of cal file, for general use
    Dim DisInd As Integer   '''SELECTED DISPLAY CONFIG''''''
    Dim IDCH As Integer     ''integer conversion of DisT
    Dim DisT As String      ''CAL FILE ENTRY OF DISPLAY TYPES

    Dim inert1 As Single
    Dim inert2 As Single
    Dim Speed1o As Single
    Dim Speed2o As Single
    Dim Acel1 As Single
    Dim Fo1 As Single
    Dim FF1 As Single
    Dim FQ1 As Single
    Dim Fo2 As Single
    Dim FF2 As Single
    Dim FQ2 As Single
    Dim Acel2 As Single
    Dim TorqMax1 As Single
    Dim TorqMax2 As Single

    Dim RPMax1 As Single
    Dim RPMax2 As Single

    Dim FOT As Single
    Dim FFt As Single
    Dim FQT As Single

    Dim AFStart As Single
    Dim X1 As Single
    Dim X2 As Single
    Dim X3 As Single
    Dim Y1 As Single
    Dim Y2 As Single
    Dim Y3 As Single
    Dim FT1 As Single
    Dim FT2 As Single
    Dim FT3 As Single
    Dim ZT As Single
    Dim FACon As Boolean
    Dim AFc1 As Integer
    Dim AFc2 As Integer
    Dim AFc3 As Integer
    Dim AFc As Integer
    Dim AFD1 As Single
    Dim AFD3 As Single
    Dim speed1 As Single
    Dim TrqTtl1 As Single
    Dim Speed2 As Single
    Dim TrqTtl2 As Single
    Dim speed3 As Single

    Dim diam1 As Single
    Dim diam2 As Single
    Dim dist1 As Single
    Dim dist2 As Single

    ''' <summary>
    ''' Times kept as Single lose resolution as they grow. At 100000 s, adjacent Single values are
    ''' 0.0078125 s apart, and at 1000000 s they are 0.0625 s apart. Differences of small steps
    ''' taken late in a long run become coarse.
    ''' </summary>
    Public Tlast As Single
    Public AvDT As Single

    Dim PEch1 As Integer
    Dim PEch2 As Integer
    Dim PEfact As Single
    Dim PEofs As Single
    ''' <summary>
    ''' Para and the other (,) arrays here are two-dimensional. ReDim Preserve can only change the
    ''' last dimension of each.
    ''' </summary>
    Dim Para(,) As Integer ''PARAMETER EDITOR CONFIG
    Dim PaGr As Integer
    Dim PUP() As Integer    ''update period'''''''
    Dim Pmin(,) As Single   '''min/max display settings gr#, trace#'''''''
    Dim PMax(,) As Single
    Dim PUT() As Single     '''Time since update'''
    Dim Pauto(,) As Boolean ''''auto update min/max
    Dim Pline(,) As Boolean ''draw line between points
    Dim Ppoint(,) As Boolean    ''draw points

    Dim GrMn(,) As Single   ''''graph screen min/max display settings
    Dim GRMx(,) As Single
    Dim GrAuto(,) As Boolean
    Dim GrLin(,) As Boolean
    Dim GRPt(,) As Boolean
    Dim GrGrid() As Boolean
    Dim PG() As DataVisualization.Charting.Chart  ''''real time graphs''''''
    Dim TG() As DataVisualization.Charting.Chart  ''''real time history graphs'''
    ''' <summary>
    ''' col() is Public and starts as Nothing, so code outside this class that reads a trace colour
    ''' needs it sized first.
    ''' </summary>
    Public col() As Color   ''''colors for traces''''''''
    Dim LPGA(,) As Label    ''''axis labels
    Dim LH() As Label

    Dim GH() As Integer     ''''scaling for TG graph configuration type'''''''
    Dim HGR As Integer      '''TG graph rate/sec in tenths'''''

    Dim HGSkip1 As Integer  ''''skip log points on chart'''
    Dim HGSc1 As Integer
    Dim HGSkip2 As Integer
    Dim HGSc2 As Integer
    Dim GHT1 As Single
    Dim GHT2 As Single
    Dim GHG1 As Boolean
    Dim GHG2 As Boolean
    Dim GHSep As Boolean
    Public LogFirst As Boolean
    Public LOG As Boolean
    Public logint As Single
    ''' <summary>
    ''' tlastlog is a Single like Tlast, so a log interval compared against it is limited by the
    ''' same Single spacing once the elapsed time gets large.
    ''' </summary>
    Public tlastlog As Single
    Public savefile As String

    Dim Ver As Single
    Dim vercheck As Single
    Dim AutoTare As Boolean

    Dim TareTime As Single
    Dim jfile As String
    Dim tempsngl As Single
    Dim COMBaud() As Integer        ''Baud rate codes used for control of IP server brand param'
    Dim IPa As String
    Dim IPCode As String            '''password for IP server
    Dim IPort As Integer                ''Port of IP server
    Dim Online As Boolean
    Dim IPcal As Boolean                ''''server is in calibration mode
    Dim IPTrx As Boolean            ''''send wavefile on IP
    ''' <summary>
    ''' Client is Nothing until a TcpClient is created. Its socket stays open until Close or Dispose
    ''' is called on that instance.
    ''' </summary>
    Dim Client As TcpClient  ''new TCP/IP client'''
    Dim ReadBuf() As Byte ' Buffer that will receive the various data
    Dim Mch As Integer      ''number of channels available for multiplexing
    Dim Mch1() As Integer   '''map of multiplexer to ch of DAQ1'''
    Dim Mch2() As Integer   ''' ditto DAQ1'''
    Dim MOP() As Integer    '''operation desired for a multiplexed channel;
    'assume LOAD with cell range =1,vth 4 cell range, or 7 with ABL1
    'assume TTL =14, vth 1 cell =17,vth abl1= 20
    Dim MOps As Integer     '''number of operations (length of MOP/MDC vectors)'''
    Dim FSI1 As Integer     '''full scale input possible for measuring cells (RAW bits)'''
    Dim FSI2 As Integer     '''full scale input possible for measuring cells DAQ2 (RAW bits)'''
    Dim Mexp() As Single   '''expected gain in 1/1000 of program for offs cancel input'''
    Dim Mcon1() As Single   '''total conductance of dif1 vth gain off'''
    Dim Mcon2() As Single    '''total conductance of dif1 vth gain on'''
    Dim mi1 As Single        '''''multiplexer input, for preventing fixes to be applied multiple tiems
    Dim mi2 As Single
    Dim Mtemp As Single     '''temp multiplexer variable raw'''
    Dim Mtempo As Single    '''old temp multiplexer variable raw
    Dim OMDC() As Single    '''old multiplexer data for each channel        
    Dim MOs() As String     '''mulitplexer operation designator string'''
    Dim MDif2() As Boolean  '''flag to update operation because excitation has changed
    ''' <summary>
    ''' contcal() and testb() are Byte arrays, so each element holds 0 to 255 and a larger value
    ''' converted into one throws OverflowException.
    ''' </summary>
    Dim contcal() As Byte   '''temp sending byte for cal coefficients''''
    Dim testb() As Byte     '''''''testing block
   

    Dim ppr1 As Integer                 ''''''''''''PID CONFIGURATION VARIABLES FOR SW SERVO''''''''''''
    Dim Tcal1 As Integer
    Dim Tal1 As Integer
    Dim Ral1 As Integer
    Dim TDP1 As Integer
    Dim TF1 As Integer
    Dim FPR1 As Integer
    Dim FIR1 As Integer
    Dim FDR1 As Integer
    Dim FPT1 As Integer
    Dim FIT1 As Integer
    Dim FDT1 As Integer
    Dim RLT1 As Integer
    Dim RUT1 As Integer
    Dim ppr2 As Integer
    Dim Tcal2 As Integer
    Dim Tal2 As Integer
    Dim Ral2 As Integer
    Dim TDP2 As Integer
    Dim TF2 As Integer
    Dim FPR2 As Integer
    Dim FIR2 As Integer
    Dim FDR2 As Integer
    Dim FPT2 As Integer
    Dim FIT2 As Integer
    Dim FDT2 As Integer
    Dim RLT2 As Integer
    Dim RUT2 As Integer

    Dim KPR1 As Single
    Dim KIR1 As Single
    Dim KDR1 As Single
    Dim KPR2 As Single
    Dim KIR2 As Single
    Dim KDR2 As Single
    Dim KPT1 As Single
    Dim KIT1 As Single
    Dim KDT1 As Single
    Dim KPT2 As Single
    Dim KIT2 As Single
    Dim KDT2 As Single
    Dim RLa1 As Integer
    Dim RLf1 As Integer
    Dim RLm1 As Integer
    Dim readcal As Boolean
    Dim AST1 As Boolean
    Dim AST2 As Boolean
    Dim ASP1 As Boolean
    Dim ASP2 As Boolean

    Dim Ff() As Integer     '''''filter frequency config array'''
    Dim num As Integer       ''num #points for filtering data
    Dim Den1 As Integer
    Dim Den2 As Integer
    Dim REFTime As Single
    Dim LastREF As Single
    Dim STATs As String
    Public helps As String
    Dim helpi() As String
    Dim helpt() As String
    Dim helpfile As String
    Dim ih As Integer
    Dim ihm As Integer
    Public DrvOn As Boolean
    Public DrvErrR As Boolean
    Public DrvRec As Boolean
    Public DrvFile As String
    Public DrvMode As String
    Public DrvT0 As Single
    Public DrvT As Single
    Public DrvT1 As Single
    Public DrVmax As Single
    Public Vtmp As Single
    Public DrvErr As Single ''instantaneous abs error
    Public DrvErAv As Single    ''average error
    Public DrvErTime As Single

    Dim DrvTime() As Single
    Dim DrvSpeed() As Single
    Dim DrvTtl() As Single
    Dim DrvClch() As Single
    Dim Drvbrek() As Single
    Dim DrvGr() As Single
    Dim DrvLoad() As String
    Dim Drec() As String ''''''recode command, replace TTL , load, remote goes to "alow record" and rec goes to recording
    Dim DrvI As Integer ''''line index for driving file
    Dim DrvF As Integer
    Dim DIT As Integer
    Dim DIV As Integer
    Dim DIL As Integer
    Dim DITTL As Integer
    Dim DIC As Integer
    Dim DIB As Integer
    Dim DIG As Integer
    Public BATon As Boolean
    Public BATpause As Boolean
    Public BatSkp As Boolean
    Public BatWait As Boolean
    Public BATFile As String
    Public BATMode As String
    Public BATmodet As String
    Public BATT0 As Single
    Public BATT As Single
    Public BATT1 As Single  ''batch timer in s
    Dim BATcmd() As String
    Dim BATarg() As String
    Dim BATind As Integer
    Dim BATmax As Integer
    Dim BATlpIndx() As Integer
    Dim BATlpCnt() As Integer
    Dim BO() As Integer
    Dim BU() As Integer
    Dim BATcmdTime As Single
    Dim BATcmDur As Single
    Dim BArpm1O As Single   ''rpm settings last sent
    Dim BArpm2O As Single
    Dim BArpm3O As Single

    Dim BArpm1U As Single   ''limit of timing
    Dim BArpm2U As Single
    Dim BArpm3U As Single


    ''''''Recorder command''''
    Dim Rec As Boolean          ''recording active''''
    Dim RecTlast As Single      '''''''time of last run of recording command
    Dim RecT As Single          ''''time vth respect to driving table start''''
    Dim RecT0 As Single         ''''''start time offset in s from according to log file
    Dim RecTC As Single         ''''count up timer, compare to RecT to determine number of reps
    Dim RecTtl As Single        ''command to update/run recording (local vs remote)
    Dim RecLd As Single         ''command to update/run recording (local vs remote)
    Dim Reci As Integer         ''''''''''''''''index current recording command''''
    Dim RecInT As Integer       '''index of record command that defines interval'''''
    Dim RecCmd As String        '''recording command variable''''
    Dim RecLM As String         ''''last load mode''''
    Dim RecTM As String         ''''last TTL mode''''
    Dim RecLast As String       '''''last modes in the format "L vel,"T    ?rpm,"R    ?Torq,"
    Dim RecLMcvt As String      ''''last modes converted to kw/hp
    '''''''''''''PERIPHERIALS VARIABLES'''''''''''''''''
    Dim PRFBR() As Integer      '''' baud rates for perifs
    Dim PRFCom() As Integer     ''''ports for perifs
    Dim PRFProt() As Integer    '''protocols for perifs
    Dim PRFName() As String     ''names of perifs send in sweep send later when driving sp xl.
    Dim PRFinit() As String     ''''initialization code
    Dim PRFOn() As Boolean      ''''''matched PRF active''''''
    Dim PRFAuto() As Boolean       ''open the port at program start (autoopen)'''
    Dim PRFCR() As Boolean      ''''newline(CR) termination required
    Dim PRFLF() As Boolean      '''newline (LM) termination required
    Dim PRFi As Integer         ''''''setup loop index
    Dim PRFd As Integer         ''''byte delay time
    Dim FUELi As Integer        ''starting index for fuel type debug prf(s)
    Dim EMISSi As Integer       ''
    Dim DAQi As Integer
    Dim OBDi As Integer
    Dim DIOi As Integer
    Dim ECUi As Integer
    Dim PRFrate() As Single     ''''''update rate requirement for vth automatic peripherials
    Dim PRFTlast() As Single    '''''time in since update
    Dim PRtxt() As String

    ''''''''''''''DIGITAL INPUT/OUTPUT'''''''''''''''''''''
    Dim bDI() As Button
    Dim bDO() As Button
    Dim BDA() As Button
    Dim DINam() As String
    Dim DONam() As String
    Dim DIGO As Integer '''index for output
    Dim DOCH() As Integer   '''output channel configuration
    Dim dech As Integer     ''''digital output channel
    Dim DOGT() As Single    '''greater than value configuration
    Dim DOLT() As Single     '''less than value configuration'''
    Dim DOAT() As Single     '''absolute setting for digital output
    Dim DOGO() As Integer   '''config variable to indicate greater than or
    Dim DOLO() As Integer   ''less than, or absolute control for digital output
    Dim DOAO() As Integer   ''absolute operator for ditigal output
    Dim DOAuto() As Boolean ''automatic mode for digital output
    Dim ONs() As String     '''string to indicated on or off state, 0 ig goes high op val indicates relay closes on GT'''
    Dim DTgTime() As Single
    Dim FCfirst As Boolean
    Dim FCto As Single
    Dim FCt As Single
    Dim FC() As Single
    Dim FCDT As Single
    Dim FCsum As Single
    Dim FCav As Single
    Dim fctav As Single
    Dim fci As Integer
    Dim FCFile As String
    Dim FCTemp As String
    Dim P5ON As Boolean
    Dim SC As String
    Dim tmpMat As Double
    Dim APT As Single
    Dim SPT As Single
    Dim EPT As Single
    Dim EDT As Single
    Dim EIT As Single
    Dim EPTo As Single
    Dim SPTo As Single
    Dim TTLcon As Single
    Dim TTLcono As Single
    Dim KpT As Single
    Dim KiT As Single
    Dim KdT As Single
    Dim KpTT As Single
    Dim KiTT As Single
    Dim KdTT As Single
    Dim TlastSWServo As Single
    Dim LastCom As String
    Dim SWServo As String

    ''''''''''''''''''''''''''TTL/LOAD CONTROLS'''''''''''''''''''''''''''''''''''
    Dim Tcon As Boolean             '''TTL control flag
    ''' <summary>
    ''' trqtare1 and trqtare2 are Integer, so a fractional value assigned to them is rounded to the
    ''' nearest whole number, with halves going to the even neighbour.
    ''' </summary>
    Dim trqtare1 As Integer
    Dim trqtare2 As Integer
    Dim Remch As Integer
    Public Vrem() As Single
    Public Vremo As Single
    Dim RemON As Boolean
    Dim RemZero As Boolean
    Dim br() As Button      ''repeat buttons
    Dim MinNum As Single

    '''''REPEAT BUTTON UP/DN CONTROLS''''''
    Dim CHload As Integer           '''''channel'''
    Dim CHttl As Integer
    Dim KPLoad As Single                ''''motor torq''''
    Dim KILoad As Single
    Dim KDLoad As Single
    Dim KPTtl As Single                 ''''abs lt'''
    Dim KITtl As Single
    Dim KDTtl As Single
    Dim PRELoad As Single
    Dim PRETtl As Single

    Dim INCLoad As Single
    Dim INCTtl As Single

    Dim MINLoad As Single
    Dim MAXLoad As Single
    Dim MINTtl As Single
    Dim MAXTtl As Single

    '''''''''''''''''''''THROTTLE VARABLES'''''''''''''''''''''''''''''''''''''''''''''
    Dim APttl As Single                ''' Analog value Load'''
    Dim SPttl As Single                '''set point load'''
    Dim EPttl As Single                 ''''error absolute'''
    Dim EIttl As Single                 ''''error integral
    Dim EDttl As Single
    Dim SPttlo As Single
    Dim EPttlo As Single
    Dim tlastswservoT As Single
    Dim ttlcont As Single
    Dim ttlconto As Single
    Dim throttle1 As Single
    Dim ttlscale As Boolean
    Dim TtlVmin As Single
    Dim TTLvMax As Single
    Dim lastcomt As String
    Dim SWservot As String

    '''''''''''''''''''CONTROL LOAD VARIABLES''''''''''''''''''''''''''''''''''''''
    Dim APload As Single                ''' Analog value Load'''
    Dim SPload As Single                '''set point load'''
    Dim EPload As Single                 ''''error absolute'''
    Dim EIload As Single                 ''''error integral
    Dim EDload As Single
    Dim SPloado As Single
    Dim EPloado As Single
    Dim tlastswservoL As Single
    Dim Loadcont As Single
    Dim Loadconto As Single
    Dim load1 As Single
    Dim Load2 As Single
    Dim lastcomL As String
    Dim SWservoL As String

    Dim TotTime As Single    ''''total time in current mode'''
    Dim TotKm As Single      ''''total distance in km in current mode'''


    ''''''''''''''''''''''''''''AUTOTACH''''''''''''''''''''''''''''''
    Dim AutoTTL As Boolean
    Dim ATRegen As Boolean      ''''''torque regen arranged for dyno mot/ grid return
    Dim ATRB As Single          '''''max torq before regen due to stall '''
    Dim ATRT As Single          '''''max torq allowable during regen'''
    Dim ATZT As Single          '''''zero out torq if going agin between ATZT AND ATRB'
    Dim ATTargV As Single       '''''''target speed controllable load mot'
    Dim ATTargT As Single      ''target TTL speed'''
    Dim ATVelFact As Single
    Dim ATAcelFact As Single
    Dim ATSTcor As Single
    Dim ATLTcor As Single
    ''' <summary>
    ''' A single As clause applies to every name in the list, so Atmp is a Single just like TTLtmp.
    ''' </summary>
    Dim Atmp, TTLtmp As Single      ''''temp variables holding
    Dim TTLo As Single              ''previous value of ttl
    Dim ATtlast As Single           ''time updated (in s)
    Dim ATtime As Single
    Dim ATlastSend As Single
    Dim ATLTEr As Single        '''''long term error in rpm to ttl'''
    Dim ATSTEr As Single        ''''short term error rpm to ttl'''
    Dim ATSIEr As Single        ''sum of short term error'''
    Dim ATKIS As Single         ''''Integral coeff short term error'''
    Dim ATKPL As Single         ''''prop coeff long term error'''
    Dim ATKPS As Single         ''''Prop coeff short term error'''
    Dim ATErsgn As Single       '''sign of error for speed control'''
    Dim ATTOS As Single


    ''''''''''''''''''''''''''''''Saving Data Variables'''''''''''''''''
    Dim SaveDat As Boolean      ''''flag to save data'''''''
    Dim DataFile As String          ''''file to save data to''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Dim AOMode() As Integer
    Dim AOCf() As Integer
    Dim AOCc() As Integer
    Public AOC As Integer
    Dim AOP() As Single
    Dim AOI() As Single
    Dim AOD() As Single
    Dim AOSP() As Single
    Dim AOCsp() As Single
    Dim AOTmp() As Single
    Dim AOTmpo() As Single
    Dim AOE() As Single
    Dim AOEd() As Single
    Dim AOEi() As Single
    Dim AOEo() As Single
    Dim AOPre() As Single
    Dim ACH() As String
    ''' <summary>
    ''' V() is Double while most values here are Single. Copying one into the other narrows to about
    ''' 7 significant digits.
    ''' </summary>
    Dim V() As Double
    Dim Vind As Integer
    Dim Vind1 As Integer
    Public obdcb() As CheckBox
    Public obdtb() As TextBox
    Public obdCTB() As TextBox
    Dim OBDStr() As String
    Dim OBDSends As String  '''string to hold commands that have been sent'''
    Dim OBDRecs As String   ''string to hold commands that we recieved'
    Dim OBDHex() As String  ''''For debugging
    Dim obdL() As String
    Dim OBDTime As Single
    Dim OBDLast As Single
    Dim OBDat() As Single
    Dim OBD As Boolean      '''OBD engady'''
    Dim OBDCmd() As Boolean
    Dim OBDCHon() As Boolean
    Dim obdBR As Integer
    Dim obdcom As Integer
    Dim OBDBytes() As Integer
    Dim obdch() As Integer
    Dim OCBox() As ComboBox
    Dim prtfoto As Bitmap
    '''''''''''''''''''''''''''''''''''''''''''''''3D view'''''''
    Dim g(,) As Single       '''z array
    Dim G3Dt As Single      ''''
    Dim G3DLast As Single   ''''''last update

    Public gxmx As Double
    Public gxmn As Double
    Public gymx As Double
    Public gymn As Double
    Public gth As Double
    Public gph As Double
    Public gf As Double
    Public gxg As Double
    Public gyg As Double
    Dim ct As Double            ''cos theta'''
    Dim st As Double
    Dim cp As Double
    Dim sp As Double
    Dim gxs As Integer      ''screen size of x dimension of graph pane'''
    Dim gxss As Integer      ''screen size of x dimension of graph pane'''
    Dim gys As Integer
    Dim gyss As Integer
    Dim gx As Integer       ''gridsize'
    Dim gy As Integer       ''gridsize'
    Dim gc As Integer
    Dim gox As Integer      ''''grid offset of origin to compensate for actual min value
    Dim goy As Integer
    Dim goox As Integer     ''''grid offset of origin to compensate for actual min value
    Dim gooy As Integer

    Dim gx1 As Integer
    Dim gx2 As Integer
    Dim gy1 As Integer
    Dim gy2 As Integer
    Dim gx3 As Integer
    Dim gy3 As Integer
    Dim gxo As Integer          ''graph origin
    Dim gyo As Integer
    Dim gs As Integer       '''linearly interpolate sine function'''
    Dim gcx As Integer
    Dim gcy As Integer
    Dim gcz As Integer
    Dim gon As Boolean

    ''' <summary>
    ''' A Bitmap and a Graphics each hold GDI resources that the garbage collector frees only late.
    ''' Dispose the old object before replacing bm or gd.
    ''' </summary>
    Dim bm As Bitmap
    Dim gd As Graphics
    Dim file3d As String
    ''' <summary>
    ''' Padding is a structure, so PadZ starts with all four sides at 0 without any assignment.
    ''' </summary>
    Dim PadZ As System.Windows.Forms.Padding
    ''' <summary>
    ''' Each Pen holds a GDI handle. Dispose the previous Pen when one of these is reassigned.
    ''' </summary>
    Dim FATpen As Pen
    Dim MEDpen As Pen
    Dim FINPen As Pen
    Dim LEDoff As Pen
    ''' <summary>
    ''' lhs and rhs are Point structures and start at (0, 0).
    ''' </summary>
    Dim lhs As Point
    Dim rhs As Point

    Dim maxPts As Integer
    Dim CLSLog As Boolean
    Dim TrqPol As Boolean
    Dim EOLDB As String
    Dim EOLU As String
    Dim EOLP As String
    Dim EOLB As String
    Dim EOLO As String
    Dim EOLPn() As String
    Dim EOLCs() As String
    Dim EOLCh(,) As Integer
    Dim EOLC(,) As Integer
    Dim EOLV(,) As Single
    Dim EOLVf(,) As Single
    Dim EOLPASS As Boolean
    Dim EOLF(,) As Boolean
    ''' <summary>
    ''' These Public two-dimensional control arrays can be read from outside this class. They stay
    ''' Nothing until sized.
    ''' </summary>
    Public EOLCBcr(,) As ComboBox
    Public EOLCBch(,) As ComboBox
    Public EOLTBV(,) As TextBox
    Public EOLTP() As TextBox

    Dim EOLph As Integer
    Dim EOLNp As Integer
    Dim EOLCON As Boolean
    Dim EOLFGL() As Label
    Dim EOLFPL() As Label

    Dim CANch() As Integer
    Dim CANprt() As Integer
    Dim CANbaud() As Integer
    Dim CANi As Integer
    ''' <summary>
    ''' The trailing As Integer covers all five names, so each of these is a two-dimensional Integer
    ''' array. Each is Nothing until ReDim gives it both bounds.
    ''' </summary>
    Dim CANbyte(,), CANbit(,), CANbits(,), CANDatch(,), CANdch(,) As Integer
    Dim CANad() As String
    Dim CANdat() As String
    Dim CANdati() As String
    Dim CANstrt() As String
    Dim CANread() As String
    Dim CRAdd As String ''converted address in hex
    Dim CRDat As String ''converted data in hex

    Dim CANrep() As Boolean
    Dim CANauto() As Boolean
    Dim CANREV() As Boolean
    Dim CANtime() As Single
    Dim CanDT() As Single

    ''' <summary>
    ''' CANport() is a separate array from CANport1 to CANport4 and starts as Nothing. The same
    ''' rules apply as for PRFport().
    ''' </summary>
    Dim CANport() As System.IO.Ports.SerialPort
    Dim CBYo() As TextBox
    Dim CBIo() As TextBox
    Dim CBIn() As TextBox
    Dim CLD() As Label
    Dim CACH() As ComboBox
    Dim CANsr As String
    Dim CRT As String
    Dim L As Integer
    Dim cl As Integer

    Dim CANraw As Integer
    Dim CANSOA As Integer
    Dim MAG As Single

    Dim RPM1a As Integer
    Dim RPM2a As Integer
    Dim RPM3a As Integer
    Dim T1a As Integer
    Dim T2a As Integer
    Dim D1Max As Integer
    Dim D1Min As Integer
    Dim D2Max As Integer
    Dim D2Min As Integer
    Dim TPSMax As Integer
    Dim TPSMin As Integer
    Dim DutyCfg As Integer
    ''' <summary>
    ''' T1Tare and T2Tare are Integer as well, so they round in the same way.
    ''' </summary>
    Dim T1Tare As Integer
    Dim T2Tare As Integer
    Dim RPM3Al As Integer
    Dim StalLd As Integer
    Dim StalT As Integer
    Dim AlCfg As Integer
    Dim CompSAE As Boolean
    Dim CompISO As Boolean
    Dim AutoWeather As Boolean
    Dim CompFact As Single
    Dim Pdry As Single
    Dim PvH2O As Single


End Class
