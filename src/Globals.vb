''' <summary>
''' Exposes one program-wide Session, shared by every caller, whose State starts at Ready.
''' </summary>
Module Globals

    Public CurrentSession As New Session With {.State = AppState.Ready}

End Module
