''' <summary>
''' Values shared between the main window and its dialogs.
''' </summary>
Module DefineGlobals
    ''' <summary>
    ''' The 1-based channel Fchan edits. Fchan sets it when another channel is picked in its
    ''' list (list index + 1); the main window reads it to preselect that list and to show the
    ''' channel's live values. It starts at channel 1.
    ''' </summary>
    Public iCh As Integer = 1
End Module
