' Holds a whole route's totals and its ordered segments for COM and serialization clients, as
' plain stored values with no computation or validation.
Imports System.Runtime.InteropServices

<ComClass(RouteItinerary.ClassId, RouteItinerary.InterfaceId, RouteItinerary.EventsId)> _
<Serializable()> _
<ComVisible(True)> _
Public Class RouteItinerary

    Public Const ClassId As String = "3a76c51b-d91d-4440-9c9c-6e042e3ec44b"
    Public Const InterfaceId As String = "dd5d6712-81d0-4837-b304-844c1280794c"
    Public Const EventsId As String = "d9b26b50-66a3-46d6-8d4c-8c54f5c177fb"

    Private segmentsField() As Segment
    ''' <summary>
    ''' TripTime stays 0 for BingRestProvider results, which set only Distance, DrivingTime and
    ''' Segments.
    ''' </summary>
    Private tripTimeField As Long
    Private drivingTimeField As Long
    Private distanceField As Double

    Public Property Segments As Segment()
        Get
            Return segmentsField
        End Get
        Set(ByVal value As Segment())
            segmentsField = value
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

    ''' <summary>
    ''' DrivingTime is copied from the service's travel duration without unit conversion.
    ''' </summary>
    Public Property DrivingTime As Long
        Get
            Return drivingTimeField
        End Get
        Set(ByVal value As Long)
            drivingTimeField = value
        End Set
    End Property

    ''' <summary>
    ''' Distance is copied as reported for the unit requested through RouteOptions.DistanceUnit.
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
