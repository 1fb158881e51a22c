''' <summary>
''' The states a Session can be in.
''' </summary>
Public Enum AppState
    Ready
End Enum
