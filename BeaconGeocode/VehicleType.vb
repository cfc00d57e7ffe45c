''' <summary>
''' Selects truck, car or pedestrian, numbered 0 to 2, for COM callers.
''' </summary>
<System.Runtime.InteropServices.ComVisible(True)> _
Public Enum VehicleType
    Truck = 0
    Car = 1
    Pedestrian = 2
End Enum
