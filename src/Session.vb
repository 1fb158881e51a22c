''' <summary>
''' Holds a mutable AppState that is Ready on each new instance.
''' </summary>
Public Class Session

    Public State As AppState = AppState.Ready

End Class
