''' <summary>
''' Names five connection states with fixed integer values zero through four.
''' </summary>
Public Enum connStatus
    ProgramStart = 0
    JustDisconnected = 1
    Disconnected = 2
    NewConnection = 3
    Connected = 4
End Enum
