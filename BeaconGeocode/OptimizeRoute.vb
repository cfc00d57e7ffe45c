''' <summary>
''' Picks whether a route favours least time or least distance, for COM callers.
''' </summary>
<System.Runtime.InteropServices.ComVisible(True)> _
Public Enum OptimizeRoute
    Quickest = 0
    Shortest = 1
End Enum
