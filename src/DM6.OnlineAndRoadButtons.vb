' Handles form button clicks: one builds CANsr by reversing the order of two-character pairs in
' fixed sample strings, and two others call SetRoad and GetRoad.
Imports System.IO.Ports
Imports System.Management
Imports System.Windows.Forms.DataVisualization.Charting


Partial Public Class DM6
    Inherits System.Windows.Forms.Form

    Public Delegate Sub UnhandledExceptionEventHandler()
    Private Delegate Sub WriteText(text As String)

    Private Sub BOnLine_Click(sender As Object, e As EventArgs) Handles BOnLine.Click

        Dim MyLine As String = ""
        Dim i As Double

        MyLine = "12"
        CANsr = ""


        ' Pairs are read from the end, so for "12" the single pass yields "12".
        For i = 1 To Len(MyLine) / 2

            CANsr = CANsr & Mid(MyLine, Len(MyLine) + 1 - 2 * i, 2)

        Next

        MyLine = "1234"

        CANsr = ""


        For i = 1 To Len(MyLine) / 2

            CANsr = CANsr & Mid(MyLine, Len(MyLine) + 1 - 2 * i, 2)

        Next

        MyLine = "123456"

        CANsr = ""


        ' For "123456" the passes take "56", "34" and "12", so CANsr ends as "563412". Each
        ' earlier result is overwritten.
        For i = 1 To Len(MyLine) / 2

            CANsr = CANsr & Mid(MyLine, Len(MyLine) + 1 - 2 * i, 2)

        Next


    End Sub

    Private Sub Button28_Click(sender As Object, e As EventArgs) Handles Button28.Click
        SetRoad()

    End Sub

    Private Sub Button26_Click(sender As Object, e As EventArgs) Handles Button26.Click
        GetRoad()
    End Sub
End Class
