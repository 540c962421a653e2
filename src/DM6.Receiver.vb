' Reads serial lines from the main COM port and uses each arrival to send or apply the first entry
' of the comma-separated outgoing command string SC. Receiver stores the line in shared fields,
' may forward it through SendInter, and then runs `at` on the UI thread. With ComP 0 an LM or TM
' entry is parsed into A and raw. Otherwise the entry goes to the port as plain text (Prot 0) or
' through SenDC6 with a checksum byte (Prot 1). RxBusy and the handler detach keep Receiver bodies
' from overlapping.
Imports System
Imports System.IO.Ports

Partial Public Class DM6
    Inherits System.Windows.Forms.Form

    Dim WithEvents FPF As FPF
    Dim WithEvents FAO As FAO
    Dim WithEvents Fcan As Fcan
    Dim WithEvents COMport As System.IO.Ports.SerialPort
    Dim WithEvents PRFport1 As System.IO.Ports.SerialPort
    Dim WithEvents PRFport2 As System.IO.Ports.SerialPort
    Dim WithEvents PRFport3 As System.IO.Ports.SerialPort
    Dim WithEvents PRFport4 As System.IO.Ports.SerialPort
    Dim WithEvents PRFport5 As System.IO.Ports.SerialPort
    Dim WithEvents PRFport6 As System.IO.Ports.SerialPort
    Dim WithEvents CANport1 As System.IO.Ports.SerialPort
    Dim WithEvents CANport2 As System.IO.Ports.SerialPort
    Dim WithEvents CANport3 As System.IO.Ports.SerialPort
    Dim WithEvents CANport4 As System.IO.Ports.SerialPort
    Dim WithEvents sptmp As System.IO.Ports.SerialPort
    Dim RxBusy As Integer ' 1 while a Receiver body runs

    Private Sub Receiver(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles COMport.DataReceived

        Dim tmp As String
        tmp = "                      "
        Dim tmpb As String
        tmpb = " "
        ' Detaching cannot stop events already dispatched, so RxBusy lets one body run at a time:
        ' an event that finds it set returns at once. The handler is re-attached at the end.
        If Threading.Interlocked.Exchange(RxBusy, 1) = 1 Then Exit Sub
        RemoveHandler COMport.DataReceived, AddressOf Receiver ' So the sub is "single-thread"
        If SEREnab Then
            Try
                ' Protocol 2 lines end at a carriage return only, while other protocols use the
                ' port's NewLine setting.
                If Prot = 2 Then
                    tmp = COMport.ReadTo(vbCr)
                Else
                    tmp = COMport.ReadLine()
                End If

                rxtxt = tmp
                RXraw = rxtxt
                If Online And IPTrx Then
                    SendInter(rxtxt)
                End If
                ' Lines shorter than five characters count as no valid reading, so the text is
                ' cleared and the link is marked as not OK.
                If Len(rxtxt) < 5 Then
                    rxtxt = ""
                    COMok = False
                End If
                ' Invoke is synchronous, so this thread waits until `at` has consumed rxtxt before
                ' touching the command queue.
                Me.Invoke(New MethodInvoker(AddressOf at))
            Catch ex As Exception       ' INVOKE - this command cannot be executed by the thread 
                rxtxt = "SerCom Error"
                ' Receiver runs on the port's thread, so the colour is set on the UI thread.
                If IsHandleCreated Then BeginInvoke(New MethodInvoker(Sub() BCom.BackColor = butcol2))
            End Try
        End If

        ' The queue is handled even when serial input is disabled or the read failed, so commands
        ' still drain.
        If SC <> "" Then

            If InStr(SC, ",") > 0 Then
                If ComP = 0 Then
                    If Mid(SC, 1, 2) = "LM" Then
                        ' The value lies between the two-letter prefix and the first comma; for
                        ' "LM12,TM3" the comma is at 5, so Mid(SC, 3, 2) gives "12" and Val yields
                        ' 12.
                        A(6) = Val(Mid(SC, 3, InStr(SC, ",") - 3))
                        ModsD1 = "LM"
                        raw(6) = A(6)
                    End If
                    If Mid(SC, 1, 2) = "TM" Then
                        A(7) = Val(Mid(SC, 3, InStr(SC, ",") - 3))
                        ModsT1 = "TM"
                        raw(7) = A(7)
                    End If
                Else
                    Select Case Prot

                        Case 0
                            If COMport.IsOpen Then
                                COMport.Write(Mid(SC, 1, InStr(SC, ",") - 1))
                            End If
                            Console.WriteLine("Sent as [" + Mid(SC, 1, InStr(SC, ",") - 1) + "]")
                        Case 1
                            SenDC6(Mid(SC, 1, InStr(SC, ",") - 1))
                            SC = ""
                    End Select

                End If
                ' This drops the handled entry and its comma, so "LM12,TM3" becomes "TM3" for the
                ' next event.
                SC = Mid(SC, InStr(SC, ",") + 1)
            Else
                If ComP = 0 Then
                    If Mid(SC, 1, 2) = "LM" Then
                        A(6) = Val(Mid(SC, 3))
                        ModsD1 = "LM"
                        raw(6) = A(6)
                    End If
                    If Mid(SC, 1, 2) = "TM" Then
                        A(7) = Val(Mid(SC, 3))
                        ModsT1 = "TM"
                        raw(7) = A(7)
                    End If
                Else
                    Select Case Prot

                        Case 0
                            If COMport.IsOpen Then
                                COMport.Write(SC)
                            End If
                            Console.WriteLine("Sent as {" + SC + "}")
                        Case 1
                            SenDC6(SC)
                            SC = ""
                    End Select
                End If

                SC = ""
            End If
        End If

        ' Handler re-attachment comes before RxBusy is cleared, so a new event can start only
        ' after this body is done with shared state.
        AddHandler Me.COMport.DataReceived, AddressOf Receiver
        RxBusy = 0
    End Sub

    Private Sub SenDC6(ByVal CS As String)
        ' Spaces are removed before summing, so they affect neither the checksum nor the bytes
        ' sent.
        CS = CS.Replace(" ", "")
        Console.Write("Check Sum (")
        Dim chks As Integer
        For i = 1 To Len(CS)
            chks = chks + Asc(Mid(CS, i, 1))
            Console.Write(Mid(CS, i, 1) + ", ")
        Next i
        ' The checksum keeps the low seven bits of the character sum and sets the top bit, giving
        ' 128 to 255; for "AB", 65+66=131, 131 And 127 = 3, and the byte is 131.
        chks = (chks And 127) + 128
        Console.WriteLine(") = " + Str(chks))
        CS = CS + Chr(chks)
        ' A VB array bound is the upper index, so serbuf has one spare trailing byte, which the
        ' Write count below leaves out.
        Dim serbuf(Len(CS)) As Byte
        Console.Write("Sending [" + CS + "] as {")
        For i = 1 To Len(CS)
            serbuf(i - 1) = Asc(Mid(CS, i, 1))
            Console.Write(Str(serbuf(i - 1)) + ", ")
        Next i
        If COMport.IsOpen Then
            COMport.Write(serbuf, 0, serbuf.Length - 1)
        End If
        Console.WriteLine("}")

    End Sub

End Class
