' Sets the form's shared defaults, opens the serial link to the dyno controller, and runs a TCP
' link to a remote server. defaults fills device slots, file paths, the network endpoint and a
' 100-slot channel table, and it loads the F3d axis list boxes from that table. opencoms uses ComP
' and ComBR and, if the open fails, asks the operator for a new port and baud rate. OpenInternet
' must create Client before SendInter or SendMessage is used. It also starts an async read chain
' in which DoRead handles /MESSAGE, /SELECT and Z-prefixed data frames and passes each complete
' frame to main through the shared rxtxt field.
Option Explicit On
Imports System.IO
Imports System.IO.Ports
Imports System.Threading
Imports System.Text
Imports System.Math
Imports System.Net.Sockets

Partial Public Class DM6
    Inherits Form

    ''' <summary>
    ''' Assignment order matters: the loops set generic values for every slot first, and the named
    ''' lines after them override single entries.
    ''' </summary>
    Private Sub defaults()
        Console.Write("Assigning Defaults... ")
        ' Each peripheral gets a slot index (FUELi, EMISSi and so on) plus a display name and baud
        ' rate stored at that same index in PRFName and PRFBR.
        FUELi = 1 : PRFName(1) = "Fuel Scale" : PRFBR(1) = 9600
        EMISSi = 2 : PRFName(2) = "Emissions Analyzer" : PRFBR(2) = 9600
        DAQi = 3 : PRFName(3) = "Data Acquizition Module" : PRFBR(3) = 115200
        OBDi = 4 : PRFName(4) = "OBD Scanner" : PRFBR(4) = 38400
        DIOi = 5 : PRFName(5) = "Digital IO Module" : PRFBR(5) = 115200
        ECUi = 6 : PRFName(6) = "Fuel Injection Controller" : PRFBR(6) = 9600

        ATFB = 10 : ATF2 = 15
        CLSLog = True
        ' CalFileO starts as a copy of CalFile, so both hold the same path until something changes
        ' one of them.
        CalFile = "C:\Focus\DM6Cal.CSV" : CalFileO = CalFile : savefile = "C:\Focus\DM6Log.CSV" : LogFirst = True
        dynotype1 = "UNK" : dynotype2 = "UNK" : COMs = "NOCOM"
        ANNs = ""
        Prot = 0
        ' IPort is a string here and is converted when passed to TcpClient in OpenInternet. IPTrx
        ' = True makes DoReadold forward received text to ComOut instead of parsing it.
        IPa = "203.0.113.10" : IPort = "8999" : IPCode = "DMB1" : IPcal = False : IPTrx = True
        ATtime = 0.1
        ATLTEr = 0.0 : ATSTEr = 0.0 : ATLTcor = 0.0 : ATSTcor = 0.0
        KpT = 50.0 : KiT = 0.1 : KdT = 20.0
        PUP(1) = 1 : PUP(2) = 1
        REFTime = 0.1
        Gch(1) = 2 : Gch(2) = 4 : Gch(3) = 5
        Vch(1) = 6 : Vch(2) = 2
        Tch(1) = 1 : Tch(2) = 2 : Tch(3) = 3 : Tch(4) = 4 : Tch(5) = 5 : Tch(6) = 6 : Tch(7) = 7 : Tch(8) = 8
        Lch(1) = 2 : Lch(2) = 3 : Lch(3) = 4 : Lch(4) = 5 : Lch(5) = 6
        For i = 1 To 10
            ' Str puts a leading space before positive numbers, so Trim is needed to get "DI1"
            ' rather than "DI 1".
            DINam(i) = "DI" + Str(i).Trim
            DONam(i) = "DO" + Str(i).Trim
        Next
        Gtype(1) = 1 : Gtype(2) = 2 : Gtype(3) = 2
        inert1 = 1.0 : Fo1 = 0.0 : FF1 = 0.0 : FQ1 = 0.0 : Acel1 = 0.0
        GHT1 = 30.0 : GHT2 = 60.0 : GHG1 = True : GHG2 = True : GHSep = False
        GH(1) = 2 : GH(2) = 4 : GH(3) = 5 : GH(4) = 6
        ' PaGr acts as the row index for Para, GrMn and GRMx. It is set to 1 here and to 2 below,
        ' so it keeps the value 2 once defaults finishes.
        PaGr = 1 : Para(PaGr, 1) = 2 : Para(PaGr, 2) = 4 : Para(PaGr, 3) = 5 : Para(PaGr, 4) = 0 : Para(PaGr, 5) = 0
        GrMn(PaGr, 1) = 0.0 : GrMn(PaGr, 2) = 0.0 : GrMn(PaGr, 3) = 0.0 : GrMn(PaGr, 4) = 0.0 : GrMn(PaGr, 5) = 0.0
        GRMx(PaGr, 1) = 6000.0 : GRMx(PaGr, 2) = 200.0 : GRMx(PaGr, 3) = 100.0 : GRMx(PaGr, 4) = 100.0 : GRMx(PaGr, 5) = 100.0
        PaGr = 2 : Para(PaGr, 1) = 6 : Para(PaGr, 2) = 4 : Para(PaGr, 3) = 5 : Para(PaGr, 4) = 0 : Para(PaGr, 5) = 0
        GrMn(PaGr, 1) = 0.0 : GrMn(PaGr, 2) = 0.0 : GrMn(PaGr, 3) = 0.0 : GrMn(PaGr, 4) = 0.0 : GrMn(PaGr, 5) = 36.0
        GRMx(PaGr, 1) = 100.0 : GRMx(PaGr, 2) = 200.0 : GRMx(PaGr, 3) = 200.0 : GRMx(PaGr, 4) = 100.0 : GRMx(PaGr, 5) = 100.0

        ' Generic defaults for all 100 slots, so channels that are never named later still get a
        ' range of 0 to 100, a factor of 1 and thresholds of 50, 80 and 90.
        For i = 1 To 100
            Acol(i) = 0 : Athk(i) = 1 : Adig(i) = 0
            Amn(i) = 0.0 : Amx(i) = 100.0 : Aof(i) = 0.0 : Afkt(i) = 1.0
            AA1(i) = 50 : AA2(i) = 80 : aa3(i) = 90 : Aflt(i) = 0.0
            Amaj(i) = 5.0 : Amnr(i) = 3
        Next
        Acod(1) = "sec" : Alab(1) = "Time" : Aunt(1) = "s" : Adig(1) = 1
        Amx(1) = 86400.0 : AA1(1) = 86400 : AA2(1) = 86400 : aa3(1) = 86400
        Acod(2) = "RPMd" : Alab(2) = "RPM1" : Aunt(2) = "rpm" : Amx(2) = 10000.0 : AA1(2) = 8000 : AA2(2) = 9000 : aa3(2) = 9500
        Acod(3) = "TD1" : Alab(3) = "Trq Dyno1" : Aunt(3) = "Nm" : Adig(3) = 1
        Acod(4) = "TT1" : Alab(4) = "Trq1 Total" : Aunt(4) = "Nm" : Adig(4) = 1
        Acod(5) = "Pow1" : Alab(5) = "Power1" : Aunt(5) = "W" : Amx(5) = 100000.0
        Acod(6) = "LD1" : Alab(6) = "Load1" : Aunt(6) = "%" : Adig(6) = 1
        Acod(7) = "TTL1" : Alab(7) = "Throttle1" : Aunt(7) = "%"
        Acod(8) = "RPMe" : Alab(8) = "RPM Eng" : Aunt(8) = "rpm"

        For i = 9 To 16
            ' Str is not trimmed here, so the labels come out as "AI 1" through "AI 8", and
            ' channels 17 to 20 come out as "AO 1" through "AO 4".
            Alab(i) = "AI" + Str(i - 8) : Aunt(i) = "V"
        Next
        For i = 17 To 20
            Alab(i) = "AO" + Str(i - 16) : Aunt(i) = "V"
        Next
        ' From this point i is advanced by hand, one slot per channel. The sequence gives 21 Dig
        ' In, 22 DO, 23 Temp, 24 Pres, 25 RH, 26 RPM2, 27 to 31 the second dyno, and 32 Power
        ' Total.
        i = 21 : Alab(i) = "Dig In" : Aunt(i) = "#" : i = i + 1 : Alab(i) = "DO" : Aunt(i) = "#"
        i = i + 1
        Alab(i) = "Temp" : Aunt(i) = "C" : i = i + 1
        Alab(i) = "Pres" : Aunt(i) = "kPa" : i = i + 1
        Alab(i) = "RH" : Aunt(i) = "%" : i = i + 1
        Alab(i) = "RPM2" : Aunt(i) = "rpm" : Amx(i) = 10000.0 : AA1(i) = 8000 : AA2(i) = 9000 : aa3(i) = 9500
        i = i + 1 : Alab(i) = "Trq Dyno2" : Aunt(i) = "Nm" : Adig(i) = 1
        i = i + 1 : Alab(i) = "Trq2 Total" : Aunt(i) = "Nm" : Adig(i) = 1
        i = i + 1 : Alab(i) = "Power2" : Aunt(i) = "W" : Amx(i) = 100000.0
        i = i + 1 : Alab(i) = "Load2" : Aunt(i) = "%" : Adig(i) = 1
        i = i + 1 : Alab(i) = "Throttle2" : Aunt(i) = "%"
        i = i + 1 : Alab(i) = "Power Total" : Aunt(i) = "W"
        ' Alab is assigned twice on each of these four lines, so the later short text ("GR", "PE",
        ' "Dst", "KPH") is the one that remains. Acod is not set for these slots.
        i = i + 1 : Alab(i) = "Grea Ratio" : Aunt(i) = "#" : Alab(i) = "GR"
        i = i + 1 : Alab(i) = "Power Elect" : Aunt(i) = "W" : Alab(i) = "PE"
        i = i + 1 : Alab(i) = "Distance1" : Aunt(i) = "m" : Alab(i) = "Dst"
        i = i + 1 : Alab(i) = "Road Speed" : Aunt(i) = "KPH" : Alab(i) = "KPH"
        i = i + 1 : Alab(i) = "Math 1" : Acod(i) = "M1" : Aunt(i) = "#"
        i = i + 1 : Alab(i) = "Math 2" : Acod(i) = "M2" : Aunt(i) = "#"
        i = i + 1 : Alab(i) = "Math 3" : Acod(i) = "M3" : Aunt(i) = "#"
        i = i + 1 : Alab(i) = "Math 4" : Acod(i) = "M4" : Aunt(i) = "#"
        i = i + 1 : Alab(i) = "Fuel Weight" : Acod(i) = "FW" : Aunt(i) = "g"
        i = i + 1 : Alab(i) = "Fuel Rate" : Acod(i) = "FC" : Aunt(i) = "g/sec"
        i = i + 1 : Alab(i) = "Exhaust O2" : Acod(i) = "O2" : Aunt(i) = "%"
        i = i + 1 : Alab(i) = "Exhaust CO2" : Acod(i) = "CO2" : Aunt(i) = "%"
        i = i + 1 : Alab(i) = "Exhaust CO" : Acod(i) = "CO" : Aunt(i) = "%"
        i = i + 1 : Alab(i) = "Exhaust HC" : Acod(i) = "HC" : Aunt(i) = "ppm"
        i = i + 1 : Alab(i) = "Exhaust NOx" : Acod(i) = "NOx" : Aunt(i) = "ppm"
        i = i + 1 : Alab(i) = "Exhaust Opasity" : Acod(i) = "Soot" : Aunt(i) = "%"
        i = i + 1 : Alab(i) = "OBD 1" : Acod(i) = "OBD1" : Aunt(i) = "#"
        i = i + 1 : Alab(i) = "OBD 2" : Acod(i) = "OBD2" : Aunt(i) = "#"
        i = i + 1 : Alab(i) = "OBD 3" : Acod(i) = "OBD3" : Aunt(i) = "#"
        i = i + 1 : Alab(i) = "OBD 4" : Acod(i) = "OBD4" : Aunt(i) = "#"
        i = i + 1 : Alab(i) = "OBD 5" : Acod(i) = "OBD5" : Aunt(i) = "#"
        i = i + 1 : Alab(i) = "OBD 6" : Acod(i) = "OBD6" : Aunt(i) = "#"
        i = i + 1 : Alab(i) = "OBD 7" : Acod(i) = "OBD7" : Aunt(i) = "#"
        i = i + 1 : Alab(i) = "OBD 8" : Acod(i) = "OBD8" : Aunt(i) = "#"
        i = i + 1 : Alab(i) = "XDAQ 1" : Acod(i) = "XA1" : Aunt(i) = "V"
        i = i + 1 : Alab(i) = "XDAQ 2" : Acod(i) = "XA2" : Aunt(i) = "V"
        i = i + 1 : Alab(i) = "XDAQ 3" : Acod(i) = "XA3" : Aunt(i) = "V"
        i = i + 1 : Alab(i) = "XDAQ 4" : Acod(i) = "XA4" : Aunt(i) = "V"
        i = i + 1 : Alab(i) = "XDAQ 5" : Acod(i) = "XA5" : Aunt(i) = "V"
        i = i + 1 : Alab(i) = "XDAQ 6" : Acod(i) = "XA6" : Aunt(i) = "V"
        i = i + 1 : Alab(i) = "XDAQ 7" : Acod(i) = "XA7" : Aunt(i) = "V"
        i = i + 1 : Alab(i) = "XDAQ 8" : Acod(i) = "XA8" : Aunt(i) = "V"
        i = i + 1 : Alab(i) = "XDAQ 9" : Acod(i) = "XA9" : Aunt(i) = "V"
        i = i + 1 : Alab(i) = "XDAQ 10" : Acod(i) = "XA10" : Aunt(i) = "V"
        i = i + 1 : Alab(i) = "XDAQ 11" : Acod(i) = "XA11" : Aunt(i) = "V"
        i = i + 1 : Alab(i) = "XDAQ 12" : Acod(i) = "XA12" : Aunt(i) = "V"
        i = i + 1 : Alab(i) = "XDAQ 13" : Acod(i) = "XA13" : Aunt(i) = "V"
        i = i + 1 : Alab(i) = "XDAQ 14" : Acod(i) = "XA14" : Aunt(i) = "V"
        i = i + 1 : Alab(i) = "XDAQ 15" : Acod(i) = "XA15" : Aunt(i) = "V"
        i = i + 1 : Alab(i) = "XDAQ 16" : Acod(i) = "XA16" : Aunt(i) = "V"
        ' Following the increments gives Nch = 72: slots 37 to 40 are Math 1 to 4, 41 to 48 are
        ' fuel and exhaust, 49 to 56 are OBD 1 to 8, and 57 to 72 are XDAQ 1 to 16.
        Nch = i
        For i = 1 To Nch
            Anam(i) = Alab(i)
        Next
        ' The loop starts at Nch itself, so slot 72 is briefly renamed "C-H72", and every slot
        ' above it up to 100 gets a "C-H" name.
        For i = Nch To 100
            Anam(i) = "C-H" + i.ToString.Trim
            Alab(i) = Anam(i)
        Next
        ' The two loops below run after the "C-H" loop and take precedence over it. Slots 49 to 56
        ' become "OBD1" to "OBD8", without the space used above. Slots 57 to 73 become "XDAQ1" to
        ' "XDAQ17", which restores slot 72 and names slot 73.
        For i = 49 To 56
            Anam(i) = "OBD" + (i - 48).ToString.Trim
            Alab(i) = Anam(i)
        Next
        For i = 57 To 73
            Anam(i) = "XDAQ" + (i - 56).ToString.Trim
            Alab(i) = Anam(i)
        Next

        For i = 1 To 4 : Mexp(i) = 1.0
        Next

        ' The three axis lists get the same Nch labels in channel order, so list index k
        ' corresponds to channel k+1.
        For i = 1 To Nch
            F3d.LBx.Items.Add(Alab(i)) : F3d.LBy.Items.Add(Alab(i)) : F3d.LBz.Items.Add(Alab(i))
        Next
        ' These indexes are zero-based, so they select channels 3, 4 and 5: Trq Dyno1, Trq1 Total
        ' and Power1.
        F3d.LBx.SelectedIndex = 2 : F3d.LBy.SelectedIndex = 3 : F3d.LBz.SelectedIndex = 4
        gon = False : gth = 0.3 : gph = 0.2
        gxs = 20 : gys = 20 : gf = 40.0 : gs = 300
    End Sub
    ''' <summary>
    ''' Opens COMport with ComP and ComBR. If that fails, it lists the available ports, suggests any
    ''' matching Prolific adapters and asks the operator. On success COMs becomes "PORTn", and
    ''' otherwise it keeps its earlier value.
    ''' </summary>
    Private Sub opencoms()
        ' LTrim removes the leading space that Str adds, so ComP = 3 gives "COM3".
        Dim myport As String = "COM" + LTrim(Str(ComP))
        COMport.PortName = myport
        ' A zero baud rate, as when no saved value was loaded, falls back to 9600.
        If ComBR = 0 Then ComBR = 9600
        COMport.BaudRate = ComBR
        COMport.ReadBufferSize = 128
        COMport.Handshake = Handshake.None 'use this for FTDI 
        COMport.RtsEnable = True
        COMport.DtrEnable = True
        ' The port settings are applied before any existing open port is closed. The short pause
        ' gives the driver time to release the port before Open is called again.
        If COMport.IsOpen Then COMport.Close()
        Thread.Sleep(200)
        Try
            COMport.Open()
        Catch ex As Exception
            Console.Write("Failed Trying to open Coms... " + ex.ToString)
            Dim MissCOM As String
            Dim AvailCOMS As String = ""
            For Each sp As String In My.Computer.Ports.SerialPortNames
                AvailCOMS = AvailCOMS + sp + ", "
            Next
            Dim RecCOMS As String = ""
            Try
                ' WMI query for Plug and Play devices that report no configuration error. Only
                ' names containing both "COM" and "Prolific" are used.
                Dim searcher As New System.Management.ManagementObjectSearcher( _
                    "root\cimv2", "SELECT * FROM Win32_PnPEntity WHERE ConfigManagerErrorCode = 0")
                Dim queryCollection As System.Management.ManagementObjectCollection = searcher.Get()
                For Each m As System.Management.ManagementObject In queryCollection
                    tempstr = m("Name")
                    If tempstr.Contains("COM") AndAlso tempstr.Contains("Prolific") Then
                        Console.WriteLine("#### Port: " & tempstr)
                        ' The text from "(" onward is kept and every non-digit is removed, so "...
                        ' (COM5)" becomes "5". A name with no "(" makes InStr return 0, which Mid
                        ' rejects, and control lands in the catch below.
                        tempstr = Mid(tempstr, InStr(tempstr, "("))
                        Dim r As New System.Text.RegularExpressions.Regex("[^0-9]")
                        tempstr = r.Replace(tempstr, String.Empty)
                        ' ComP ends up as the last matching device, and that value becomes the
                        ' default shown in the prompt.
                        ComP = Val(tempstr)
                        RecCOMS = RecCOMS + tempstr + ", "
                    End If
                Next
            Catch e As Exception
                MsgBox("Got an error while looking for serial com port." + vbCr +
                        "Either you switched USB ports, or its just Windows, nothing to worry about.")
            End Try

            MissCOM = InputBox("Default " + myport + " Does Not Exist. Available Ports:" + vbCr +
            "0=offline, " + AvailCOMS + vbCr + vbCr + "Recomended Ports: " + RecCOMS, "Enter New Com Port Number", ComP, 5, 5)
            ' InputBox returns an empty string on Cancel as well as on a blank entry. Either one
            ' records the reason in ANNs, writes the log and then ends the whole program.
            If MissCOM = "" Then
                ANNs += " END @ COM SELECT "
                logdata()
                End
            End If
            ' Val gives 0 for non-numeric input, which is then treated as offline.
            ComP = Val(MissCOM)
            myport = "COM" + LTrim(Str(ComP))
            COMport.PortName = myport
            MissCOM = InputBox("Baud Rate: " + Str(ComBR) + vbCr +
              "Typically 9600 or 115200" + vbCr +
              "Enter Dyno Controller Com Baud Rate ", "", Str(ComBR))
            ' A blank answer keeps the current ComBR.
            If MissCOM <> "" Then ComBR = Val(MissCOM)
            COMport.BaudRate = ComBR
            ' Port 0 means offline: nothing is opened and COMs stays "NOCOM", as it does when the
            ' new port does not open either.
            If ComP <> 0 Then
                Try
                    COMport.Open()
                Catch e3 As Exception
                End Try
            End If
        End Try
        If COMport.IsOpen Then
            Console.WriteLine("Coms OPEN!")
            COMs = "PORT" + ComP.ToString
        End If
    End Sub

    ''' <summary>
    ''' Flips the link with each InterCon event from Fcom. It sends a disconnect notice and marks
    ''' the link offline, or it tries to connect, and in that case OpenInternet decides whether
    ''' Online becomes True.
    ''' </summary>
    Private Sub TogInternet() Handles Fcom.InterCon
        If Online Then
            SendInter("/DISCONNECT|DM")
            Online = False
            Fcom.LOL.Text = "OFFLINE"
        Else
            OpenInternet()
        End If
    End Sub
    ''' <summary>
    ''' Messages that contain "|" are protocol commands and are written as-is. Other messages get a
    ''' trailing CR and are echoed to the console. The writer is not disposed, because disposing it
    ''' would also close the network stream. Flush is what pushes the text onto the socket.
    ''' </summary>
    Private Sub SendInter(Msg As String)
        Try
            'use the new streamwriter(client.getstream) method or it maybe UTF8bytes method, it works (don't know why).
            Dim SW As New StreamWriter(Client.GetStream)
            If InStr(Msg, "|") <> 0 Then
                SW.Write(Msg)
            Else
                SW.Write(Msg & vbCr)
                Console.WriteLine("INTER-SENT: " & Msg)
            End If
            SW.Flush()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Connects to IPa:IPort, starts the DoRead chain, and announces itself with "/CONNECT|DM" plus
    ''' IPCode. With the defaults that is "/CONNECT|DMDMB1", sent without a CR because it contains
    ''' "|".
    ''' </summary>
    Private Sub OpenInternet()
        Try
            Client = New Net.Sockets.TcpClient(IPa, IPort)
            ' The read is started before the connect message goes out, so the server's first reply
            ' is picked up by DoRead.
            Client.GetStream.BeginRead(ReadBuf, 0, Bytes2Read, AddressOf DoRead, Nothing)
            Dim SW As New StreamWriter(Client.GetStream)
            SW.Write("/CONNECT|DM" + IPCode)
            SW.Flush()
            ' Online and the label change only if every step above succeeded. Any exception leaves
            ' the earlier state and shows the error.
            Online = True
            Fcom.LOL.Text = "ONLINE"
        Catch ex As Exception
            MessageBox.Show("Error opening Internet:" + vbCr + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Performs the same send as SendInter. DoRead uses it to return the operator's /SELECT choice.
    ''' </summary>
    Private Sub SendMessage(Msg As String)
        Try
            'use the new streamwriter(client.getstream) method or it maybe UTF8bytes method, it works (don't know why).
            Dim SW As New StreamWriter(Client.GetStream)
            If InStr(Msg, "|") <> 0 Then
                SW.Write(Msg)
            Else
                SW.Write(Msg & vbCr)
                Console.WriteLine("INTER-SENT: " & Msg)
            End If
            SW.Flush()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Async read callback. Each call handles one buffer, sends it to one of the three handlers
    ''' below based on its content, and arms the next read.
    ''' </summary>
    Private Sub DoRead(ByVal ar As IAsyncResult)
        Dim read As Integer
        Const MAX_LINES As Integer = 20
        Dim data(MAX_LINES) As String
        Dim SelData(MAX_LINES) As String
        Dim temptxt As String
        Dim tempstr As String
        Dim j As Integer
        Dim CntSlash As Integer

        Try
            ' read stays 0 when the client is not connected or EndRead fails, so parsing is
            ' skipped and reading stops (no re-arm below).
            If Client.Connected Then read = Client.GetStream.EndRead(ar)
        Catch ex As Exception
            MsgBox("Got Error during INTERNET READ: " + ex.ToString + vbCr + "If this persists, CLOSE then OPEN Internet Comunications")
        End Try
        If read > 0 Then
            ' Each buffer is decoded separately from ReadBuf, using only the first read bytes.
            temptxt = System.Text.Encoding.UTF8.GetString(ReadBuf, 0, read)
            rxtxt = temptxt
            RXraw = rxtxt

            ' Tex and FolText run on the UI thread through Invoke and read the shared RXraw.
            ' Invoke waits for them, so RXraw can be changed safely once each call returns.
            If Fcom.Visible Then
                If Fcom.TBRead.InvokeRequired Then
                    Fcom.TBRead.Invoke(New DelegateSub(AddressOf Tex))
                Else
                    Fcom.TBRead.AppendText(vbCrLf + RXraw)
                End If
            End If
            Const IPtesting As Boolean = True
            ' IPtesting is the constant True, so each test reduces to whether the tag is present.
            If IPtesting = (InStr(RXraw, "/MESSAGE|") <> 0) Then
                RXraw += "  "
                ' Keeps the text after the first "|". For example, "/MESSAGE|Hi" becomes "Hi  ",
                ' because the two spaces were appended just above.
                RXraw = Mid(RXraw, (InStr(RXraw, "|") + 1))
                If Fol.TBMsg.InvokeRequired Then
                    Fol.TBMsg.Invoke(New DelegateSub(AddressOf FolText))
                Else
                    Fol.TBMsg.AppendText(vbCrLf + RXraw)
                End If
                ' Clearing both fields here means this buffer is never taken as a data frame.
                RXraw = ""
                rxtxt = ""
            ElseIf IPtesting = (InStr(RXraw, "/SELECT|") <> 0) Then
                ' Fol has no handle before it is first shown, so the main form's InvokeRequired is
                ' asked: Fol is hidden and shown on the UI thread, not created on this read thread.
                If InvokeRequired Then
                    Invoke(New DelegateSub(AddressOf FolHide))
                Else
                    Fol.Hide()
                End If
                ' "/SELECT|A|B" becomes {"/SELECT", "A", "B"}. The list starts at index 1 so the
                ' command word is not offered. Split replaces the 21-slot array, so the number of
                ' choices follows the message.
                RXraw = RXraw.Replace("|", ",")
                data = RXraw.Split(New Char() {","}) ' Split string based on comma
                temptxt = ""
                For i = 1 To data.Length - 1
                    temptxt = temptxt & vbCr & Str(i).Trim & ": " & data(i)
                Next

                ' The InputBox runs on the UI thread while the read thread waits, so the next read
                ' is only started after the operator answers.
                tempstr = Invoke(Function() InputBox("Select Which Dyno you'd like to use. 0 to Exit" + temptxt + vbCr, "DYNO SELECTION", "1"))
                ' Only an answer from 1 to Length-1 sends a reply. For example, "2" sends
                ' "/SELECT|B", while a blank answer, 0 or an out-of-range number sends nothing.
                If tempstr <> "" AndAlso Val(tempstr) <> 0 AndAlso Val(tempstr) < data.Length Then
                    SendMessage("/SELECT|" & data(Val(tempstr)))
                End If
                If InvokeRequired Then
                    Invoke(New DelegateSub(AddressOf FolShow))
                Else
                    Fol.Show()
                End If
            ElseIf InStr(RXraw, "Z") <> 0 Then
                ' Data frames start with "Z". Both counts equal the number of "Z" characters, and
                ' any text before the first "Z" (split index 0) is skipped by the loop below.
                Dim CntLines As Integer = RXraw.Split(New Char() {"Z"}).Length - 1
                Dim CntZs As Integer = (From c In RXraw Where c = "Z").Count
                If CntLines <> CntZs Then
                    Console.WriteLine("Count: " & Str(CntZs) & "   Split: " & Str(CntLines) & " String: " & RXraw)
                End If
                SelData = RXraw.Split(New Char() {"Z"})
                Array.Resize(SelData, SelData.Length + 1) : SelData(SelData.Length - 1) = "Z  " 'hack self for overrun

                If CntZs > 0 Then
                    ' Each piece gets its "Z" back. For example, "Z1 2 ... Z3 4" yields "Z1 2 ..."
                    ' and then "Z3 4", and each one is placed in rxtxt in turn.
                    For j = 1 To CntZs
                        Try
                            rxtxt = "Z" + SelData(j)
                        Catch ex As Exception
                        End Try

                        ' A frame needs at least 11 spaces (12 fields) to go to main. A shorter
                        ' piece starts a read instead of being processed.
                        CntSlash = rxtxt.Split(New Char() {" "}).Length - 1
                        If CntSlash < 11 Then
                            Client.GetStream.BeginRead(ReadBuf, 0, Bytes2Read, AddressOf DoRead, Nothing)
                        Else
                            ' main reads the shared rxtxt, so it must be set to the current frame
                            ' before this call. It runs on the UI thread, as Receiver runs it, and
                            ' Invoke waits for it.
                            Invoke(New MethodInvoker(Sub() main(Nothing, Nothing)))
                        End If
                    Next
                End If
            End If
        End If
        Try
            ' Re-arming here keeps data flowing; a read of 0 bytes means the server closed the link
            ' (as it does after /DISCONNECT), and reading stops.
            If Client.Connected AndAlso read > 0 Then Client.GetStream.BeginRead(ReadBuf, 0, Bytes2Read, AddressOf DoRead, Nothing)
        Catch ex As Exception
            MsgBox("Got Error during INTERNET READ: " + ex.ToString + vbCr + "If this persists, CLOSE then OPEN Internet Comunications")
        End Try
    End Sub

    ''' <summary>
    ''' Like DoRead, but with no UI updates and no /MESSAGE or /SELECT handling. When IPTrx is set,
    ''' the decoded text is passed unparsed to ComOut. Otherwise each Z-frame with at least 11
    ''' spaces goes to main, which is called directly on the callback thread without Invoke.
    ''' </summary>
    Private Sub DoReadold(ByVal ar As IAsyncResult)
        Dim i As Integer
        Dim CntZ As Integer
        Dim CntCR As Integer
        Const MAX_LINES As Integer = 20
        Dim result(MAX_LINES) As String
        Dim LenDat As Integer
        Try
            LenDat = Client.GetStream.EndRead(ar)
        Catch ex As Exception
        End Try
        If LenDat > 0 Then
            If IPTrx Then 'translate then send to commouts
                ComOut(System.Text.Encoding.UTF8.GetString(ReadBuf, 0, LenDat))
            Else
                rxtxt = System.Text.Encoding.UTF8.GetString(ReadBuf, 0, LenDat)
                Console.WriteLine("Recieved Internet: " + rxtxt)

                RXraw = rxtxt
                CntZ = rxtxt.Split(New Char() {"Z"}).Length - 1
                result = rxtxt.Split(New Char() {"Z"})
                For i = 1 To CntZ
                    rxtxt = "Z" + result(i)
                    CntCR = rxtxt.Split(New Char() {" "}).Length - 1
                    If CntCR >= 11 Then
                        main(Nothing, Nothing)
                    Else
                        Client.GetStream.BeginRead(ReadBuf, 0, Bytes2Read, AddressOf DoRead, Nothing)
                    End If
                Next
            End If
        End If
        Try
            ' The next read is armed with DoRead, not DoReadold, so every later buffer is handled
            ' by DoRead.
            Client.GetStream.BeginRead(ReadBuf, 0, Bytes2Read, AddressOf DoRead, Nothing)
        Catch ex As Exception
        End Try

    End Sub
End Class
