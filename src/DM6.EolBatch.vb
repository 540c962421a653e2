Partial Public Class DM6
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Continuous end-of-line checking (batch PC1): each check of the current phase EOLph, and of
    ''' the global row 0, takes its channel's present value into EOLVf and compares it with the
    ''' limit EOLV. Criteria 1-2 (PASS &gt;, PASS &lt;) fail when the value is not beyond the limit,
    ''' 3-4 (FAIL &gt;, FAIL &lt;) fail when it is; a check without criterion passes. EOLF holds
    ''' each check's failure and EOLPASS the phase's verdict; Fbat shows each phase check's goal
    ''' (EOLFGL) and measured value (EOLFPL), the latter on red when it fails.
    ''' </summary>
    Private Sub EOLBat()
        For Each r In {0, EOLph}
            For j = 1 To 4
                EOLVf(r, j) = A(EOLCh(r, j))
                Select Case EOLC(r, j)
                    Case 1 : EOLF(r, j) = Not (EOLVf(r, j) > EOLV(r, j))
                    Case 2 : EOLF(r, j) = Not (EOLVf(r, j) < EOLV(r, j))
                    Case 3 : EOLF(r, j) = EOLVf(r, j) > EOLV(r, j)
                    Case 4 : EOLF(r, j) = EOLVf(r, j) < EOLV(r, j)
                    Case Else : EOLF(r, j) = False
                End Select
            Next
        Next
        EOLPASS = True
        For j = 1 To 4
            If EOLF(EOLph, j) Then EOLPASS = False
            EOLFGL(j).Text = EOLV(EOLph, j).ToString
            EOLFPL(j).Text = EOLVf(EOLph, j).ToString(f(Adig(EOLCh(EOLph, j))))
            EOLFPL(j).BackColor = If(EOLF(EOLph, j), butcol2, butcol0)
        Next
    End Sub
End Class
