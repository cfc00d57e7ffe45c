''' <summary>
''' Classifies a route direction entry, numbered 0 to 5, for COM clients.
''' </summary>
<System.Runtime.InteropServices.ComVisible(True)> _
Public Enum DirectionType
    Driving = 0
    Border = 1
    StartOfDay = 2
    EndOfDay = 3
    Warning = 4
    Waypoint = 5
End Enum
