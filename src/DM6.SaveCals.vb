' Saves the dyno's settings and calibration values as a comma-separated text file at CalFile,
' after moving any existing copy aside as a backup in the same folder. savecals renames the
' current file to its BAK.CSV name, switches the thread to the invariant culture, writes the
' values as "Key,value" lines ending with an END line, and then restores the previous culture. The
' values come from DM6 members and radio buttons, so the file reflects their state at the moment
' of the call. Any exception is reported in a message box instead of being passed to the caller.
Option Strict Off
Option Explicit On
Imports System
Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.IO.Ports
Imports System.Security
Imports System.Text.Encoding
Imports System.IO

Partial Public Class DM6
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes every line in a fixed order. Repeated keys carry no index, so a line's position among
    ''' lines with the same key is the only thing that ties it to an array element. Text values are
    ''' written unquoted, so a comma inside a name, code or file path becomes an extra field on that
    ''' line.
    ''' </summary>
    Private Sub savecals()
        Dim Dlm As String
        ' Dlm separates fields after the first; the key literals already end with their own comma.
        Dlm = ","
        ' The caller's culture is kept so it can be put back on both the success path and the
        ' Catch path.
        Dim prevCulture As System.Globalization.CultureInfo = System.Threading.Thread.CurrentThread.CurrentCulture
        Try
            'Save Calibration Values
            Dim filex As System.IO.FileInfo
            ' With no existing file there is nothing to back up, and the StreamWriter below simply
            ' creates CalFile.
            If System.IO.File.Exists(CalFile) Then
                filex = New System.IO.FileInfo(CalFile)
                Dim FilePath As String = filex.DirectoryName
                Dim FileName As String = filex.Name
                ' tempstr is not declared in this method, so this overwrites a shared member with
                ' the backup file name.
                tempstr = FileName
                ' The name is cut at the first dot, not the last: "cal.dm6.csv" becomes
                ' "calBAK.CSV", and "DM6cal.csv" becomes "DM6calBAK.CSV".
                If InStr(tempstr, ".") <> 0 Then
                    tempstr = Mid(tempstr, 1, InStr(tempstr, ".") - 1) & "BAK.CSV"
                Else
                    ' A name with no dot just gets the suffix appended, so "cals" becomes
                    ' "calsBAK.CSV".
                    tempstr &= "BAK.CSV"
                End If
                ' An earlier backup is deleted first because RenameFile raises an IOException when
                ' a file with the target name already exists, so only one backup generation is
                ' kept.
                If System.IO.File.Exists(Path.Combine(FilePath, tempstr)) Then
                    My.Computer.FileSystem.DeleteFile(Path.Combine(FilePath, tempstr))
                End If
                ' RenameFile takes a bare file name, so the backup stays in CalFile's folder.
                ' After this step CalFile no longer exists until the writer below creates it,
                ' which means a failure from here on leaves the previous contents only in the
                ' backup.
                My.Computer.FileSystem.RenameFile(CalFile, tempstr)
            End If



            ' From here until the culture is restored, every ToString on a number produces the
            ' same text on any machine, so a reader can parse the file regardless of regional
            ' settings.
            System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.InvariantCulture
            Using writer As New StreamWriter(CalFile)
                ' The header line identifies the file type and records Ver, the version that wrote
                ' it.
                writer.WriteLine("BelviTec Dyno Monitor 6 Calibration File," & Ver.ToString)
                writer.WriteLine("UserName," & Uname)
                writer.WriteLine("TitleL," & titl)
                writer.WriteLine("TitleR," & titr)
                ' For numbers, ToString follows the current culture, which is the invariant
                ' culture while writing, so a decimal value is written with a ".". Str always uses
                ' a "." decimal point
                ' and puts a leading space before non-negative numbers: Str(5) gives " 5".
                writer.WriteLine("TotalHours," & TotTime.ToString)
                writer.WriteLine("TotalKM," & TotKm.ToString)
                writer.WriteLine("Dyno1Type," & dynotype1)
                writer.WriteLine("Inertia1," & inert1.ToString)
                writer.WriteLine("RollerDiam1," & diam1.ToString)
                writer.WriteLine("PPR1," & ppr1.ToString)
                writer.WriteLine("RPMMax1," & RPMax1.ToString)
                writer.WriteLine("TorqMax1," & TorqMax1.ToString)
                writer.WriteLine("FrictOffset1," & Fo1.ToString)
                writer.WriteLine("FrictFact1," & FF1.ToString)
                writer.WriteLine("FrictQuad1," & FQ1.ToString)
                writer.WriteLine("Dyno2Type," & dynotype2)
                writer.WriteLine("Inertia2," & inert2.ToString)
                writer.WriteLine("RollerDiam2," & diam2.ToString)
                writer.WriteLine("TorqMax2," & TorqMax2.ToString)
                writer.WriteLine("RPMax2," & RPMax2.ToString)
                writer.WriteLine("FrictOffset2," & Fo2.ToString)
                writer.WriteLine("FrictFact2," & FF2.ToString)
                writer.WriteLine("FrictQuad2," & FQ2.ToString)
                writer.WriteLine("PPR2," & ppr2.ToString)
                writer.WriteLine("PPR3," & ppr3.ToString)
                writer.WriteLine("DeltaTime," & AvDT.ToString)
                writer.WriteLine("ContComPort," & ComP.ToString)
                writer.WriteLine("ContComBaud," & ComBR.ToString)
                writer.WriteLine("ContComBinary," & ComBin.ToString)
                writer.WriteLine("ContComProtocall," & Prot.ToString)
                writer.WriteLine("ContComPingMS," & ComPingMS.ToString)
                writer.WriteLine("LogFileName," & savefile)
                writer.WriteLine("LogInterval," & logint.ToString)
                writer.WriteLine("CloseLogFile," & CLSLog.ToString)
                writer.WriteLine("HistoGrafTime1," & GHT1.ToString)
                writer.WriteLine("HistoGrafTime2," & GHT2.ToString)
                writer.WriteLine("HistoGrid1," & GHG1.ToString)
                writer.WriteLine("HistoGrid2," & GHG2.ToString)
                writer.WriteLine("HistoSep," & GHSep.ToString)
                writer.WriteLine("CompSAE," & CompSAE.ToString)
                writer.WriteLine("CompISO," & CompISO.ToString)
                writer.WriteLine("AutoWeather," & AutoWeather.ToString)
                ' Elements 23, 24 and 25 of raw are stored under the WeatherT, WeatherP and
                ' WeatherR keys.
                writer.WriteLine("WeatherT," & raw(23).ToString)
                writer.WriteLine("WeatherP," & raw(24).ToString)
                writer.WriteLine("WeatherR," & raw(25).ToString)
                writer.WriteLine("AutoTare," & AutoTare.ToString)
                writer.WriteLine("PowElectCH1," & PEch1.ToString)
                writer.WriteLine("PowElectCH2," & PEch2.ToString)
                writer.WriteLine("PowElectFact," & PEfact.ToString)
                writer.WriteLine("PowElectOfs," & PEofs.ToString)
                writer.WriteLine("VerCheck," & vercheck.ToString)
                writer.WriteLine("IPAddress," & IPa)
                writer.WriteLine("IPCode," & IPCode)
                writer.WriteLine("IPort," & IPort.ToString)
                writer.WriteLine("IPCal," & IPcal.ToString)
                writer.WriteLine("IPTrx," & IPTrx.ToString)
                writer.WriteLine("LoadMode1," & ModsD1)
                writer.WriteLine("loadchannel," & CHload.ToString)
                writer.WriteLine("loadmin," & MINLoad.ToString)
                writer.WriteLine("loadmax," & MAXLoad.ToString)
                writer.WriteLine("loadincrement," & INCLoad.ToString)
                writer.WriteLine("loadpreset," & PRELoad.ToString)
                writer.WriteLine("loadkp," & KPLoad.ToString)
                writer.WriteLine("loadki," & KILoad.ToString)
                writer.WriteLine("loadkd," & KDLoad.ToString)
                ' KpT, KiT and KdT are written again near the end of the file under the
                ' capitalised keys Ttl1Kp, Ttl1Ki and Ttl1Kd, so both pairs of lines always hold
                ' the same values.
                writer.WriteLine("ttl1kp," & KpT.ToString)
                writer.WriteLine("ttl1ki," & KiT.ToString)
                writer.WriteLine("ttl1kd," & KdT.ToString)
                writer.WriteLine("ttl1kptrq," & KpTT.ToString)
                writer.WriteLine("ttl1kitrq," & KiTT.ToString)
                writer.WriteLine("ttl1kdtrq," & KdTT.ToString)

                writer.WriteLine("throttlechannel," & CHttl.ToString)
                writer.WriteLine("throttlemin," & MINTtl.ToString)
                writer.WriteLine("throttlemax," & MAXTtl.ToString)
                writer.WriteLine("throttleincrement," & INCTtl.ToString)
                writer.WriteLine("throttlepreset," & PRETtl.ToString)
                writer.WriteLine("throttlekp," & KPTtl.ToString)
                writer.WriteLine("throttleki," & KITtl.ToString)
                writer.WriteLine("throttlekd," & KDTtl.ToString)
                writer.WriteLine("ThrottleScale," & ttlscale.ToString)
                writer.WriteLine("TorquePolarity," & TrqPol.ToString)
                writer.WriteLine("TTLMin," & TtlVmin.ToString)
                writer.WriteLine("TTLMax," & TTLvMax.ToString)
                writer.WriteLine("DriveError," & DrvErrR.ToString)
                writer.WriteLine("DriveRecord," & DrvRec.ToString)
                writer.WriteLine("AutoThrottle," & AutoTTL.ToString)
                writer.WriteLine("ScreenMagnification," & MAG.ToString)
                writer.WriteLine("AutoTtlRegen," & ATRegen.ToString)
                writer.WriteLine("AutoTtlBrake," & ATRB.ToString)
                writer.WriteLine("AutoTtlThrottle," & ATRT.ToString)
                writer.WriteLine("AutoTtlZero," & ATZT.ToString)
                writer.WriteLine("AutoFrict," & ATFB.ToString)
                writer.WriteLine("Auto2mpss," & ATF2.ToString)
                writer.WriteLine("AutoTtlVel," & ATTargV.ToString)
                writer.WriteLine("AutottlTtl," & ATTargT.ToString)
                writer.WriteLine("AutottlVelfact," & ATVelFact.ToString)               '//v1.5.7
                writer.WriteLine("AutottlAcelfact," & ATAcelFact.ToString)             '//v1.5.7
                writer.WriteLine("AutoThrottleKPS," & ATKPS.ToString)               '//v1.5.7
                writer.WriteLine("AutoThrottleKIS," & ATKIS.ToString)               '//v1.5.7
                writer.WriteLine("AutoThrottleKPL," & ATKPL.ToString)               '//v1.5.7
                writer.WriteLine("AutoThrottleTimeOffset," & ATTOS.ToString)
                writer.WriteLine("3DX," & gcx.ToString)
                writer.WriteLine("3DY," & gcy.ToString)
                writer.WriteLine("3DZ," & gcz.ToString)
                writer.WriteLine("Remote," & RemON.ToString)
                ' Str is used here, so a non-negative channel is written with a leading space, as
                ' in "RemChan, 3", while a negative one has no space, as in "RemChan,-1".
                writer.WriteLine("RemChan," & Str(Remch))
                writer.WriteLine("EOLDataBase," & EOLDB)
                writer.WriteLine("EOLBatch," & EOLB)
                writer.WriteLine("EOLPart," & EOLP)
                writer.WriteLine("EOLUnitID," & EOLU)
                writer.WriteLine("EOLOther," & EOLO)
                writer.WriteLine("EOLSteps," & Str(EOLNp))


                ' ben defaults to 1 when none of RBT2 to RBT5 is checked, and wayne defaults to 5
                ' when none of RBL1 to RBL4 is checked.
                Dim ben As Integer
                Dim wayne As Integer
                ben = 1
                wayne = 5
                ' The checks run in sequence, so if more than one button were checked, the last
                ' matching test would win.
                If RBT5.Checked = True Then ben = 5
                If RBT2.Checked = True Then ben = 2
                If RBT3.Checked = True Then ben = 3
                If RBT4.Checked = True Then ben = 4
                If RBL1.Checked = True Then wayne = 1
                If RBL2.Checked = True Then wayne = 2
                If RBL3.Checked = True Then wayne = 3
                If RBL4.Checked = True Then wayne = 4

                ' For example, with RBL3 checked, wayne is 3 and the line written is "LoadButton,
                ' 3".
                writer.WriteLine("LoadButton," & Str(wayne))
                writer.WriteLine("TtlButton," & Str(ben))

                ' Writes thirteen EOLPhase lines, for rows 0 to 12. Each line holds the phase name
                ' followed by four groups of channel, value and third field, taken from columns 1
                ' to 4; column 0 of the second index is never written.
                For i = 0 To 12
                    writer.WriteLine("EOLPhase," & EOLPn(i) & Dlm & _
                                             Str(EOLCh(i, 1)) & Dlm & Str(EOLV(i, 1)) & Dlm & Str(EOLC(i, 1)) & Dlm & _
                                             Str(EOLCh(i, 2)) & Dlm & Str(EOLV(i, 2)) & Dlm & Str(EOLC(i, 2)) & Dlm & _
                                             Str(EOLCh(i, 3)) & Dlm & Str(EOLV(i, 3)) & Dlm & Str(EOLC(i, 3)) & Dlm & _
                                             Str(EOLCh(i, 4)) & Dlm & Str(EOLV(i, 4)) & Dlm & Str(EOLC(i, 4)))
                Next

                ' Each CAN line is built from several Write calls and finished by WriteLine,
                ' giving 31 fields: 10 port settings, then 4 fields for each of 5 byte slots, then
                ' CANREV.
                For i = 1 To 4
                    ' CANrep uses ToString rather than Str, so it has no leading space, unlike its
                    ' neighbours.
                    writer.Write("CAN," & _
                                             Str(CANch(i)) & Dlm & Str(CANprt(i)) & Dlm & Str(CANbaud(i)) & Dlm & _
                                             CANad(i) & Dlm & CANdat(i) & Dlm & CANdati(i) & Dlm & CANstrt(i) & _
                                             Dlm & Str(CANauto(i)) & Dlm & (CANrep(i).ToString) & Dlm & Str(CANtime(i)))

                    For j = 1 To 5
                        ' Each slot begins with Dlm, so its fields continue straight after CANtime
                        ' or after the previous slot on the same line.
                        writer.Write(Dlm & Str(CANbyte(i, j)) & Dlm & Str(CANbit(i, j)) & Dlm & _
                                     Str(CANbits(i, j)) & Dlm & Str(CANdch(i, j)))
                    Next
                    ' The trailing WriteLine ends the line; without it the next CAN row would run
                    ' onto the same line.
                    writer.WriteLine(Dlm & Str(CANREV(i)))
                Next

                For i = 1 To 4
                    ' There are four AnaOut lines, each with seven fields, for elements 1 to 4.
                    writer.WriteLine("AnaOut," & Str(AOMode(i)) & Dlm & Str(AOCf(i)) & Dlm & Str(AOCc(i)) & Dlm & Str(AOP(i)) & Dlm & Str(AOI(i)) & Dlm & Str(AOD(i)) & Dlm & Str(AOPre(i)))
                Next

                For i = 1 To 8
                    ' The eight RemVolts lines each carry a single value; element 0 of Vrem is not
                    ' saved.
                    writer.WriteLine("RemVolts," & Str(Vrem(i)))
                Next

                For i = 1 To 3
                    ' GageType, GageChannel, VertChannel, LEDChannel, TextChannel and HistoGraf
                    ' each repeat their key once per element: 3, 3, 2, 5, 8 and 8 lines
                    ' respectively.
                    writer.WriteLine("GageType," & Gtype(i).ToString)
                Next

                For i = 1 To 3
                    writer.WriteLine("GageChannel," & Gch(i).ToString)
                Next

                For i = 1 To 2
                    writer.WriteLine("VertChannel," & Vch(i).ToString)
                Next

                For i = 1 To 5
                    writer.WriteLine("LEDChannel," & Lch(i).ToString)
                Next

                For i = 1 To 8
                    writer.WriteLine("TextChannel," & Tch(i).ToString)
                Next

                For i = 1 To 8
                    writer.WriteLine("HistoGraf," & GH(i).ToString)
                Next

                For i = 1 To 10
                    ' There are ten PeriCom lines with nine fields each; the name and init string
                    ' are written as plain text, the rest through Str.
                    writer.WriteLine("PeriCom," & PRFName(i) & Dlm & Str(PRFCom(i)) & Dlm & Str(PRFBR(i)) & Dlm & _
                                             Str(PRFProt(i)) & Dlm & PRFinit(i) & Dlm & Str(PRFAuto(i)) & Dlm & _
                                             Str(PRFCR(i)) & Dlm & Str(PRFLF(i)) & Dlm & Str(PRFrate(i)))
                Next

                For i = 1 To 10
                    ' There are ten DigOut lines with eight fields each, starting with the output
                    ' name.
                    writer.WriteLine("DigOut," & DONam(i) & Dlm & Str(DOAT(i)) & Dlm & Str(DOAO(i)) & Dlm & _
                                             Str(DOCH(i)) & Dlm & Str(DOGT(i)) & Dlm & Str(DOGO(i)) & Dlm & _
                                             Str(DOLT(i)) & Dlm & Str(DOLO(i)))
                Next
                For i = 1 To 10
                    ' The ten DigIn lines hold only the input names.
                    writer.WriteLine("DigIn," & DINam(i))
                Next

                ' The number of Math and MathDif lines follows MOps, so a reader must use the same
                ' count; when MOps is below 1, neither block writes any line.
                For i = 1 To MOps

                    writer.WriteLine("Math," & Str(Mch1(i)) & Dlm & Str(Mcon1(i)) & Dlm & Str(Mexp(i)) & Dlm & Str(MOP(i)) _
                                     & Dlm & Str(Mch2(i)) & Dlm & Str(Mcon2(i)))
                Next
                For i = 1 To MOps
                    writer.WriteLine("MathDif," & Str(MDif2(i)))
                Next
                ' Each ParaGraf line holds 26 fields for one graph: five values each of Para,
                ' GrMn, GRMx and GrAuto, then GRPt columns 2 to 5 (column 1 is not written), then
                ' GrGrid and PUP.
                writer.WriteLine("ParaGraf," & Str(Para(1, 1)) & Dlm & Str(Para(1, 2)) & Dlm & Str(Para(1, 3)) & Dlm & Str(Para(1, 4)) & Dlm & Str(Para(1, 5)) & Dlm & _
                                             Str(GrMn(1, 1)) & Dlm & Str(GrMn(1, 2)) & Dlm & Str(GrMn(1, 3)) & Dlm & Str(GrMn(1, 4)) & Dlm & Str(GrMn(1, 5)) & Dlm & _
                                             Str(GRMx(1, 1)) & Dlm & Str(GRMx(1, 2)) & Dlm & Str(GRMx(1, 3)) & Dlm & Str(GRMx(1, 4)) & Dlm & Str(GRMx(1, 5)) & Dlm & _
                                             Str(GrAuto(1, 1)) & Dlm & Str(GrAuto(1, 2)) & Dlm & Str(GrAuto(1, 3)) & Dlm & Str(GrAuto(1, 4)) & Dlm & Str(GrAuto(1, 5)) & Dlm & _
                                             Str(GRPt(1, 2)) & Dlm & Str(GRPt(1, 3)) & Dlm & Str(GRPt(1, 4)) & Dlm & Str(GRPt(1, 5)) & Dlm & Str(GrGrid(1)) & Dlm & Str(PUP(1)))
                ' This is the same layout as the line above, for graph 2.
                writer.WriteLine("ParaGraf," & Str(Para(2, 1)) & Dlm & Str(Para(2, 2)) & Dlm & Str(Para(2, 3)) & Dlm & Str(Para(2, 4)) & Dlm & Str(Para(2, 5)) & Dlm & _
                                             Str(GrMn(2, 1)) & Dlm & Str(GrMn(2, 2)) & Dlm & Str(GrMn(2, 3)) & Dlm & Str(GrMn(2, 4)) & Dlm & Str(GrMn(2, 5)) & Dlm & _
                                             Str(GRMx(2, 1)) & Dlm & Str(GRMx(2, 2)) & Dlm & Str(GRMx(2, 3)) & Dlm & Str(GRMx(2, 4)) & Dlm & Str(GRMx(2, 5)) & Dlm & _
                                             Str(GrAuto(2, 1)) & Dlm & Str(GrAuto(2, 2)) & Dlm & Str(GrAuto(2, 3)) & Dlm & Str(GrAuto(2, 4)) & Dlm & Str(GrAuto(2, 5)) & Dlm & _
                                             Str(GRPt(2, 2)) & Dlm & Str(GRPt(2, 3)) & Dlm & Str(GRPt(2, 4)) & Dlm & Str(GRPt(2, 5)) & Dlm & Str(GrGrid(2)) & Dlm & Str(PUP(2)))


                ' The 14 elements of obdch go on one line through ToString, so unlike the Str
                ' fields they carry no leading space.
                writer.WriteLine("OBDCH," & obdch(1).ToString & Dlm & obdch(2).ToString & Dlm & obdch(3).ToString & Dlm & obdch(4).ToString & Dlm & obdch(5).ToString & Dlm & obdch(6).ToString & Dlm & obdch(7).ToString & Dlm & _
                                             obdch(8).ToString & Dlm & obdch(9).ToString & Dlm & obdch(10).ToString & Dlm & obdch(11).ToString & Dlm & obdch(12).ToString & Dlm & obdch(13).ToString & Dlm & obdch(14).ToString)

                ' OBDCHon uses the same one-line, 14-field layout.
                writer.WriteLine("OBDCHon," & OBDCHon(1).ToString & Dlm & OBDCHon(2).ToString & Dlm & OBDCHon(3).ToString & Dlm & OBDCHon(4).ToString & Dlm & OBDCHon(5).ToString & Dlm & OBDCHon(6).ToString & Dlm & OBDCHon(7).ToString & Dlm & _
                                             OBDCHon(8).ToString & Dlm & OBDCHon(9).ToString & Dlm & OBDCHon(10).ToString & Dlm & OBDCHon(11).ToString & Dlm & OBDCHon(12).ToString & Dlm & OBDCHon(13).ToString & Dlm & OBDCHon(14).ToString)


                ' Writes Nch channel lines, each with 19 fields: name, code and unit, then 16
                ' numbers.
                For i = 1 To Nch
                    ' The first part ends with Dlm so that Amaj continues the same line; the
                    ' WriteLine below is what terminates it.
                    writer.Write("Channel," & Anam(i) & Dlm & Acod(i) & Dlm & Aunt(i) & Dlm & Str(Amn(i)) & Dlm & _
                                Str(AA1(i)) & Dlm & Str(AA2(i)) & Dlm & Str(aa3(i)) & Dlm & Str(Amx(i)) & Dlm)
                    writer.WriteLine(Str(Amaj(i)) & Dlm & Str(Amnr(i)) & Dlm & Str(Aof(i)) & Dlm & Str(Afkt(i)) & Dlm & Str(Athk(i)) &
                                       Dlm & Str(Aflt(i)) & Dlm & Str(Adig(i)) & Dlm & Str(Acol(i)) & Dlm & Str(Alo(i)) & Dlm & Str(Ahi(i)) & Dlm & Str(Alog(i)))
                Next

                ' The remaining settings return to one "Key,value" line each.
                writer.WriteLine("TorqueCal1," & Tcal1.ToString)
                writer.WriteLine("TorqueCal2," & Tcal2.ToString)
                writer.WriteLine("RPMAlarm1," & Ral1.ToString)
                writer.WriteLine("TorqueAlarm1," & Tal1.ToString)
                writer.WriteLine("RPM1Low," & RLT1.ToString)
                writer.WriteLine("RPM1Hi," & RUT1.ToString)
                writer.WriteLine("RPM2Lo," & RLT2.ToString)
                writer.WriteLine("RPM2Hi," & RUT2.ToString)
                writer.WriteLine("RPM3Lo," & RLT3.ToString)
                writer.WriteLine("RPM3Hi," & RUT3.ToString)
                writer.WriteLine("Torque1DP," & TDP1.ToString)
                writer.WriteLine("Speed1Kp," & KPR1.ToString)
                writer.WriteLine("Speed1Ki," & KIR1.ToString)
                writer.WriteLine("Speed1Kd," & KDR1.ToString)
                writer.WriteLine("RoadLoadAero," & RLa1.ToString)
                writer.WriteLine("RoadLoadFrict," & RLf1.ToString)
                writer.WriteLine("RoadLoadMass," & RLm1.ToString)
                writer.WriteLine("Torq1Kp," & KPT1.ToString)
                writer.WriteLine("Torq1Ki," & KIT1.ToString)
                writer.WriteLine("Torq1Kd," & KDT1.ToString)
                writer.WriteLine("Ttl1Kp," & KpT.ToString)
                writer.WriteLine("Ttl1Ki," & KiT.ToString)
                writer.WriteLine("Ttl1Kd," & KdT.ToString)
                ' The drive and batch file paths are written as they are, so a comma in either
                ' path would split the field.
                writer.WriteLine("DriveFile," & DrvFile)
                writer.WriteLine("BatchFile," & BATFile)
                writer.WriteLine("TempSw1NC," & AST1.ToString)
                writer.WriteLine("PresSw1NC," & ASP1.ToString)

                'Last line
                writer.WriteLine("END")

                ' Close flushes the buffered text to CalFile before the culture is restored; End
                ' Using then disposes the writer again.
                writer.Close()
                writer.Dispose()

            End Using
            ' Restoring the culture here matters because the Catch below is the only other place
            ' that resets it.
            System.Threading.Thread.CurrentThread.CurrentCulture = prevCulture
            ' Exit Sub keeps the success path from reaching the Catch block.
            Exit Sub

        Catch ex As Exception
            ' The culture is restored first, so the rest of the program does not stay in the
            ' invariant culture after a failure.
            System.Threading.Thread.CurrentThread.CurrentCulture = prevCulture
            ' The message covers failures in the backup step as well as in writing. The exception
            ' itself is not shown or rethrown, so the caller cannot tell that the save failed.
            MsgBox("Had trouble writing Calibration or Backup Cal file. Make sure theyre not being used by another program.")
        End Try

    End Sub


End Class
