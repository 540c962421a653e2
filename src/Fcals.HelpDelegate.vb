' Declares a parameterless delegate type, nested in this form class, for help events.
Partial Public Class Fcals
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handlers get no sender or event data.
    ''' </summary>
    Public Delegate Sub helpEventHandler()

End Class
