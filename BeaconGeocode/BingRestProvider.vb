' Implements both provider operations against a REST service whose URL templates come from
' application settings, with the account's ServicePassword as the key argument. Each call builds a
' URL, issues a blocking HTTP GET, deserializes the XML body into BingRest.Response and maps it
' into this library's FindResults or Route objects. GeocodeAddress lets request and parse errors
' reach the caller, while GetRoute catches any exception raised after its URL is built and returns
' Nothing. GeocoderAccount must be set before either call, because URL building reads its
' ServicePassword.
Imports System.IO
Imports System.Xml.Serialization
Imports System.Linq
Imports System.Net

Friend Class BingRestProvider
    Inherits BaseGeocoder

    ''' <summary>
    ''' Geocoder.GetGeocoder matches GeocoderAccount.ServiceId against this value to choose this
    ''' provider.
    ''' </summary>
    Friend Const BingRestServiceId = "BingRest"

    Public Overrides Function GeocodeAddress(ByVal address As String) As FindResults
        Dim results = New FindResults()
        ' The address is percent-escaped so spaces, commas or ampersands cannot break the query
        ' string; the settings template takes the address as {0} and the key as {1}.
        Dim url As String = String.Format(My.Settings.BingRestGeoCodeUrl, Uri.EscapeDataString(address), Me.GeocoderAccount.ServicePassword)
        Dim request As HttpWebRequest = WebRequest.Create(url)

        Dim xs As New XmlSerializer(GetType(BingRest.Response))
        Dim response As BingRest.Response = Nothing
        Dim findResults = New List(Of FindResult)()

        ' GetResponse throws a WebException for an error HTTP status, which propagates from here;
        ' the Using closes the stream once deserialization is done.
        Using stream As Stream = request.GetResponse().GetResponseStream()
            response = DirectCast(xs.Deserialize(stream), BingRest.Response)
        End Using

        For Each resourceSet As BingRest.ResourceSet In response.ResourceSets
            ' NumberFound sums the service's estimated totals over all resource sets, so it can
            ' differ from the count of results actually mapped below.
            results.NumberFound += resourceSet.EstimatedTotal
            ' Only resources whose runtime type is exactly BingRest.Location are kept; each is
            ' flattened into Address and LatLong, with AdminDistrict2 as County, Locality as
            ' PrimaryCity and the location's Name as FormattedAddress.
            findResults.AddRange((From loc As BingRest.Location In resourceSet.Resources
                                  Where loc.GetType() Is GetType(BingRest.Location)
                                  Select Confidence = loc.Confidence, Location = New Location With {.Address = New Address With {.AddressLine = loc.Address.AddressLine, .CountryRegion = loc.Address.CountryRegion, .County = loc.Address.AdminDistrict2, .FormattedAddress = loc.Name, .PostalCode = loc.Address.PostalCode, .PrimaryCity = loc.Address.Locality, .Subdivision = loc.Address.AdminDistrict}, .LatLong = New LatLong With {.Latitude = loc.Point.Latitude, .Longitude = loc.Point.Longitude}}
                                  Select New FindResult With {.FoundLocation = Location, .Score = getScore(Confidence)}).ToList())

        Next
        ' When no resource set yields a location, Results is an empty array rather than Nothing.
        results.Results = findResults.ToArray()
        Return results
    End Function

    ''' <summary>
    ''' The URL is built before the Try, so an exception from createRoutingUrl reaches the caller,
    ''' whereas request, parsing or mapping failures return Nothing.
    ''' </summary>
    Public Overrides Function GetRoute(ByVal addresses() As String, ByRef routeOptions As RouteOptions) As Route
        Dim route = New Route()
        Dim url As String = createRoutingUrl(addresses, routeOptions)
        Try

            Dim request As HttpWebRequest = WebRequest.Create(url)
            Dim xs As New XmlSerializer(GetType(BingRest.Response))
            Dim response As BingRest.Response = Nothing
            Dim BingRoute As BingRest.Route = Nothing

            Using stream As Stream = request.GetResponse().GetResponseStream()
                response = DirectCast(xs.Deserialize(stream), BingRest.Response)
            End Using

            ' Only the first resource of the first set is used; with no resources the returned
            ' Route keeps a Nothing Itinerary, and if that resource is not a BingRest.Route the
            ' DirectCast throws and the Catch returns Nothing.
            If response.ResourceSets.Length > 0 AndAlso response.ResourceSets.First().Resources.Count() > 0 Then
                BingRoute = DirectCast(response.ResourceSets.First().Resources.First(), BingRest.Route)
            End If

            If BingRoute IsNot Nothing Then
                route.Itinerary = New RouteItinerary()
                route.Itinerary.Distance = BingRoute.TravelDistance
                route.Itinerary.DrivingTime = BingRoute.TravelDuration
                ' Each route leg becomes a Segment and each of its itinerary items a Direction,
                ' keeping the service's order; TripTime and Segment.Waypoint are not set here.
                route.Itinerary.Segments = BingRoute.RouteLeg.Select(Function(legs) New Segment With {.Distance = legs.TravelDistance, .DrivingTime = legs.TravelDuration, .Directions = legs.ItineraryItem.Select(Function(i) New Direction With {.Distance = i.TravelDistance, .Duration = i.TravelDuration, .Instruction = i.Instruction.Value, .Action = getAction(i.Instruction.maneuverType), .LatLong = New LatLong With {.Latitude = i.ManeuverPoint.Latitude, .Longitude = i.ManeuverPoint.Longitude}}).ToArray()}).ToArray()
            End If

        Catch ex As Exception
            route = Nothing
        End Try
        Return route
    End Function

    Private Function createRoutingUrl(ByVal addresses() As String, ByVal options As RouteOptions) As String
        ' Any vehicle type but Pedestrian, including the Truck default, is sent as Driving; any
        ' optimize value but Shortest sends time, and any unit but Kilometer sends mi.
        Dim vehicle As String = If((options.VehicleType = VehicleType.Pedestrian), "Walking", "Driving")
        Dim optimize As String = If((options.OptimizeRoute = OptimizeRoute.Shortest), "distance", "time")
        Dim distanceUnit As String = If((options.DistanceUnit = BeaconGeocode.DistanceUnit.Kilometer), "km", "mi")


        Dim routingUrl As String = String.Empty
        ' Example: addresses {"A St", "B Ave"} build "wp.0=A%20St&wp.1=B%20Ave&", and the trailing
        ' ampersand is trimmed next; an empty array leaves an empty string.
        For x As Integer = 0 To addresses.Length - 1
            routingUrl += String.Format("wp.{0}={1}&", x, Uri.EscapeDataString(addresses(x)))
        Next
        routingUrl = routingUrl.TrimEnd("&"c)

        ' Template placeholders: {0} vehicle, {1} waypoint query, {2} optimize, {3} distance unit,
        ' {4} key.
        Return String.Format(My.Settings.BingRestRoutingUrl, vehicle, routingUrl, optimize, distanceUnit, Me.GeocoderAccount.ServicePassword)
    End Function

    ''' <summary>
    ''' Maps the three confidence levels to a score between 0 and 1, High 1.0, Medium 0.5, Low 0.1;
    ''' any other value scores 0.
    ''' </summary>
    Private Function getScore(ByVal confidence As BingRest.Confidence) As Double
        Select Case confidence
            Case BingRest.Confidence.High
                Return 1.0
            Case BingRest.Confidence.Medium
                Return 0.5
            Case BingRest.Confidence.Low
                Return 0.1
            Case Else
                Return 0.0
        End Select
    End Function

    ''' <summary>
    ''' Unrecognized maneuver types return Other.
    ''' </summary>
    Private Function getAction(ByVal maneuverType As String) As DirectionAction
        ' Paired names such as KeepToStayRight and KeepRight map to the same action, so callers
        ' cannot tell them apart.
        Select Case maneuverType
            Case "DepartStart"
                Return DirectionAction.Depart
            Case "TurnRight"
                Return DirectionAction.TurnRight
            Case "TurnLeft"
                Return DirectionAction.TurnLeft
            Case "RoadNameChange"
                Return DirectionAction.NameChange
            Case "KeepToStayRight", "KeepRight"
                Return DirectionAction.KeepRight
            Case "KeepToStayLeft", "KeepLeft"
                Return DirectionAction.KeepLeft
            Case "TurnLeftThenBearRight"
                Return DirectionAction.LeftRight
            Case "TurnRightThenBearLeft"
                Return DirectionAction.RightLeft
            Case "ArriveFinish"
                Return DirectionAction.Arrive
            Case Else
                Return DirectionAction.Other
        End Select
    End Function
End Class
