' Handles the communications settings window and the serial link to the dyno controller, and
' paints the vertical bar gauges. BCom_Click fills Fcom from the shared settings fields, and
' SetCom copies the edits back into them. ComOn opens or closes COMport using the window's port
' and baud directly, and SendCom writes the window's text to that port. Vert_Paint draws a bar for
' one channel from its value A, its limits AA1 and AA2, and its full scale Amx.
Imports System.IO.File
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Math
Imports System.Threading

Imports System.Drawing.Drawing2D.GraphicsPath

Imports System.Windows.Forms.DataVisualization.Charting
Imports System.IO.Ports
Partial Public Class DM6
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared as Object, so Vert_Paint sets Width by late binding. aVpen draws the part below
    ''' AA1, bVpen the part between AA1 and AA2, and cVpen the part above AA2.
    ''' </summary>
    Private aVpen As Object
    Private bVpen As Object
    Private cVpen As Object

    ''' <summary>
    ''' Shows or hides the settings window. When showing it, each serial port is opened and closed
    ''' on a throwaway port: ports that open are listed as free, and ports that throw are listed as
    ''' in use. The controls are then loaded from the shared settings.
    ''' </summary>
    Private Sub BCom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCom.Click
        Dim sp As New IO.Ports.SerialPort
        Dim s As String
        Dim slist As String
        Dim iplist As String
        Dim e1 As Exception

        If Fcom.Visible Then
            Fcom.Hide()
        Else
            slist = ""
            iplist = " "
            For Each s In My.Computer.Ports.SerialPortNames
                sp.PortName = s
                System.Console.WriteLine("Testing " & sp.PortName & " " & Str(sp.IsOpen))
                Try
                    If sp.IsOpen = True Then sp.Close()
                    sp.Open()
                    sp.Close()
                    slist = slist & s & ", "
                Catch e1
                    iplist = iplist & s & ", "
                End Try
            Next s
            If slist = "" Then slist = "NONE "
            slist = slist & " Ports in use: " & iplist
            Fcom.LCports.Text = slist
            ' COMBaud is 1-based, so entry i matches combo index i-1. If ComBR is not among
            ' entries 1 to 10, the selection is left unchanged.
            For i = 1 To 10     'ComBR setup code'
                If COMBaud(i) = ComBR Then Fcom.CBBR.SelectedIndex = i - 1
            Next i
            Fcom.TBPort.Text = ComP
            Fcom.TBRead.Text = ""
            If COMport.IsOpen Then Fcom.LSTAT.Text = "OPEN" Else Fcom.LSTAT.Text = "CLOSED"
            Fcom.TBIPA.Text = IPa
            Fcom.TBIPC.Text = IPCode
            Fcom.TBIPP.Text = IPort
            Fcom.CBCals.Checked = IPcal
            If IPTrx Then Fcom.RBXmit.Checked = True Else Fcom.RBRec.Checked = True
            If Online Then Fcom.LOL.Text = "ONLINE" Else Fcom.LOL.Text = "OFFLINE"
            Fcom.TBProt.Text = Str(Prot)
            Fcom.Show()
        End If
        sp.Dispose()
    End Sub

    ''' <summary>
    ''' Copies the controls back into the shared settings. Val yields 0 for non-numeric text, so a
    ''' blank port or protocol box stores 0.
    ''' </summary>
    Private Sub SetCom() Handles Fcom.ComSet
        ComBR = COMBaud(Fcom.CBBR.SelectedIndex + 1)
        ComP = Val(Fcom.TBPort.Text)
        IPa = Fcom.TBIPA.Text
        IPCode = Fcom.TBIPC.Text
        IPort = Val(Fcom.TBIPP.Text)
        IPcal = Fcom.CBCals.Checked
        IPTrx = Fcom.RBXmit.Checked
        Prot = Val(Fcom.TBProt.Text)
        Fcom.Hide()
    End Sub

    ''' <summary>
    ''' Toggles COMport. An open port is simply closed; otherwise the old object is disposed and,
    ''' after a 200 ms pause, rebuilt from the window's port number and baud choice.
    ''' </summary>
    Private Sub ComOn() Handles Fcom.Com10
        Dim s As String
        Dim slist As String
        Dim e1 As Exception

        If COMport.IsOpen Then
            Try
                COMport.Close()
            Catch e1
            End Try
        Else
            Try
                COMport.Close()
            Catch e1
            End Try
            COMport.Dispose()
            Thread.Sleep(200)
            COMport = New System.IO.Ports.SerialPort
            slist = ""
            For Each s In My.Computer.Ports.SerialPortNames
                slist = slist & s & ", "
            Next s

            ComP = Val(Fcom.TBPort.Text)
            ' Port 3 becomes "COM3". Str puts a leading space before positive numbers, hence the
            ' LTrim.
            s = "COM" & LTrim(Str(ComP))
            System.Console.WriteLine("Com Port Requested: " & s)
            If COMport.IsOpen Then
                Try
                    COMport.Close()
                    Thread.Sleep(200)
                Catch e2 As Exception
                End Try
            End If
            COMport.PortName = s
            ComBR = COMBaud(Fcom.CBBR.SelectedIndex + 1)
            COMport.BaudRate = ComBR
            COMport.ReadBufferSize = 64
            COMport.DtrEnable = True
            COMport.RtsEnable = True

            ' If opening fails, the user is asked for another port number, which is opened at a
            ' fixed 9600 baud. An entry of 0 or non-numeric text skips the retry and leaves the
            ' port closed.
            Try
                COMport.Open()
            Catch e1
                slist = ""
                For Each pn As String In My.Computer.Ports.SerialPortNames
                    slist = slist & pn & ", "
                Next pn
                s = InputBox(s & " is unacessable." & Chr(13) & "Available Ports: " & slist, "Enter Dyno Controller Com Port #", 1, 5, 5)
                ComP = Val(s)
                s = "COM" & LTrim(Str(ComP))
                COMport.PortName = s
                COMport.BaudRate = 9600
                COMport.ReadBufferSize = 64
                If ComP <> 0 Then
                    Try
                        COMport.Open()
                    Catch e3 As Exception
                    End Try
                End If
            End Try
            ' Drops any bytes that arrived before the port was ready.
            If COMport.IsOpen Then COMport.DiscardInBuffer()
        End If
        If COMport.IsOpen Then Fcom.LSTAT.Text = "OPEN" Else Fcom.LSTAT.Text = "CLOSED"
    End Sub

    Private Sub SendCom() Handles Fcom.ComSend
        ' Text is written only when the port is open, but the log line prints either way.
        If COMport.IsOpen Then COMport.Write(Fcom.TBSend.Text)
        System.Console.WriteLine("Instantly Sent: " & Fcom.TBSend.Text)
    End Sub

    ''' <summary>
    ''' Draws gauge vi, which is only 1 or 2 (a 0 becomes 1), as a centred line. It runs from the
    ''' bottom at 0.99 of the height up toward 0.19 at full scale.
    ''' </summary>
    Private Sub Vert_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        If vi = 0 Then
            vi = 1
            System.Console.WriteLine("Drawing Vetr '0' from: " & sender.ToString)
        End If
        If vi > 2 Then Exit Sub
        lv(vi).Text = Acod(Vch(vi))
        aVpen.Width = 0.9 * Vert(vi).Width : bVpen.Width = aVpen.Width : cVpen.Width = aVpen.Width
        lhs.X = 0.5 * Vert(vi).Width : rhs.X = 0.5 * Vert(vi).Width
        lhs.Y = 0.99 * Vert(vi).Height : rhs.Y = lhs.Y
        ' The value's y is (0.99 - A/Amx*0.8)*height; with height 100, A 50 and Amx 100 that gives
        ' 59. A zero Amx leaves both ends at the bottom.
        If Amx(Vch(vi)) Then lhs.Y = (0.99 - (A(Vch(vi)) / Amx(Vch(vi))) * 0.8) * Vert(vi).Height
        ' Below AA1, or with no scale, only one aVpen segment is drawn, from the bottom to the
        ' value.
        If A(Vch(vi)) < AA1(Vch(vi)) OrElse Amx(Vch(vi)) = 0 Then 'bottom and no target clipping
            e.Graphics.DrawLine(aVpen, lhs, rhs)
            Exit Sub
        End If
        lhs.Y = (0.99 - (AA1(Vch(vi)) / Amx(Vch(vi))) * 0.8) * Vert(vi).Height 'bottom with target clipping
        e.Graphics.DrawLine(aVpen, lhs, rhs)
        ' Above AA1, bVpen runs from AA1 up to the lower of the value and AA2. cVpen then
        ' continues from AA2 up to the value.
        If A(Vch(vi)) < AA2(Vch(vi)) Then
            rhs.Y = lhs.Y
            lhs.Y = (0.99 - (A(Vch(vi)) / Amx(Vch(vi))) * 0.8) * Vert(vi).Height
            e.Graphics.DrawLine(bVpen, lhs, rhs)
        Else
            rhs.Y = lhs.Y
            lhs.Y = (0.99 - (AA2(Vch(vi)) / Amx(Vch(vi))) * 0.8) * Vert(vi).Height
            e.Graphics.DrawLine(bVpen, lhs, rhs)
            rhs.Y = lhs.Y
            lhs.Y = (0.99 - (A(Vch(vi)) / Amx(Vch(vi))) * 0.8) * Vert(vi).Height
            e.Graphics.DrawLine(cVpen, lhs, rhs)
        End If
    End Sub

End Class
