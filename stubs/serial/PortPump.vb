' Stands in for the part of the Windows serial runtime that Mono lacks: Mono never raises
' SerialPort.DataReceived on Linux. PortPump polls a form's SerialPorts and raises DataReceived
' (on a worker thread, one raise at a time per port) whenever bytes are waiting, as Windows does.
' Run as a program, it is the starter: it starts DM6.exe as its own Main does and attaches the
' pump to the main form once that form exists.
Imports System
Imports System.IO
Imports System.IO.Ports
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms

Public Class PortPump
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic
    Private Shared ReadOnly Raise As MethodInfo = GetType(SerialPort).GetMethod("OnDataReceived", Flags, Nothing, {GetType(SerialDataReceivedEventArgs)}, Nothing)
    Private Shared ReadOnly Args As Object = Activator.CreateInstance(GetType(SerialDataReceivedEventArgs), Flags, Nothing, {SerialData.Chars}, Nothing)
    Private ReadOnly form As Object
    Private ReadOnly busy As New Dictionary(Of SerialPort, Boolean)
    Private ReadOnly stale As New Dictionary(Of SerialPort, Integer)
    Private timer As Threading.Timer

    ''' <summary>Starts polling every SerialPort field of form (COMport, PRFport1..6, CANport1..4 ...).</summary>
    Public Shared Sub Attach(form As Object)
        Dim p As New PortPump(form)
        p.timer = New Threading.Timer(AddressOf p.Poll, Nothing, 20, 20)
        pumps.Add(p)
    End Sub
    Private Shared ReadOnly pumps As New List(Of PortPump)

    Private Sub New(f As Object)
        form = f
    End Sub

    Private Sub Poll(state As Object)
        For Each fi In form.GetType().GetFields(Flags)
            If fi.FieldType IsNot GetType(SerialPort) Then Continue For
            Dim sp = TryCast(fi.GetValue(form), SerialPort)
            If sp Is Nothing Then Continue For
            SyncLock busy
                If busy.ContainsKey(sp) AndAlso busy(sp) Then Continue For
            End SyncLock
            Dim n As Integer
            Try
                If Not sp.IsOpen Then Continue For
                n = sp.BytesToRead
            Catch
                Continue For
            End Try
            ' Bytes a handler left unread raise again only once more bytes arrive.
            SyncLock busy
                If n = 0 OrElse (stale.ContainsKey(sp) AndAlso stale(sp) = n) Then Continue For
                busy(sp) = True
            End SyncLock
            ThreadPool.QueueUserWorkItem(Sub() Fire(sp, n))
        Next
    End Sub

    Private Sub Fire(sp As SerialPort, n As Integer)
        Try
            Raise.Invoke(sp, {Args})
            Dim left = If(sp.IsOpen, sp.BytesToRead, 0)
            SyncLock busy
                stale(sp) = If(left = n, left, -1)
            End SyncLock
        Catch
        End Try
        SyncLock busy
            busy(sp) = False
        End SyncLock
    End Sub

    ''' <summary>Starter: PortPump [path of DM6.exe] [program arguments].</summary>
    <STAThread>
    Public Shared Sub Main(argv As String())
        Dim exe = If(argv.Length > 0, argv(0), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DM6.exe"))
        Dim dir = Path.GetDirectoryName(Path.GetFullPath(exe))
        ' Assemblies the program names by string (resource readers) resolve from its own folder.
        AddHandler AppDomain.CurrentDomain.AssemblyResolve,
            Function(s, e)
                Dim f = Path.Combine(dir, New AssemblyName(e.Name).Name & ".dll")
                Return If(File.Exists(f), Assembly.LoadFrom(f), Nothing)
            End Function
        Dim asm = Assembly.LoadFrom(Path.GetFullPath(exe))
        Dim app = asm.GetType("WindowsApplication1.My.MyApplication", True)
        Dim t As New Thread(Sub()
                                Do While Application.OpenForms.Count = 0
                                    Thread.Sleep(50)
                                Loop
                                Attach(Application.OpenForms(0))
                            End Sub)
        t.IsBackground = True
        t.Start()
        Dim rest = If(argv.Length > 1, argv.Skip(1).ToArray(), New String() {})
        app.GetMethod("Main", BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic).Invoke(Nothing, {rest})
    End Sub
End Class
