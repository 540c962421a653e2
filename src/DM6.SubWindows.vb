' Holds the main form's timer and its sub-window references, each declared WithEvents so that
' Handles clauses in DM6 bind to their events and rebind whenever a field is reassigned, and
' exposes an UnhandledException event.
Imports System.Management
Partial Public Class DM6
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only code inside DM6 can raise this event with RaiseEvent.
    ''' </summary>
    Public Event UnhandledException As UnhandledExceptionEventHandler
    Dim WithEvents Timer1 As System.Windows.Forms.Timer
    Private WithEvents Fchan As Fchan
    Private WithEvents Fcals As Fcals
    Private WithEvents Fdisp As FDisp
    Private WithEvents Fgrafcal As FgrafCal
    Private WithEvents Fhist As Fhist
    Private WithEvents FLOG As flog
    Private WithEvents Fpow As Fpow
    Private WithEvents Fcom As Fcom
    Private WithEvents Fmath As FMath
    Private WithEvents Fhelp As Fhelp
    Private WithEvents Fdrive As FDrive
    Private WithEvents Fusb As Fusb
    Private WithEvents FDIO As FDIO
    Private WithEvents FDOA As FDOA
    Private WithEvents FBAT As Fbat
    Private WithEvents Frem As Frem
    Private WithEvents Fother As Fother
    ''' <summary>
    ''' Friend rather than Private, so other code in the same assembly can reach this window
    ''' directly.
    ''' </summary>
    Friend WithEvents Fauto As Fauto
    Private WithEvents Fol As FOL
    Private WithEvents FOBD As FOBD
    Private WithEvents F3d As F3D
    Private WithEvents FEOL As FEOL
End Class
