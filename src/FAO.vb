''' <summary>
''' Controls one analog output from a form: arrow buttons step the shared channel number DM6.AOC
''' through 1–4, and a slider, its step buttons and a text box keep a 0–100 setpoint in step with
''' each other. No output is driven here. Each action only raises an event for the owner, such as
''' RefAO after a channel change or NewAOSP after a setpoint change.
''' </summary>
Public Class FAO
    Public Event SetAO()
    Public Event RefAO()
    Public Event NewAOSP()
    Public Event PreAO()
    Public Event help()
    Private Sub BLOADn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BLOADn.Click
        Dim a As Integer
        ' Wraps around: stepping down from 1 gives 0, which becomes 4, so the order runs 3, 2, 1,
        ' 4.
        a = DM6.AOC - 1
        If (a < 1) Then : a = 4 : End If
        DM6.AOC = a
        ' Str adds a leading space to non-negative numbers, so the label reads "CHANNEL: 4".
        LAOn.Text = "ANALOG OUTPUT CHANNEL:" + Str(a)
        RaiseEvent RefAO()
    End Sub
    Private Sub BLOADUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BLOADUp.Click
        Dim a As Integer
        a = DM6.AOC + 1
        If (a > 4) Then : a = 1 : End If
        DM6.AOC = a
        LAOn.Text = "ANALOG OUTPUT CHANNEL:" + Str(a)
        RaiseEvent RefAO()
    End Sub
    Private Sub BAbrt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BAbrt.Click
        Me.Hide()
    End Sub
    Private Sub Babort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Babort.Click
        RaiseEvent SetAO()
    End Sub
    Private Sub BPreTtl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BPreTtl.Click
        RaiseEvent PreAO()
    End Sub
    ''' <summary>
    ''' Despite its name, this runs on MouseUp only, so NewAOSP fires once on release, not while
    ''' dragging.
    ''' </summary>
    Private Sub TrkLoad_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrkAna.MouseUp
        TBA.Text = Val(TrkAna.Value)
        RaiseEvent NewAOSP()
    End Sub
    Private Sub BTTLDn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTTLDn.Click
        Dim a As Single
        a = TrkAna.Value - 1
        ' Clamped at 0, so pressing down at 0 leaves the value unchanged but still raises NewAOSP.
        If (a < 0) Then : a = 0 : End If
        TrkAna.Value = a
        TBA.Text = Val(TrkAna.Value)
        RaiseEvent NewAOSP()
    End Sub
    Private Sub BTTLUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTTLUp.Click
        Dim a As Single
        a = TrkAna.Value + 1
        If (a > 100) Then : a = 100 : End If
        TrkAna.Value = a
        TBA.Text = Val(TrkAna.Value)
        RaiseEvent NewAOSP()
    End Sub
    Private Sub SetPy() Handles TBA.LostFocus
        Dim a As Single
        ' Text that is not a number gives 0, and the result is clamped to 0–100. The box itself is
        ' not rewritten, so "150" stays shown while the slider sits at 100.
        a = Val(TBA.Text)
        If (a > 100) Then : a = 100 : End If
        If (a < 0) Then : a = 0 : End If
        TrkAna.Value = a
        RaiseEvent NewAOSP()
    End Sub
    Private Sub Bhelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bhelp.Click
        ' Set before raising help so the handler can read which topic was asked for.
        DM6.helps = "AO"
        RaiseEvent help()
    End Sub
End Class
