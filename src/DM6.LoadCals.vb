' Loads the dyno's settings from the text file named by CalFile into the form's fields and arrays,
' and then pushes the loaded state to the screen. Each line is read as a key before the first
' comma and a value after it. The key is lowercased and dispatched through one Select Case.
' Single-value keys overwrite a field. Repeating keys fill the next slot of an array through a
' per-key counter. Multi-field records are split on commas by position. Read errors either stop
' the program or ask whether to keep the values read so far. After loading, the 3D axis selectors,
' scrnref, loadhelp and the EOL channel lists are updated in that order, so they all see the new
' values.
Imports System.IO
Imports System.IO.Ports
Imports System.Management
Imports System.Windows.Forms.Timer
Imports System.Math
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Net
Imports System.Net.Sockets
Partial Public Class DM6
    Inherits System.Windows.Forms.Form

    Private Sub loadcals()

        Console.Write("Loading Calibrations from " & CalFile & " ... ")
        ' The 21-slot size of dum only matters until the first Split replaces the whole array.
        ' After that, dum has exactly as many elements as the record has fields, so reading past
        ' the last field throws and control drops to the Catch below.
        Dim dum(20) As String

        ' chan and PaGr are form members that are reset on every call, so channels and graph
        ' records are renumbered from 1 each time the file is loaded. The repeating-key counters
        ' declared below are locals that start at 0 by default.
        chan = 0
        Dim can As Integer
        Dim eol As Integer
        Dim math As Integer
        Dim curline As String
        Dim x As String
        Dim graf As Integer
        Dim trl As Integer
        Dim lo As Integer
        Dim fas As Integer
        Dim aof As Integer
        Dim vel As Integer
        Dim dor As Integer
        Dim Ta As Integer
        Dim pri As Integer
        Dim ob As Integer
        Dim ch As Integer
        Dim x1 As Integer
        ' nline counts only lines that contain a comma and are not the end marker. It feeds the
        ' "read N lines" figure in the error prompt.
        Dim nline As Integer
        Dim nume As Double
        Dim ndif As Integer
        nline = 0
        PaGr = 0
        math = 0
        ' eol starts at -1, so the first eolphase record lands in slot 0. Every other repeating
        ' list starts at 1 because its counter starts at 0 and is incremented before use.
        eol = -1
        can = 0
        ' When the file is missing, nothing is parsed and the Else branch below only shows a
        ' message. The code after End If still runs on whatever values the fields already hold.
        If File.Exists(CalFile) Then
            Try
                Using sr As New StreamReader(CalFile)
                    Do
                        ' Peek returns -1 at end of stream. Substituting the "END" sentinel makes
                        ' the Loop Until test end the loop even when the file has no end line.
                        If sr.Peek = -1 Then
                            curline = "END"
                        Else
                            curline = sr.ReadLine
                        End If
                        If Len(curline) > 2 Then
                            ' Only the three spellings end, END and End are recognised, and only
                            ' the first three characters are checked. A line such as "Endurance,5"
                            ' therefore also stops reading, while "eND" does not.
                            If Mid(curline, 1, 3) = "end" Or Mid(curline, 1, 3) = "END" Or Mid(curline, 1, 3) = "End" Then curline = "END"
                        End If
                        If curline <> "END" AndAlso InStr(curline, ",") > 0 Then
                            ' Mid clamps a length that runs past the end of the string, so x
                            ' receives everything after the first comma. For example, "titlel,My
                            ' Dyno" has its comma at 7, and Mid(s, 8, 13) yields "My Dyno". Any
                            ' further commas stay inside x for the multi-field records to split.
                            x = Mid(curline, InStr(curline, ",") + 1, Len(curline) - 1)
                            ' A line with no comma, including a blank line, is skipped by the
                            ' test above, so InStr here never returns 0.
                            curline = Mid(curline, 1, InStr(curline, ",") - 1)
                            ' Only the key is lowercased, so "TitleL" and "TITLEL" both match. The
                            ' value in x keeps its case, which matters for the case-sensitive
                            ' "True" tests below.
                            curline = curline.ToLower
                            ' The counter is bumped before dispatch. A line that throws inside a
                            ' Case is therefore included in the count the error prompt reports.
                            nline = nline + 1
                            ' There is no Case Else, so unknown keys are silently ignored. For a
                            ' single-value key that appears twice, the later line wins.
                            Select Case curline
                                Case "titlel"
                                    titl = x
                                Case "titler"
                                    titr = x
                                Case "username"
                                    Uname = x
                                Case "dyno1type"
                                    dynotype1 = x
                                Case "contcomport"
                                    ' Val reads the leading number and ignores the rest, returning
                                    ' 0 when there is none. For example, Val("9600 baud") gives
                                    ' 9600 and Val("COM") gives 0.
                                    ComP = Val(x)
                                Case "contcombaud"
                                    ComBR = Val(x)
                                Case "contcombinary"
                                    ComBin = Val(x)
                                Case "contcomprotocall"
                                    Prot = Val(x)
                                Case "contcompingms"
                                    ComPingMS = Val(x)
                                Case "totalhours"
                                    TotTime = Val(x)
                                Case "totalkm"
                                    TotKm = Val(x)
                                Case "torqmax1"
                                    TorqMax1 = Val(x)
                                Case "rpmmax1"
                                    RPMax1 = Val(x)
                                Case "rollerdiam1"
                                    diam1 = Val(x)
                                Case "inertia1"
                                    inert1 = Val(x)
                                Case "frictoffset1"
                                    Fo1 = Val(x)
                                Case "frictfact1"
                                    FF1 = Val(x)
                                Case "frictquad1"
                                    FQ1 = Val(x)
                                Case "ppr1"
                                    ppr1 = Val(x)
                                Case "dyno2type"
                                    dynotype2 = x
                                Case "rollerdiam2"
                                    diam2 = Val(x)
                                Case "inertia2"
                                    inert2 = Val(x)
                                Case "torqmax2"
                                    TorqMax2 = Val(x)
                                Case "rpmax2"
                                    RPMax2 = Val(x)
                                Case "frictoffset2"
                                    Fo2 = Val(x)
                                Case "frictfact2"
                                    FF2 = Val(x)
                                Case "frictquad2"
                                    FQ2 = Val(x)
                                Case "ppr2"
                                    ppr2 = Val(x)
                                Case "ppr3"
                                    ppr3 = Val(x)
                                Case "deltatime"
                                    AvDT = Val(x)
                                Case "loadmode1"
                                    ModsD1 = x
                                Case "gagetype"
                                    ' Each of these repeating keys uses its own local counter, so
                                    ' the n-th gagetype line goes to Gtype(n), independent of how
                                    ' the other keys are interleaved.
                                    ch = ch + 1
                                    Gtype(ch) = Val(x)
                                Case "gagechannel"
                                    x1 = x1 + 1
                                    Gch(x1) = Val(x)
                                Case "vertchannel"
                                    vel = vel + 1
                                    Vch(vel) = Val(x)
                                Case "ledchannel"
                                    lo = lo + 1
                                    Lch(lo) = Val(x)
                                Case "textchannel"
                                    trl = trl + 1
                                    Tch(trl) = Val(x)
                                Case "histograf"
                                    graf = graf + 1
                                    GH(graf) = Val(x)
                                Case "digin"
                                    fas = fas + 1
                                    DINam(fas) = x
                                Case "loginterval"
                                    logint = Val(x)
                                Case "closelogfile"
                                    ' The comparison is exact and case-sensitive. Only the text
                                    ' True sets the flag, and "true", "TRUE" or "1" all clear it.
                                    ' Every If x = "True" line below follows the same rule.
                                    If x = "True" Then CLSLog = True Else CLSLog = False
                                Case "histograftime1"
                                    GHT1 = Val(x)
                                Case "histograftime2"
                                    GHT2 = Val(x)
                                Case "histogrid1"
                                    If x = "True" Then GHG1 = True Else GHG1 = False
                                Case "histogrid2"
                                    If x = "True" Then GHG2 = True Else GHG2 = False
                                Case "histosep"
                                    If x = "True" Then GHSep = True Else GHSep = False
                                Case "autotare"
                                    If x = "True" Then AutoTare = True Else AutoTare = False
                                Case "powelectch1"
                                    PEch1 = Val(x)
                                Case "powelectch2"
                                    PEch2 = Val(x)
                                Case "powelectfact"
                                    PEfact = Val(x)
                                Case "powelectofs"
                                    PEofs = Val(x)
                                Case "ipaddress"
                                    IPa = x
                                Case "ipcode"
                                    IPCode = x
                                Case "iport"
                                    IPort = Val(x)
                                Case "ipcal"
                                    If x = "True" Then IPcal = True Else IPcal = False
                                Case "iptrx"
                                    If x = "True" Then IPTrx = True Else IPTrx = False
                                Case "autothrottle"
                                    If x = "True" Then AutoTTL = True Else AutoTTL = False
                                Case "autottlregen"
                                    If x = "True" Then ATRegen = True Else ATRegen = False
                                Case "autottlbrake"
                                    ATRB = Val(x)
                                Case "autottlthrottle"
                                    ATRT = Val(x)
                                Case "autottlzero"
                                    ATZT = Val(x)
                                Case "screenmagnification"
                                    MAG = Val(x)
                                Case "compsae"
                                    If x = "True" Then CompSAE = True Else CompSAE = False
                                Case "compiso"
                                    If x = "True" Then CompISO = True Else CompISO = False
                                Case "autoweather"
                                    If x = "True" Then AutoWeather = True Else AutoWeather = False
                                Case "weathert"
                                    ' The three weather values are stored directly into fixed
                                    ' slots 23, 24 and 25 of raw.
                                    raw(23) = Val(x)
                                Case "weatherp"
                                    raw(24) = Val(x)
                                Case "weatherr"
                                    raw(25) = Val(x)
                                Case "autofrict"
                                    ' These auto-throttle entries are assigned the raw text with
                                    ' no Val call, unlike the numeric keys around them.
                                    ATFB = x
                                Case "auto2mpss"
                                    ATF2 = x
                                Case "autottlvel"
                                    ATTargV = x
                                Case "autottlttl"
                                    ATTargT = x
                                Case "autottlvelfact"
                                    ATVelFact = x
                                Case "autottlacelfact"
                                    ATAcelFact = x
                                Case "autothrottlekps"
                                    ATKPS = x
                                Case "autothrottlekis"
                                    ATKIS = x
                                Case "autothrottlekpl"
                                    ATKPL = x
                                Case "autothrottletimeoffset"
                                    ATTOS = x
                                Case "driveerror"
                                    If x = "True" Then DrvErrR = True Else DrvErrR = False
                                Case "torquecal1"
                                    Tcal1 = Val(x)
                                Case "torquecal2"
                                    Tcal2 = Val(x)
                                Case "rpmalarm1"
                                    Ral1 = Val(x)
                                Case "torquealarm1"
                                    Tal1 = Val(x)
                                Case "rpm1low"
                                    RLT1 = Val(x)
                                Case "rpm1hi"
                                    RUT1 = Val(x)
                                Case "rpm2lo"
                                    RLT2 = Val(x)
                                Case "rpm2hi"
                                    RUT2 = Val(x)
                                Case "rpm3lo"
                                    RLT3 = Val(x)
                                Case "rpm3hi"
                                    RUT3 = Val(x)
                                Case "torque1dp"
                                    TDP1 = Val(x)
                                Case "speed1kp"
                                    KPR1 = Val(x)
                                Case "speed1ki"
                                    KIR1 = Val(x)
                                Case "speed1kd"
                                    KDR1 = Val(x)
                                Case "roadloadaero"
                                    RLa1 = Val(x)
                                Case "roadloadfrict"
                                    RLf1 = Val(x)
                                Case "roadloadmass"
                                    RLm1 = Val(x)
                                Case "torq1kp"
                                    KPT1 = Val(x)
                                Case "torq1ki"
                                    KIT1 = Val(x)
                                Case "torq1kd"
                                    KDT1 = Val(x)
                                Case "ttl1kp"
                                    KpT = Val(x)
                                Case "ttl1ki"
                                    KiT = Val(x)
                                Case "ttl1kd"
                                    KdT = Val(x)
                                Case "ttl1kptrq"
                                    KpTT = Val(x)
                                Case "ttl1kitrq"
                                    KiTT = Val(x)
                                Case "ttl1kdtrq"
                                    KdTT = Val(x)

                                Case "vercheck"
                                    vercheck = Val(x)
                                Case "drivefile"
                                    DrvFile = x
                                Case "driverecord"
                                    If x = "True" Then DrvRec = True Else DrvRec = False
                                Case "batchfile"
                                    BATFile = x
                                Case "3dx"
                                    gcx = Val(x)
                                Case "3dy"
                                    gcy = Val(x)
                                Case "3dz"
                                    gcz = Val(x)
                                Case "loadchannel"
                                    CHload = Val(x)
                                Case "loadmin"
                                    MINLoad = Val(x)
                                Case "loadmax"
                                    MAXLoad = Val(x)
                                Case "loadincrement"
                                    INCLoad = Val(x)
                                Case "loadpreset"
                                    PRELoad = Val(x)
                                Case "loadkp"
                                    KPLoad = Val(x)
                                Case "loadki"
                                    KILoad = Val(x)
                                Case "loadkd"
                                    KDLoad = Val(x)
                                Case "throttlechannel"
                                    CHttl = Val(x)
                                Case "throttlemin"
                                    MINTtl = Val(x)
                                Case "throttlemax"
                                    MAXTtl = Val(x)
                                Case "throttleincrement"
                                    INCTtl = Val(x)
                                Case "throttlepreset"
                                    PRETtl = Val(x)
                                Case "throttlekp"
                                    KPTtl = Val(x)
                                Case "throttleki"
                                    KITtl = Val(x)
                                Case "throttlekd"
                                    KDTtl = Val(x)
                                Case "throttlescale"
                                    If x = "True" Then ttlscale = True Else ttlscale = False
                                Case "torquepolarity"
                                    If x = "True" Then TrqPol = True Else TrqPol = False
                                Case "ttlmin"
                                    TtlVmin = Val(x)
                                Case "ttlmax"
                                    TTLvMax = Val(x)
                                Case "eoldatabase"
                                    EOLDB = x
                                Case "eolbatch"
                                    EOLB = x
                                Case "eolpart"
                                    EOLP = x
                                Case "eolunitid"
                                    EOLU = x
                                Case "eolother"
                                    EOLO = x
                                Case "eolsteps"
                                    EOLNp = Val(x)
                                Case "loadbutton"
                                    ' Values 1 to 4 check RBL1 to RBL4. Any other value, including
                                    ' 0 from non-numeric text, checks RBL5.
                                    nume = Val(x)
                                    If nume = 1 Then
                                        RBL1.Checked = True
                                    ElseIf nume = 2 Then
                                        RBL2.Checked = True
                                    ElseIf nume = 3 Then
                                        RBL3.Checked = True
                                    ElseIf nume = 4 Then
                                        RBL4.Checked = True
                                    Else
                                        RBL5.Checked = True
                                    End If
                                Case "ttlbutton"
                                    ' Values 1 to 4 check RBT1 to RBT4 and set ModsT1 to a
                                    ' matching two-letter code. Any other value checks RBT5 and
                                    ' leaves ModsT1 as it was.
                                    nume = Val(x)
                                    If nume = 1 Then
                                        RBT1.Checked = True
                                        ModsT1 = "NM"
                                    ElseIf nume = 2 Then
                                        RBT2.Checked = True
                                        ModsT1 = "NS"
                                    ElseIf nume = 3 Then
                                        RBT3.Checked = True
                                        ModsT1 = "NT"
                                    ElseIf nume = 4 Then
                                        RBT4.Checked = True
                                        ModsT1 = "NN"
                                    Else
                                        RBT5.Checked = True
                                    End If
                                Case "eolphase"
                                    eol = eol + 1
                                    ' The record holds a phase name followed by four groups of
                                    ' three numbers. Group k is read from dum(3k-2), dum(3k-1) and
                                    ' dum(3k); for example, group 4 uses dum(10), dum(11) and
                                    ' dum(12). That makes 13 fields in all.
                                    dum = x.Split(",")
                                    ' The text before the first comma is the same string as
                                    ' dum(0).
                                    EOLPn(eol) = Mid(x, 1, InStr(x, ",") - 1)
                                    EOLCh(eol, 1) = Val(dum(1))
                                    EOLV(eol, 1) = Val(dum(2))
                                    EOLC(eol, 1) = Val(dum(3))
                                    EOLCh(eol, 2) = Val(dum(4))
                                    EOLV(eol, 2) = Val(dum(5))
                                    EOLC(eol, 2) = Val(dum(6))
                                    EOLCh(eol, 3) = Val(dum(7))
                                    EOLV(eol, 3) = Val(dum(8))
                                    EOLC(eol, 3) = Val(dum(9))
                                    EOLCh(eol, 4) = Val(dum(10))
                                    EOLV(eol, 4) = Val(dum(11))
                                    EOLC(eol, 4) = Val(dum(12))
                                Case "can"
                                    can = can + 1
                                    dum = x.Split(",")
                                    ' The first field is the channel. It is taken through Mid,
                                    ' which gives the same text as dum(0).
                                    CANch(can) = Val(Mid(x, 1, InStr(x, ",") - 1))
                                    CANprt(can) = Val(dum(1))
                                    CANbaud(can) = Val(dum(2))
                                    CANad(can) = dum(3)
                                    CANdat(can) = dum(4)
                                    CANdati(can) = dum(5)
                                    CANstrt(can) = dum(6)
                                    If dum(7) = "True" Then CANauto(can) = True Else CANauto(can) = False
                                    If dum(8) = "True" Then CANrep(can) = True Else CANrep(can) = False
                                    CANtime(can) = Val(dum(9))
                                    ' Each of the five slots takes four consecutive fields
                                    ' starting at 10 + (j-1)*4. For j=1 that is dum(10..13), and
                                    ' for j=5 it is dum(26..29).
                                    For j = 1 To 5
                                        CANbyte(can, j) = Val(dum(10 + (j - 1) * 4))
                                        CANbit(can, j) = Val(dum(11 + (j - 1) * 4))
                                        CANbits(can, j) = Val(dum(12 + (j - 1) * 4))
                                        CANdch(can, j) = Val(dum(13 + (j - 1) * 4))
                                    Next
                                    ' This flag sits right after the fifth slot, so a can record
                                    ' needs 31 fields; a shorter one throws into the Catch.
                                    If dum(30) = "True" Then CANREV(can) = True Else CANREV(can) = False
                                Case "anaout"
                                    aof = aof + 1
                                    ' An anaout record has seven fields: a mode first, then six
                                    ' numbers in dum(1..6).
                                    dum = x.Split(",")
                                    AOMode(aof) = Val(Mid(x, 1, InStr(x, ",") - 1))
                                    AOCf(aof) = Val(dum(1))
                                    AOCc(aof) = Val(dum(2))
                                    AOP(aof) = Val(dum(3))
                                    AOI(aof) = Val(dum(4))
                                    AOD(aof) = Val(dum(5))
                                    AOPre(aof) = Val(dum(6))
                                Case "tempsw1nc"
                                    If x = "True" Then AST1 = True Else AST1 = False
                                Case "pressw1nc"
                                    If x = "True" Then ASP1 = True Else ASP1 = False
                                Case "remote"
                                    If x = "True" Then RemON = True Else RemON = False
                                Case "remchan"
                                    Remch = Val(x)
                                Case "remvolts"
                                    ' Each remvolts line fills the next Vrem slot from 1, using
                                    ' the counter Ta.
                                    Ta = Ta + 1
                                    Vrem(Ta) = Val(x)
                                Case "digout"
                                    dor = dor + 1
                                    ' A digout record is a name followed by seven numbers, eight
                                    ' fields in all.
                                    dum = x.Split(",")
                                    DONam(dor) = Mid(x, 1, InStr(x, ",") - 1)
                                    DOAT(dor) = Val(dum(1))
                                    DOAO(dor) = Val(dum(2))
                                    DOCH(dor) = Val(dum(3))
                                    DOGT(dor) = Val(dum(4))
                                    DOGO(dor) = Val(dum(5))
                                    DOLT(dor) = Val(dum(6))
                                    DOLO(dor) = Val(dum(7))

                                Case "math"
                                    math = math + 1
                                    ' A math record is six fields. Slots 1 to 5 are read as
                                    ' numbers, with the first taken through Mid before the first
                                    ' comma.
                                    dum = x.Split(",")
                                    Mch1(math) = Val(Mid(x, 1, InStr(x, ",") - 1))
                                    Mcon1(math) = Val(dum(1))
                                    Mexp(math) = Val(dum(2))
                                    MOP(math) = Val(dum(3))
                                    Mch2(math) = Val(dum(4))
                                    Mcon2(math) = Val(dum(5))
                                Case "mathdif"
                                    ' Each mathdif line fills the next MDif2 slot from 1, in file
                                    ' order.
                                    ndif = ndif + 1
                                    MDif2(ndif) = If(Val(x = "True") = 0, False, True)
                                Case "pericom"
                                    pri = pri + 1
                                    ' The appended ",0" gives records that lack a rate a ninth
                                    ' field. For example, "P,3,9600,1,init,True,False,True"
                                    ' becomes nine fields with dum(8) = "0". When a rate is
                                    ' present, dum(8) is that rate and the added 0 lands unused in
                                    ' dum(9).
                                    x = x & ",0"
                                    dum = x.Split(",")
                                    PRFName(pri) = Mid(x, 1, InStr(x, ",") - 1)
                                    PRFCom(pri) = Val(dum(1))
                                    PRFBR(pri) = Val(dum(2))
                                    PRFProt(pri) = Val(dum(3))
                                    PRFinit(pri) = dum(4)
                                    PRFAuto(pri) = If(dum(5) = "True", True, False)
                                    PRFCR(pri) = If(dum(6) = "True", True, False)
                                    PRFLF(pri) = If(dum(7) = "True", True, False)
                                    ' A zero or missing rate leaves PRFrate at its previous value
                                    ' rather than writing 0.
                                    If Val(dum(8)) <> 0 Then PRFrate(pri) = Val(dum(8))
                                Case "obdch"
                                    dum = x.Split(",")
                                    ' There is no counter here, so the record must hold 14 fields
                                    ' that map to obdch(1..14). A second obdch line overwrites the
                                    ' first one.
                                    For ob = 1 To 14
                                        obdch(ob) = Val(dum(ob - 1))
                                    Next
                                Case "obdchon"
                                    dum = x.Split(",")
                                    For ob = 1 To 14
                                        ' Any field containing a capital T sets the flag, and any
                                        ' other field clears it. The same holds for the T tests
                                        ' under paragraf and channel.
                                        OBDCHon(ob) = (InStr(dum(ob - 1), "T") <> 0)
                                    Next
                                Case "paragraf"
                                    ' A paragraf record needs 26 fields, in blocks of five. Para
                                    ' takes dum(0..4), GrMn takes dum(5..9), GRMx takes
                                    ' dum(10..14), GrAuto takes dum(15..19), then GRPt slots 2 to
                                    ' 5 take dum(20..23), GrGrid takes dum(24) and PUP takes
                                    ' dum(25).
                                    PaGr = PaGr + 1
                                    dum = x.Split(",")
                                    Para(PaGr, 1) = Val(Mid(x, 1, InStr(x, ",") - 1))
                                    Para(PaGr, 2) = Val(dum(1))
                                    Para(PaGr, 3) = Val(dum(2))
                                    Para(PaGr, 4) = Val(dum(3))
                                    Para(PaGr, 5) = Val(dum(4))
                                    GrMn(PaGr, 1) = Val(dum(5))
                                    GrMn(PaGr, 2) = Val(dum(6))
                                    GrMn(PaGr, 3) = Val(dum(7))
                                    GrMn(PaGr, 4) = Val(dum(8))
                                    GrMn(PaGr, 5) = Val(dum(9))
                                    GRMx(PaGr, 1) = Val(dum(10))
                                    GRMx(PaGr, 2) = Val(dum(11))
                                    GRMx(PaGr, 3) = Val(dum(12))
                                    GRMx(PaGr, 4) = Val(dum(13))
                                    GRMx(PaGr, 5) = Val(dum(14))
                                    GrAuto(PaGr, 1) = (InStr(dum(15), "T") <> 0)
                                    GrAuto(PaGr, 2) = (InStr(dum(16), "T") <> 0)
                                    GrAuto(PaGr, 3) = (InStr(dum(17), "T") <> 0)
                                    GrAuto(PaGr, 4) = (InStr(dum(18), "T") <> 0)
                                    GrAuto(PaGr, 5) = (InStr(dum(19), "T") <> 0)
                                    ' GRPt slot 1 is never written by this record, so it keeps
                                    ' whatever value it already had.
                                    GRPt(PaGr, 2) = (InStr(dum(20), "T") <> 0)
                                    GRPt(PaGr, 3) = (InStr(dum(21), "T") <> 0)
                                    GRPt(PaGr, 4) = (InStr(dum(22), "T") <> 0)
                                    GRPt(PaGr, 5) = (InStr(dum(23), "T") <> 0)
                                    GrGrid(PaGr) = (InStr(dum(24), "T") <> 0)
                                    PUP(PaGr) = Val(dum(25))
                                Case "channel"
                                    chan = chan + 1
                                    ' Name, code and unit are peeled off one at a time, and x is
                                    ' cut after each comma. For example, "Speed,SPD,km/h,0,..."
                                    ' gives Anam "Speed", Acod "SPD" and Aunt "km/h", and leaves x
                                    ' as "km/h,0,...".
                                    Anam(chan) = Mid(x, 1, InStr(x, ",") - 1)
                                    x = Mid(x, InStr(x, ",") + 1)
                                    Acod(chan) = Mid(x, 1, InStr(x, ",") - 1)
                                    x = Mid(x, InStr(x, ",") + 1)
                                    Aunt(chan) = Mid(x, 1, InStr(x, ",") - 1)
                                    ' Because x still starts with the unit, dum(0) is the unit and
                                    ' the numeric fields begin at dum(1). The record therefore
                                    ' needs 17 fields after the code.
                                    dum = x.Split(",")
                                    Amn(chan) = Val(dum(1))
                                    AA1(chan) = Val(dum(2))
                                    AA2(chan) = Val(dum(3))
                                    aa3(chan) = Val(dum(4))
                                    Amx(chan) = Val(dum(5))
                                    Amaj(chan) = Val(dum(6))
                                    Amnr(chan) = Val(dum(7))
                                    ' VB names are case-insensitive, so the local Integer aof
                                    ' hides the member Aof here. The Me. qualifier reaches the
                                    ' array instead of the counter.
                                    Me.Aof(chan) = Val(dum(8))
                                    Afkt(chan) = Val(dum(9))
                                    Athk(chan) = Val(dum(10))
                                    Aflt(chan) = Val(dum(11))
                                    Adig(chan) = Val(dum(12))
                                    Acol(chan) = Val(dum(13))
                                    Alo(chan) = (InStr(dum(14), "T") <> 0)
                                    Ahi(chan) = (InStr(dum(15), "T") <> 0)
                                    Alog(chan) = (InStr(dum(16), "T") <> 0)
                            End Select
                        End If
                    Loop Until curline = "END"
                    sr.Close()
                    sr.Dispose()
                    ' Nch only ever grows. If an earlier load or other code set it higher than
                    ' this file's channel count, the extra slots keep their old names and are
                    ' still listed below.
                    If chan > Nch Then Nch = chan
                End Using
            Catch ex As Exception

                ' The check matches the text of the exception message for a file held open by
                ' another process. On a match, End terminates the whole application, with no
                ' cleanup code from this method running.
                If InStr(ex.Message.ToString, "being used") > 0 Then
                    MsgBox(CalFile & " is being help open by another application." & vbCr & "Please CLOSE it and re-run Dynomonitor.")
                    End
                Else
                    Console.WriteLine(ex.Message.ToString)
                    ' The prompt defaults to "Yes", and fields parsed before the failing line keep
                    ' their new values in either case.
                    tempstr = InputBox("Had trouble after reading " & Str(nline) & " lines from: " & CalFile & vbCr & "This may be because of a recent software update." & vbCr & "Continue using current values?", "Calibration File Problem", "Yes")
                    ' Only the first character is tested, so "y", "Yes" or "yup" all keep the
                    ' partly loaded values. Cancel returns an empty string, and that, like any
                    ' other answer, falls through to defaults().
                    If tempstr <> "" Then tempstr = Mid(tempstr, 1, 1)
                    If tempstr = "Y" Or tempstr = "y" Then Exit Try
                    defaults()
                End If
            Finally

            End Try
        Else
            ' Only a message is shown here; this branch does not call defaults().
            MsgBox(CalFile & " Does Not Exist. Using Defaults.")
        End If
        ' The stored axis numbers are one-based while SelectedIndex is zero-based, so a 3dx value
        ' of 1 selects the first item.
        F3d.LBx.SelectedIndex = gcx - 1
        F3d.LBy.SelectedIndex = gcy - 1
        F3d.LBz.SelectedIndex = gcz - 1
        ' These calls come after parsing and after the axis selectors are set, so they run against
        ' the freshly loaded values.
        scrnref()
        loadhelp()
        ' Every channel name, from 1 to Nch, is appended to each of the 13 × 4 EOLCBch lists.
        ' Items.Add does not clear a list, so any entries it already holds stay in front of the
        ' new names.
        For k = 1 To Nch
            For i = 0 To 12
                For j = 1 To 4
                    EOLCBch(i, j).Items.Add(Anam(k))
                Next
            Next
        Next
    End Sub
End Class
