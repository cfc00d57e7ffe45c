''' <summary>
''' The outcome of GetVehiclesAsync: Vehicles on success, GpsError on failure.
''' </summary>
<ComClass("bd8df598-7696-43f7-97bb-a4d25ecd623f", "5edc3d80-5ac0-4ec6-af45-15881f2f3f8d", "fc44111a-a38e-4feb-8b1f-386f91eb785e")> _
Public Class GetVehiclesEventArgs
    Inherits EventArgs

#Region " COM GUIDs "
    ' These  GUIDs provide the COM identity for this class 
    ' and its COM interfaces. If you change them, existing 
    ' clients will no longer be able to access the class.
    Public Const ClassId As String = "bd8df598-7696-43f7-97bb-a4d25ecd623f"
    Public Const InterfaceId As String = "5edc3d80-5ac0-4ec6-af45-15881f2f3f8d"
    Public Const EventsId As String = "fc44111a-a38e-4feb-8b1f-386f91eb785e"
#End Region

    Public Property GpsAccount As GpsAccount
        Get
            Return _gpsAccount
        End Get
        Set(value As GpsAccount)
            _gpsAccount = value
        End Set
    End Property
    Private _gpsAccount As GpsAccount

    Public Property Vehicles As GpsVehicle()
        Get
            Return _vehicles
        End Get
        Set(value As GpsVehicle())
            _vehicles = value
        End Set
    End Property
    Private _vehicles As GpsVehicle()

    Public Property GpsError As GpsError
        Get
            Return _gpsError
        End Get
        Set(value As GpsError)
            _gpsError = value
        End Set
    End Property
    Private _gpsError As GpsError

End Class
