' Geocodes free-text addresses and plans driving routes through the Bing SOAP geocode and route
' services, and converts their replies into the shared FindResults and Route types. GeocodeAddress
' sends one request and passes any non-empty reply to GetFindResultsFromGeocodeResponse, which
' turns each candidate's confidence into a numeric score. GetRoute turns each input string into a
' waypoint, either by reading it as a latitude,longitude pair or by calling GeocodeAddress and
' keeping only a single high-scoring match. It then sends one route request and converts the reply
' with GetRouteFromRouteResponse, which uses getAction for each maneuver. Both service calls
' return Nothing on any failure.
Imports BeaconGeocode.BingSoapGeocoder
Imports BeaconGeocode.BingSoapRouting
Imports System.Text.RegularExpressions

Friend Class BingSoapProvider
    Inherits BaseGeocoder

    Friend Const BingSoapServiceId As String = "BingSoap"
    ''' <summary>
    ''' Anchored only at the start, so trailing text after the longitude still matches. Only digits,
    ''' dots and minus signs are captured, so an exponent or a plus sign makes the input go to the
    ''' geocoder instead, as does a capture that is not a number, such as a house-number range.
    ''' </summary>
    Const latLongRegex As String = "^\s*(?'lat'[\d.-]+)\s*,\s*(?'long'[\d.-]+)"
    ''' <summary>
    ''' Group names used to read the captures of latLongRegex in GetRoute; they must match the names
    ''' written inside the pattern.
    ''' </summary>
    Const latGroupName As String = "lat"
    Const longGroupName As String = "long"

    ''' <summary>
    ''' Returns Nothing both when the service call throws and when it finds no match. A non-empty
    ''' reply is converted with every candidate kept, whatever its confidence.
    ''' </summary>
    Public Overrides Function GeocodeAddress(ByVal address As String) As FindResults
        Dim find As FindResults
        Dim broker As GeocodeRequest
        Dim geocoder As GeocodeServiceClient
        Dim response As GeocodeResponse

        broker = New GeocodeRequest()
        broker.Credentials = New BingSoapGeocoder.Credentials()
        ' The account's ServicePassword is sent as the application id; no user name is used by
        ' this provider.
        broker.Credentials.ApplicationId = GeocoderAccount.ServicePassword
        broker.Query = address

        geocoder = New GeocodeServiceClient()
        response = Nothing
        Try
            ' Close runs only after a successful call. On any exception the client is aborted
            ' instead and the exception is dropped, so the method returns Nothing.
            response = geocoder.Geocode(broker)
            geocoder.Close()
        Catch ex As Exception
            geocoder.Abort()
            response = Nothing
        End Try

        find = Nothing
        If ((Not (response) Is Nothing) _
                    AndAlso (response.Results.Count > 0)) Then
            find = GetFindResultsFromGeocodeResponse(response)
        End If
        Return find
    End Function

    ''' <summary>
    ''' Maps each Bing result to a FindResult, copying the address fields across (Locality becomes
    ''' PrimaryCity, PostalTown becomes SecondaryCity, AdminDistrict becomes Subdivision). The
    ''' coordinates come from the first entry of Locations. Throws on a Nothing reply and returns
    ''' Nothing for an empty result list.
    ''' </summary>
    Private Function GetFindResultsFromGeocodeResponse(ByVal geocodeResp As GeocodeResponse) As FindResults
        Dim find As FindResults
        Dim list As System.Collections.Generic.List(Of FindResult)

        If (geocodeResp Is Nothing) Then
            Throw New ArgumentNullException("geocodeResp")
        End If

        find = Nothing
        If (geocodeResp.Results.Count > 0) Then
            find = New FindResults()
            ' NumberFound is the count of results in this reply; StartIndex and TopScore are left
            ' unset.
            find.NumberFound = geocodeResp.Results.Count
            list = New System.Collections.Generic.List(Of FindResult)
            ' Confidence becomes the score: High gives 1, Medium 0.5, Low 0.1, and any other value
            ' 0. For example, a Medium match scores 0.5, which GetRoute's 0.95 cutoff rejects, so
            ' only High matches become route waypoints. Each result needs at least one entry in
            ' Locations.
            list.AddRange(geocodeResp.Results.Select(Function(res) New FindResult() With _
                    {.FoundLocation = New Location() With _
                    {.Address = New Address() With {.AddressLine = res.Address.AddressLine, _
                    .PrimaryCity = res.Address.Locality, _
                    .SecondaryCity = res.Address.PostalTown, _
                    .Subdivision = res.Address.AdminDistrict, _
                    .PostalCode = res.Address.PostalCode, _
                    .CountryRegion = res.Address.CountryRegion, _
                    .FormattedAddress = res.Address.FormattedAddress}, _
                    .LatLong = New LatLong() With {.Latitude = res.Locations(0).Latitude, _
                     .Longitude = res.Locations(0).Longitude}}, _
                    .Score = If((res.Confidence = BingSoapGeocoder.Confidence.High), 1, (If((res.Confidence = BingSoapGeocoder.Confidence.Medium), 0.5, (If((res.Confidence = BingSoapGeocoder.Confidence.Low), 0.1, 0)))))}))
            find.Results = list.ToArray()
        End If
        Return find
    End Function

    ''' <summary>
    ''' Builds one route request from all addresses, in order and one waypoint per address. Returns
    ''' Nothing when the route service throws or gives no result. routeOptions is only read.
    ''' </summary>
    Public Overrides Function GetRoute(ByVal addresses() As String, ByRef routeOptions As RouteOptions) As Route
        Dim rte As Route
        Dim req As RouteRequest
        Dim bingOptions As BingSoapRouting.RouteOptions
        Dim profile As BingSoapRouting.UserProfile
        Dim wayPoints As System.Collections.Generic.List(Of BingSoapRouting.Waypoint)
        Dim client As RouteServiceClient
        Dim response As RouteResponse
        Dim waypoint As BingSoapRouting.Waypoint
        Dim find As FindResults
        Dim m As Match
        Dim lat As Double
        Dim lon As Double

        req = New RouteRequest()
        req.Credentials = New BingSoapRouting.Credentials()
        req.Credentials.ApplicationId = GeocoderAccount.ServicePassword

        bingOptions = New BingSoapRouting.RouteOptions()
        ' Travel mode is always driving. An OptimizeRoute value other than Quickest or Shortest
        ' leaves Optimization unset on the request.
        bingOptions.Mode = TravelMode.Driving
        Select Case routeOptions.OptimizeRoute
            Case OptimizeRoute.Quickest
                bingOptions.Optimization = RouteOptimization.MinimizeTime
            Case OptimizeRoute.Shortest
                bingOptions.Optimization = RouteOptimization.MinimizeDistance
        End Select
        req.Options = bingOptions

        profile = New BingSoapRouting.UserProfile()
        ' Likewise, a unit other than Kilometer or Mile leaves DistanceUnit unset on the profile.
        Select Case routeOptions.DistanceUnit
            Case DistanceUnit.Kilometer
                profile.DistanceUnit = BingSoapRouting.DistanceUnit.Kilometer
            Case DistanceUnit.Mile
                profile.DistanceUnit = BingSoapRouting.DistanceUnit.Mile
        End Select
        req.UserProfile = profile

        wayPoints = New System.Collections.Generic.List(Of BingSoapRouting.Waypoint)
        ' With an empty address array no waypoints are built, and the request is still sent with
        ' an empty waypoint array.
        If (addresses.Count() > 0) Then
            For Each address As String In addresses
                waypoint = New BingSoapRouting.Waypoint()
                ' Text such as "47.6,-122.3 home" matches, so 47.6 and -122.3 are used directly
                ' without calling the geocoder. No range check is made on either value.
                m = Regex.Match(address, latLongRegex)
                If ((Not (m) Is Nothing) _
                            AndAlso m.Success _
                            AndAlso Double.TryParse(m.Groups(latGroupName).Value, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, lat) _
                            AndAlso Double.TryParse(m.Groups(longGroupName).Value, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, lon)) Then
                    waypoint.Location = New BingSoapRouting.Location() With _
                            {.Latitude = lat, 
                              .Longitude = lon}
                Else
                    ' Each address that is not read as coordinates costs a separate geocode call,
                    ' made one after another before the route request.
                    find = GeocodeAddress(address)
                    ' Only a reply with exactly one result scoring at least 0.95 is used, which
                    ' after the confidence mapping means a single High match. Otherwise the
                    ' waypoint keeps no location or description but is still added, so the
                    ' waypoint count always equals the address count.
                    If ((Not (find) Is Nothing) _
                                AndAlso ((find.Results.Count > 0) _
                                AndAlso ((find.Results.Count = 1) _
                                AndAlso (find.Results(0).Score >= 0.95)))) Then
                        waypoint.Description = find.Results(0).FoundLocation.Address.FormattedAddress
                        waypoint.Location = New BingSoapRouting.Location() With _
                                {.Latitude = find.Results(0).FoundLocation.LatLong.Latitude, _
                                 .Longitude = find.Results(0).FoundLocation.LatLong.Longitude}
                    End If
                End If
                wayPoints.Add(waypoint)
            Next
        End If
        req.Waypoints = wayPoints.ToArray()

        client = New RouteServiceClient()
        response = Nothing
        Try
            ' Same handling as in GeocodeAddress: any exception aborts the client and leads to a
            ' Nothing route.
            response = client.CalculateRoute(req)
            client.Close()
        Catch ex As Exception
            client.Abort()
            response = Nothing
        End Try

        rte = Nothing
        If ((Not (response) Is Nothing) _
                    AndAlso (Not (response.Result) Is Nothing)) Then
            rte = GetRouteFromRouteResponse(response)
        End If
        Return rte
    End Function

    ''' <summary>
    ''' Copies the overall distance and time, then makes one Segment per leg and one Direction per
    ''' itinerary item within that leg, keeping the service's order. TripTime and segment waypoints
    ''' are not filled here. Throws on a Nothing reply.
    ''' </summary>
    Private Function GetRouteFromRouteResponse(ByVal routeResp As RouteResponse) As Route
        Dim rte As Route

        If (routeResp Is Nothing) Then
            Throw New ArgumentNullException("routeResp")
        End If

        rte = Nothing
        If (Not (routeResp.Result) Is Nothing) Then
            rte = New Route()
            rte.Itinerary = New RouteItinerary()
            rte.Itinerary.Distance = routeResp.Result.Summary.Distance
            rte.Itinerary.DrivingTime = routeResp.Result.Summary.TimeInSeconds

            Dim segments As New System.Collections.Generic.List(Of Segment)
            segments.AddRange(routeResp.Result.Legs.Select(Function(leg) New Segment With {
                                                               .Distance = leg.Summary.Distance,
                                                               .DrivingTime = leg.Summary.TimeInSeconds,
                                                               .Directions = leg.Itinerary.Select(Function(itin) New Direction() With {
                                                                                                                              .Action = getAction(itin.ManeuverType),
                                                                                                                              .Distance = itin.Summary.Distance,
                                                                                                                              .Duration = itin.Summary.TimeInSeconds,
                                                                                                                              .Instruction = itin.Text,
                                                                                                                              .LatLong = New LatLong With {.Latitude = itin.Location.Latitude, .Longitude = itin.Location.Longitude}
                                                                                                                          }).ToArray()
                                                           }))
            rte.Itinerary.Segments = segments.ToArray()
        End If


        Return rte
    End Function

    ''' <summary>
    ''' Translates a Bing maneuver into the shared DirectionAction. All three roundabout maneuvers
    ''' collapse into TakeRoundabout. KeepToStayLeft and KeepLeft both give KeepLeft, and likewise
    ''' for right. The listed compound, ramp and intermediate-stop maneuvers, like any unlisted
    ''' value, give Other.
    ''' </summary>
    Private Function getAction(ByVal maneuverType As ManeuverType) As DirectionAction
        Select Case maneuverType
            Case ManeuverType.DepartStart
                Return DirectionAction.Depart
            Case ManeuverType.ArriveFinish
                Return DirectionAction.Arrive
            Case ManeuverType.TurnLeft
                Return DirectionAction.TurnLeft
            Case ManeuverType.TurnRight
                Return DirectionAction.TurnRight
            Case ManeuverType.BearLeft
                Return DirectionAction.BearLeft
            Case ManeuverType.BearRight
                Return DirectionAction.BearRight
            Case ManeuverType.Merge
                Return DirectionAction.Merge
            Case ManeuverType.Continue
                Return DirectionAction.Continue
            Case ManeuverType.TurnBack
                Return DirectionAction.TurnBack
            Case ManeuverType.EnterRoundabout, ManeuverType.ExitRoundabout, ManeuverType.EnterThenExitRoundabout
                Return DirectionAction.TakeRoundabout
            Case ManeuverType.RoadNameChange
                Return DirectionAction.NameChange
            Case ManeuverType.TurnLeftThenTurnLeft
                Return DirectionAction.LeftLeft
            Case ManeuverType.TurnLeftThenTurnRight
                Return DirectionAction.LeftRight
            Case ManeuverType.TurnRightThenTurnLeft
                Return DirectionAction.RightLeft
            Case ManeuverType.TurnRightThenTurnRight
                Return DirectionAction.RightRight
            Case ManeuverType.TakeRampLeft
                Return DirectionAction.TakeRampLeft
            Case ManeuverType.TakeRampRight
                Return DirectionAction.TakeRampRight
            Case ManeuverType.KeepStraight
                Return DirectionAction.KeepStraight
            Case ManeuverType.KeepToStayLeft, ManeuverType.KeepLeft
                Return DirectionAction.KeepLeft
            Case ManeuverType.KeepToStayRight, ManeuverType.KeepRight
                Return DirectionAction.KeepRight
            Case ManeuverType.DepartIntermediateStop, ManeuverType.DepartIntermediateStopReturning, ManeuverType.ArriveIntermediateStop, ManeuverType.UTurn, ManeuverType.TurnToStayRight, ManeuverType.KeepToStayStraight, ManeuverType.Take, ManeuverType.TakeRampStraight, ManeuverType.KeepOnrampRight, ManeuverType.KeepOnrampStraight, ManeuverType.TurnRightThenBearRight, ManeuverType.TurnRightThenBearLeft, ManeuverType.TurnLeftThenBearLeft, ManeuverType.BearRightThenTurnRight, ManeuverType.BearRightThenTurnLeft, ManeuverType.BearRightThenBearRight, ManeuverType.BearRightThenBearLeft, ManeuverType.BearLeftThenTurnLeft, ManeuverType.BearLeftThenTurnRight, ManeuverType.BearLeftThenBearRight, ManeuverType.BearLeftThenBearLeft, ManeuverType.RampThenHighwayRight, ManeuverType.RampThenHighwayLeft, ManeuverType.RampToHighwayStraight
                Return DirectionAction.Other
            Case Else
                Return DirectionAction.Other
        End Select
    End Function

End Class
