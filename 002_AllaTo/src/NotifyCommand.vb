''' <summary>
''' Gives four notification kinds fixed integer codes, numbered zero through three.
''' </summary>
Public Enum NotifyCommand As Integer
    Listen = 0
    Connected = 1
    Disconnected = 2
    ReceivedData = 3
End Enum
