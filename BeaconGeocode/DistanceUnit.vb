''' <summary>
''' Chooses kilometres or miles for distances and exposes the choice to COM.
''' </summary>
<System.Runtime.InteropServices.ComVisible(True)> _
Public Enum DistanceUnit
    Kilometer = 0
    Mile = 1
End Enum
