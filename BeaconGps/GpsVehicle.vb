''' <summary>
''' A vehicle's last known position; Speed is in mph and Direction in degrees.
''' </summary>
<ComClass("98bca133-f710-4156-ab1c-cf4f18f591e0", "724f5440-031e-4108-b48e-9c0f928709a9", "59c4d907-aa3b-4c7a-b23b-850efaed9667")> _
Public Class GpsVehicle

#Region " COM GUIDs "
    ' These  GUIDs provide the COM identity for this class 
    ' and its COM interfaces. If you change them, existing 
    ' clients will no longer be able to access the class.
    Public Const ClassId As String = "98bca133-f710-4156-ab1c-cf4f18f591e0"
    Public Const InterfaceId As String = "724f5440-031e-4108-b48e-9c0f928709a9"
    Public Const EventsId As String = "59c4d907-aa3b-4c7a-b23b-850efaed9667"
#End Region

    Public Property VehicleId As String
        Get
            Return _vehicleId
        End Get
        Set(value As String)
            _vehicleId = value
        End Set
    End Property
    Private _vehicleId As String

    Public Property Latitude As Double
        Get
            Return _latitude
        End Get
        Set(value As Double)
            _latitude = value
        End Set
    End Property
    Private _latitude As Double

    Public Property Longitude As Double
        Get
            Return _longitude
        End Get
        Set(value As Double)
            _longitude = value
        End Set
    End Property
    Private _longitude As Double

    Public Property Speed As Integer
        Get
            Return _speed
        End Get
        Set(value As Integer)
            _speed = value
        End Set
    End Property
    Private _speed As Integer

    Public Property Direction As Integer
        Get
            Return _direction
        End Get
        Set(value As Integer)
            _direction = value
        End Set
    End Property
    Private _direction As Integer

    Public Property LocationTime As Date
        Get
            Return _locationTime
        End Get
        Set(value As Date)
            _locationTime = value
        End Set
    End Property
    Private _locationTime As Date

End Class
