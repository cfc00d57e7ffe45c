' One route leg with its own totals and ordered turn-by-turn directions, exposed to COM and
' serialization clients as plain stored values.
Imports System.Runtime.InteropServices

<ComClass(Segment.ClassId, Segment.InterfaceId, Segment.EventsId)> _
<Serializable()> _
<ComVisible(True)> _
Public Class Segment

    Public Const ClassId As String = "4292e0f5-24e1-46f8-887e-a24506020b4c"
    Public Const InterfaceId As String = "d1d8138a-87f7-4d18-ad5b-cc6770a2d43c"
    Public Const EventsId As String = "4af5274a-e7bd-4538-9b96-d48480a3a772"

    ''' <summary>
    ''' BingRestProvider does not fill Waypoint or TripTime, so for its results they stay Nothing
    ''' and 0.
    ''' </summary>
    Private waypointField As Waypoint
    Private directionsField() As Direction
    Private tripTimeField As Long
    Private drivingTimeField As Long
    Private distanceField As Double

    Public Property Waypoint As Waypoint
        Get
            Return waypointField
        End Get
        Set(ByVal value As Waypoint)
            waypointField = value
        End Set
    End Property

    ''' <summary>
    ''' Directions keep the order of the service's itinerary items; each carries distance, duration,
    ''' instruction text, mapped action and maneuver point.
    ''' </summary>
    Public Property Directions As Direction()
        Get
            Return directionsField
        End Get
        Set(ByVal value As Direction())
            directionsField = value
        End Set
    End Property

    Public Property TripTime As Long
        Get
            Return tripTimeField
        End Get
        Set(ByVal value As Long)
            tripTimeField = value
        End Set
    End Property

    Public Property DrivingTime As Long
        Get
            Return drivingTimeField
        End Get
        Set(ByVal value As Long)
            drivingTimeField = value
        End Set
    End Property

    ''' <summary>
    ''' Distance and DrivingTime are copied from this leg's own reported values.
    ''' </summary>
    Public Property Distance As Double
        Get
            Return distanceField
        End Get
        Set(ByVal value As Double)
            distanceField = value
        End Set
    End Property

    Public Sub New()

    End Sub

End Class
