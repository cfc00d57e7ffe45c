' Serializable, COM-exposed result of a routing request holding only the itinerary;
' BingRestProvider leaves Itinerary Nothing when the service returns no route resource.
Imports System.Runtime.InteropServices

<ComClass(Route.ClassId, Route.InterfaceId, Route.EventsId)> _
<Serializable()> _
<ComVisible(True)> _
Public Class Route

    Public Const ClassId As String = "fa8562a7-1d90-4f21-a71e-5b98e27e9f63"
    Public Const InterfaceId As String = "705a7460-68c9-4449-a2f1-7bf153480df1"
    Public Const EventsId As String = "9b89f21f-1d50-419b-85a6-6d2c7f039879"

    Private itineraryField As RouteItinerary

    Public Property Itinerary As RouteItinerary
        Get
            Return itineraryField
        End Get
        Set(ByVal value As RouteItinerary)
            itineraryField = value
        End Set
    End Property

    Public Sub New()

    End Sub

End Class
