' Defines a Windows Forms window whose controls (text boxes, labels, buttons and check boxes) are
' declared as WithEvents fields, so their event handlers can be attached with Handles clauses. The
' class also declares public events that other code subscribes to, which lets the form report user
' actions without holding a reference to its listeners. The constructor creates and lays out the
' controls, and Dispose releases the designer's component container when the form is closed or
' disposed. Because the class is Partial, its members can be spread across several source files
' that compile into one type.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Fcals
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents means that assigning a new control to one of these fields detaches any
    ''' Handles-clause handlers from the old control and attaches them to the new one. A field stays
    ''' Nothing until the constructor's initialization assigns it, so code that touches a control
    ''' before then gets a null reference error.
    ''' </summary>
    Friend WithEvents TBInert2 As System.Windows.Forms.TextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents TBdiam2 As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents TBV22 As System.Windows.Forms.TextBox
    Friend WithEvents TBMaxT2 As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents TBPPR2 As System.Windows.Forms.TextBox
    Friend WithEvents TBMaxR2 As System.Windows.Forms.TextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents TBV21 As System.Windows.Forms.TextBox
    Friend WithEvents TBFF2 As System.Windows.Forms.TextBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents TBFQ2 As System.Windows.Forms.TextBox
    Friend WithEvents TBTcal2 As System.Windows.Forms.TextBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents TBFO2 As System.Windows.Forms.TextBox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents TBTTTkd As System.Windows.Forms.TextBox
    Friend WithEvents TBTTTkI As System.Windows.Forms.TextBox
    Friend WithEvents TBTTTkP As System.Windows.Forms.TextBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents TBKDT As System.Windows.Forms.TextBox
    Friend WithEvents TBKIT As System.Windows.Forms.TextBox
    Friend WithEvents TBKPT As System.Windows.Forms.TextBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents TBPPR3 As System.Windows.Forms.TextBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    ''' <summary>
    ''' Like every control field here, these buttons are Friend, so any code in the same assembly
    ''' can read or replace them, not only this form.
    ''' </summary>
    Friend WithEvents ButRead As System.Windows.Forms.Button
    Friend WithEvents ButSend As System.Windows.Forms.Button
    Friend WithEvents ButBurn As System.Windows.Forms.Button
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents TBDP As System.Windows.Forms.TextBox
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents TBV31 As System.Windows.Forms.TextBox
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents TBV32 As System.Windows.Forms.TextBox
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents TBMAXR1 As System.Windows.Forms.TextBox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents TBMaxT1 As System.Windows.Forms.TextBox
    Friend WithEvents CBPS As System.Windows.Forms.CheckBox
    Friend WithEvents CBTS As System.Windows.Forms.CheckBox
    Friend WithEvents Bhelp As System.Windows.Forms.Button
    Friend WithEvents LTorque As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents TBTargT As System.Windows.Forms.TextBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents BSetTrq As System.Windows.Forms.Button
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents TBScaleTH As System.Windows.Forms.TextBox
    Friend WithEvents TBScaleTL As System.Windows.Forms.TextBox
    Friend WithEvents CBTTlScale As System.Windows.Forms.CheckBox
    Friend WithEvents LRunTime As System.Windows.Forms.Label
    Friend WithEvents Bload As System.Windows.Forms.Button
    Friend WithEvents Bsave As System.Windows.Forms.Button
    Friend WithEvents Lping As System.Windows.Forms.Label
    Friend WithEvents CBClsLog As System.Windows.Forms.CheckBox
    Friend WithEvents CBTP1 As System.Windows.Forms.CheckBox
    Friend WithEvents CBTP2 As System.Windows.Forms.CheckBox
    Friend WithEvents CBISO As System.Windows.Forms.CheckBox
    Friend WithEvents Lcomp As System.Windows.Forms.Label

    ''' <summary>
    ''' These are public events, so any number of subscribers can attach with AddHandler. Raising an
    ''' event that has no subscribers does nothing, so the form works even when no listener is
    ''' attached.
    ''' </summary>
    Public Event CalSave As CalSaveEventHandler
    ' these are handlers for all the buttons in the module so they are
    ' sent out to Main Form
    Public Event CalRead As CalReadEventHandler
    Public Event CalSend As CalSendEventHandler
    Public Event CalBurn As CalBurnEventHandler
    Public Event help As helpEventHandler
    Public Event Tare1 As Tare1EventHandler
    Public Event CalT1 As CalT1EventHandler
    Public Event AutoFrict As AutoFrictEventHandler
    Public Event SavAltCal As SavAltCalEventHandler
    Public Event LoadAltCal As LoadAltCalEventHandler

    ''' <summary>
    ''' InitializeComponent must run before anything reads the control fields or shows the form,
    ''' because until then every control field is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Form still releases its window handle and child controls
        ' even if disposing the container throws an exception.
        Try
            ' When disposing is False, the call comes from the finalizer, and managed objects such
            ' as the container must not be touched. The Nothing check covers forms whose designer
            ' never created a container because no component needed one.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container also disposes each component added to it, so those
                ' components need no separate cleanup.
                components.Dispose()
            End If
        Finally
            ' This call passes the same disposing flag on, so the base class can tell an explicit
            ' Dispose apart from finalization.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
