' Copies the calibration window's fields into the form's shared calibration variables when that
' window raises its save event, and handles its burn and read events. Conf checks a text box
' against a value and either flags a mismatch (pink background and a tooltip showing the value)
' or, while readcal is True, overwrites the box with the value. Read sets readcal only for the
' duration of readcont, so any Conf call made during it rewrites boxes instead of flagging them.
' Burn sends a one-byte command over the serial port.
Imports System.Drawing.Printing
Imports System.Math
Imports System.Management
Imports System.IO.Ports
Imports System.Threading
Partial Public Class DM6

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Val reads only a leading number and returns 0 for blank or non-numeric text, so an empty box
    ''' stores zero rather than raising an error.
    ''' </summary>
    Private Sub SetCals() Handles Fcals.CalSave
        Fcals.Hide()
        titl = Fcals.TBTL.Text
        titr = Fcals.TBTR.Text
        Uname = Fcals.TBName.Text
        dynotype1 = Fcals.TBType1.Text
        inert1 = Val(Fcals.TBInert1.Text)
        diam1 = Val(Fcals.TBDiam1.Text)
        TorqMax1 = Val(Fcals.TBMaxT1.Text)
        RPMax1 = Val(Fcals.TBMAXR1.Text)
        Tcal1 = Fcals.TBTcal1.Text
        TDP1 = Val(Fcals.TBDP.Text)
        Fo1 = Val(Fcals.TBFO1.Text)
        FF1 = Val(Fcals.TBFF1.Text)
        FQ1 = Val(Fcals.TBFQ1.Text)
        ppr1 = Val(Fcals.TBppr1.Text)
        dynotype2 = Fcals.TBType2.Text
        RPMax2 = Val(Fcals.TBMaxR2.Text)
        inert2 = Val(Fcals.TBInert2.Text)
        diam2 = Val(Fcals.TBdiam2.Text)
        TorqMax2 = Val(Fcals.TBMaxT2.Text)
        RPMax2 = Val(Fcals.TBMaxR2.Text)
        Tcal2 = Val(Fcals.TBTcal2.Text)
        ppr3 = Val(Fcals.TBPPR3.Text)
        Tcal1 = Val(Fcals.TBTcal1.Text)
        Tal1 = Val(Fcals.TBALT1.Text)
        Ral1 = Val(Fcals.TBALR1.Text)
        CompSAE = Fcals.CBSAE.Checked
        CompISO = Fcals.CBISO.Checked
        AutoWeather = Fcals.CBAutoWeather.Checked
        PEfact = Val(Fcals.TBAltFact.Text)
        PEofs = Val(Fcals.TBAltOfs.Text)
        raw(23) = Val(Fcals.TBWt.Text)
        raw(24) = Val(Fcals.TBWp.Text)
        raw(25) = Val(Fcals.TBWr.Text)
        Fo2 = Val(Fcals.TBFO2.Text)
        FF2 = Val(Fcals.TBFF2.Text)
        FQ2 = Val(Fcals.TBFQ2.Text)
        ppr2 = Val(Fcals.TBPPR2.Text)
        KpTT = Val(Fcals.TBTTTkP.Text)
        KiTT = Val(Fcals.TBTTTkI.Text)
        KdTT = Val(Fcals.TBTTTkd.Text)
        ' Each entry is multiplied by 255/4.096, so an entry of 2.048 stores 127.5 and 4.096
        ' stores 255.
        RLT1 = Val(Fcals.TBV11.Text) * 255 / 4.096
        RUT1 = Val(Fcals.TBV12.Text) * 255 / 4.096
        RLT2 = Val(Fcals.TBV21.Text) * 255 / 4.096
        RUT2 = Val(Fcals.TBV22.Text) * 255 / 4.096
        RLT3 = Val(Fcals.TBV31.Text) * 255 / 4.096
        RUT3 = Val(Fcals.TBV32.Text) * 255 / 4.096
        KPR1 = Val(Fcals.TBSKP1.Text)
        Console.WriteLine("KPR1: " + Str(KPR1) + " from: " + Fcals.TBSKP1.Text)
        KIR1 = Val(Fcals.TBSKI1.Text)
        KDR1 = Val(Fcals.TBSKD1.Text)
        RLa1 = Val(Fcals.TBRLA1.Text)
        RLf1 = Val(Fcals.TBRLF1.Text)
        RLm1 = Fcals.TBRLM1.Text
        KPT1 = Val(Fcals.TBTKP1.Text)
        KIT1 = Val(Fcals.TBTKI1.Text)
        KDT1 = Val(Fcals.TBTKD1.Text)
        TrqPol = Fcals.CBTP1.Checked
        ttlscale = Fcals.CBTTlScale.Checked
        TtlVmin = Val(Fcals.TBScaleTL.Text)
        TTLvMax = Val(Fcals.TBScaleTH.Text)
        KpT = Val(Fcals.TBKPT.Text)
        KiT = Val(Fcals.TBKIT.Text)
        KdT = Val(Fcals.TBKDT.Text)
        AST1 = Fcals.CBTS.Checked
        ASP1 = Fcals.CBPS.Checked
        IPa = Fcals.TBIPA.Text
        IPCode = Fcals.TBIPC.Text
        IPort = Val(Fcals.TBIPP.Text)
        CLSLog = Fcals.CBClsLog.Checked
        LtitL.Text = titl
        LtitR.Text = titr
        ' SelectedIndex is -1 when nothing is selected, giving 0; otherwise the first list item
        ' maps to 1.
        PEch1 = Fcals.ComboBox1.SelectedIndex + 1
        PEch2 = Fcals.ComboBox2.SelectedIndex + 1
    End Sub
    Private Sub Conf(ByVal TB As TextBox, ByVal VC As Single)
        ' The tooltip joins the form's components container, so it is released along with the form
        ' if it is not disposed here.
        Dim TP As New ToolTip(components)
        ' Resets the box each call, so pink afterward means only this comparison failed.
        TB.BackColor = Color.White
        TP.SetToolTip(TB, "")
        Dim FF As Single = Val(TB.Text)
        ' Compared as Single, so "1.50" and 1.5 count as equal.
        If FF <> VC Then
            If readcal = False Then
                TP.SetToolTip(TB, VC)
                TB.BackColor = Color.Pink
            Else
                TB.Text = VC
            End If
        End If
        ' The tooltip is kept only while the box is flagged, since it holds the expected value.
        If TB.BackColor <> Color.Pink Then TP.Dispose()
    End Sub
    Private Sub Burn() Handles Fcals.CalBurn
        Dim TXB(100) As Byte
        TXB(0) = 71
        ' Writes only the first byte of the buffer.
        COMport.Write(TXB, 0, 1)
        ' Waits 10 ms after the write before beeping.
        Thread.Sleep(10)
        Beep()

    End Sub

    Private Sub Read() Handles Fcals.CalRead
        readcal = True
        Call readcont()
        readcal = False
    End Sub

End Class
