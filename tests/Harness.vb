Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program once per test run as its own start does: the DM6 default instance on a UI
''' thread of its own, in a run folder that holds the shipped files under the names the code opens.
''' Tests reach the form through Ui, and its private members through reflection.
''' </summary>
Public Module Harness
    Public Form As WindowsApplication1.DM6
    Public RunDir As String
    Public Errors As New List(Of Exception)
    Private ready As New ManualResetEventSlim(False)

    Public Function Src() As String
        Dim d As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until Directory.Exists(Path.Combine(d, "src", "data"))
            d = Path.GetDirectoryName(d)
        Loop
        Return d
    End Function

    Private startError As Exception
    Public Sub Start()
        If startError IsNot Nothing Then Throw New InvalidOperationException("DM6 did not start", startError)
        If Form IsNot Nothing Then Return
        RunDir = Path.Combine(Path.GetTempPath(), "dm6run" & Process.GetCurrentProcess().Id)
        Directory.CreateDirectory(RunDir)
        File.Copy(Path.Combine(Src(), "src", "data", "DM6Cal.CSV"), Path.Combine(RunDir, "C:\Focus\DM6Cal.CSV"), True)
        File.Copy(Path.Combine(Src(), "src", "data", "DM6.hlp"), Path.Combine(RunDir, "C:\Focus\DM6.hlp"), True)
        Environment.CurrentDirectory = RunDir
        ' The test host swallows an exception that ends a thread, so the start's own is kept and rethrown.
        Dim t As New Thread(Sub()
                                Try
                                    Application.SetUnhandledExceptionMode(UnhandledExceptionMode.CatchException)
                                    AddHandler Application.ThreadException, Sub(s, e) Errors.Add(e.Exception)
                                    Form = Global.WindowsApplication1.My.MyProject.Forms.DM6
                                    AddHandler Form.Shown, Sub() ready.Set()
                                    Application.Run(Form)
                                Catch ex As Exception
                                    startError = ex : ready.Set()
                                End Try
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        If Not ready.Wait(180000) Then startError = New TimeoutException("DM6 did not start")
        If startError IsNot Nothing Then Throw New InvalidOperationException("DM6 did not start", startError)
        ' Lets the start settle (first paints and timer ticks) before a test drives the program.
        WaitFor(Function() Val(Ctl("T1").Text) > 1, 30000)
    End Sub

    Private pumped As Boolean
    ''' <summary>Attaches PortPump to the form once, so DataReceived is raised on its open ports.</summary>
    Public Sub Pump()
        Start()
        If Not pumped Then PortPump.Attach(Form) : pumped = True
    End Sub

    ''' <summary>Runs f on the form's UI thread.</summary>
    Public Function Ui(Of T)(f As Func(Of T)) As T
        Start()
        Return CType(Form.Invoke(f), T)
    End Function
    Public Sub Ui(a As Action)
        Start()
        Form.Invoke(a)
    End Sub

    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.IgnoreCase

    ''' <summary>A field (or WithEvents property) of obj, by name.</summary>
    Public Function GetF(name As String, Optional obj As Object = Nothing) As Object
        If obj Is Nothing Then obj = Form
        Dim fi = obj.GetType().GetField(name, Flags)
        If fi IsNot Nothing Then Return fi.GetValue(obj)
        Return obj.GetType().GetProperty(name, Flags).GetValue(obj)
    End Function
    Public Sub SetF(name As String, value As Object, Optional obj As Object = Nothing)
        If obj Is Nothing Then obj = Form
        Dim fi = obj.GetType().GetField(name, Flags)
        If fi IsNot Nothing Then fi.SetValue(obj, value) Else obj.GetType().GetProperty(name, Flags).SetValue(obj, value)
    End Sub
    ''' <summary>Calls a method of DM6 by name on the UI thread.</summary>
    Public Function CallM(name As String, ParamArray args() As Object) As Object
        Return Ui(Function() Form.GetType().GetMethod(name, Flags).Invoke(Form, args))
    End Function
    ''' <summary>Control of DM6 or of the given form, by name.</summary>
    Public Function Ctl(name As String, Optional frm As Object = Nothing) As Control
        Return CType(GetF(name, frm), Control)
    End Function

    Public Function Btn(name As String, Optional frm As Object = Nothing) As Button
        Return CType(Ctl(name, frm), Button)
    End Function
    ''' <summary>A mouse click on a control (a chart), as the control raises it.</summary>
    Public Sub MouseClick(c As Control, b As MouseButtons)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {New MouseEventArgs(b, 1, 5, 5, 0)})
    End Sub

    ''' <summary>
    ''' Clicks a button of a shown form without waiting on its handler, closes every modal box the
    ''' handler opens and returns their texts, so an unexpected box fails a test instead of hanging it.
    ''' </summary>
    Public Function ClickThrough(name As String, frm As Object) As List(Of String)
        Return RunThrough(Sub() Btn(name, frm).PerformClick())
    End Function
    ''' <summary>
    ''' As ClickThrough, for any action on the UI thread; input boxes take the next of answers, and
    ''' an exception of the action is thrown here (Mono keeps those of BeginInvoke to itself).
    ''' </summary>
    Public Function RunThrough(act As Action, ParamArray answers() As String) As List(Of String)
        Dim left As New Queue(Of String)(answers), thrown As Exception = Nothing
        Dim texts As New List(Of String), done As New ManualResetEventSlim(False)
        Form.BeginInvoke(New Action(Sub()
                                        Try
                                            act()
                                        Catch ex As Exception
                                            thrown = ex
                                        Finally
                                            done.Set()
                                        End Try
                                    End Sub))
        Do Until done.Wait(50)
            Ui(Sub()
                   For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal AndAlso f IsNot Form).ToList()
                       texts.Add(BoxText(box))
                       Dim tb = box.Controls.OfType(Of TextBox).FirstOrDefault()
                       If tb IsNot Nothing AndAlso left.Count > 0 Then tb.Text = left.Dequeue() : box.AcceptButton.PerformClick() Else box.Close()
                   Next
               End Sub)
        Loop
        If thrown IsNot Nothing Then Throw New InvalidOperationException("the action threw", thrown)
        Return texts
    End Function

    ''' <summary>Clicks a button whose handler opens a modal dialog, then runs answer on the dialog's form.</summary>
    Public Sub ClickAndAnswer(button As String, answer As Action(Of Form))
        Form.BeginInvoke(New Action(Sub() Btn(button).PerformClick()))
        Dim dlg As Form = Nothing
        Assert.True(WaitFor(Function()
                                dlg = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal AndAlso f IsNot Form)
                                Return dlg IsNot Nothing
                            End Function))
        Ui(Sub() answer(dlg))
        Assert.True(WaitFor(Function() Not dlg.Visible))
    End Sub

    ''' <summary>The message of a message box (Mono keeps it in msgbox_text), else the form's title.</summary>
    Public Function BoxText(box As Form) As String
        Dim fi = box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
        Return If(fi IsNot Nothing, CStr(fi.GetValue(box)), box.Text)
    End Function

    ''' <summary>Waits up to ms for cond, checked on the UI thread.</summary>
    Public Function WaitFor(cond As Func(Of Boolean), Optional ms As Integer = 10000) As Boolean
        Dim sw = Stopwatch.StartNew()
        Do
            If Ui(cond) Then Return True
            Thread.Sleep(50)
        Loop While sw.ElapsedMilliseconds < ms
        Return False
    End Function
End Module
