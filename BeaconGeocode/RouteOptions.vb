' Caller-chosen settings for a route request, namely distance unit, optimization goal and vehicle
' type, which BingRestProvider turns into URL parameters.
Imports System.Runtime.InteropServices

<ComClass(RouteOptions.ClassId, RouteOptions.InterfaceId, RouteOptions.EventsId)> _
<Serializable()> _
<ComVisible(True)> _
Public Class RouteOptions

    Public Const ClassId As String = "92e85bce-f9de-4c24-9d80-6821c1efd18e"
    Public Const InterfaceId As String = "f66f611b-c12e-4056-9eb6-58815d22b7fe"
    Public Const EventsId As String = "4b77b80b-ba35-4c43-86c7-84456c73d52e"

    ''' <summary>
    ''' DistanceUnit and OptimizeRoute start at their enums' zero value; only the vehicle type gets
    ''' an explicit default in the constructor.
    ''' </summary>
    Private _distanceUnit As DistanceUnit
    Private _optimizeRoute As OptimizeRoute
    Private _vehicleType As VehicleType

    Public Property DistanceUnit As DistanceUnit
        Get
            Return _distanceUnit
        End Get
        Set(ByVal value As DistanceUnit)
            _distanceUnit = value
        End Set
    End Property

    Public Property OptimizeRoute As OptimizeRoute
        Get
            Return _optimizeRoute
        End Get
        Set(ByVal value As OptimizeRoute)
            _optimizeRoute = value
        End Set
    End Property

    Public Property VehicleType As VehicleType
        Get
            Return _vehicleType
        End Get
        Set(ByVal value As VehicleType)
            _vehicleType = value
        End Set
    End Property

    Public Sub New()
        ' Truck is the default, and since only Pedestrian maps to walking, a new options object
        ' routes as driving.
        _vehicleType = VehicleType.Truck
    End Sub

End Class
