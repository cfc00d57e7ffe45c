''' <summary>
''' Geocodes addresses and calculates routes through the MapPoint find and route SOAP services, and
''' converts their replies into the shared FindResults and Route types. Both service proxies, and
''' the network credential built from GeocoderAccount, are created on first use and cached on the
''' instance, so the account must be set before the first call. GeocodeAddress and GetRoute share
''' GetMapPointFindResults, which turns any service exception into an empty result object. GetRoute
''' resolves each string to a location and builds one segment per address. Its reply is then copied
''' by a chain of converters that each return Nothing for Nothing input.
''' </summary>
Friend Class MapPointProvider
    Inherits BaseGeocoder

    Friend Const MapPointServiceId As String = "MapPoint"
    ''' <summary>
    ''' Filled on first use by the properties below and kept for the life of the instance. Once set,
    ''' later changes to GeocoderAccount are not picked up.
    ''' </summary>
    Dim _credentials As System.Net.NetworkCredential
    Dim _findService As MapPointv4.FindServiceSoap
    Dim _routeService As MapPointv4.RouteServiceSoap

#Region "Webservice Properties"
    ''' <summary>
    ''' Builds the credential from the account's user name and password on first read. Throws a
    ''' plain Exception when no account is set.
    ''' </summary>
    Private ReadOnly Property Credentials As System.Net.NetworkCredential
        Get
            If (_credentials Is Nothing) Then
                If (GeocoderAccount IsNot Nothing) Then
                    _credentials = New System.Net.NetworkCredential(GeocoderAccount.ServiceUserName, GeocoderAccount.ServicePassword)
                Else
                    Throw New Exception("GeocoderAccount is required")
                End If
            End If
            Return _credentials
        End Get
    End Property

    ''' <summary>
    ''' Created once and reused. PreAuthenticate makes the proxy send the credential with the first
    ''' request instead of waiting for an authentication challenge. The custom log entry from
    ''' settings is attached to every find request.
    ''' </summary>
    Private ReadOnly Property FindService As MapPointv4.FindServiceSoap
        Get
            If (_findService Is Nothing) Then
                _findService = New MapPointv4.FindServiceSoap()
                _findService.Credentials = Credentials
                _findService.PreAuthenticate = True
                Dim cih As New MapPointv4.CustomerInfoFindHeader()
                cih.CustomLogEntry = My.Settings.LogEntryId
                _findService.CustomerInfoFindHeaderValue = cih
            End If
            Return _findService
        End Get
    End Property

    ''' <summary>
    ''' Created once, like FindService. Its user-info header starts with miles and empty culture and
    ''' context objects. GetMapPointRoute overwrites the unit on this cached header before each
    ''' calculation.
    ''' </summary>
    Private ReadOnly Property RouteService As MapPointv4.RouteServiceSoap
        Get
            If (_routeService Is Nothing) Then
                _routeService = New MapPointv4.RouteServiceSoap()
                _routeService.Credentials = Credentials
                _routeService.PreAuthenticate = True
                Dim uih As New MapPointv4.UserInfoRouteHeader
                uih.Culture = New MapPointv4.CultureInfo
                uih.Context = New MapPointv4.CountryRegionContext
                uih.DefaultDistanceUnit = MapPointv4.DistanceUnit.Mile
                _routeService.UserInfoRouteHeaderValue = uih

                Dim cih As New MapPointv4.CustomerInfoRouteHeader()
                cih.CustomLogEntry = My.Settings.LogEntryId
                _routeService.CustomerInfoRouteHeaderValue = cih
            End If
            Return _routeService
        End Get
    End Property

#End Region

#Region "Geocode"
    ''' <summary>
    ''' Passes a threshold score of 0 with the request and converts whatever comes back. A failed
    ''' call yields an empty result object rather than Nothing, so this method then still returns a
    ''' FindResults object.
    ''' </summary>
    Public Overrides Function GeocodeAddress(ByVal address As String) As FindResults
        Dim findOptions As New MapPointv4.FindOptions
        findOptions.ThresholdScore = 0
        Return GetFindResultsFromMapPointFindResults(GetMapPointFindResults(address, findOptions))
    End Function

    ''' <summary>
    ''' Sends the whole address as one FormattedAddress, leaving its parsing to the service. Any
    ''' exception is swallowed and replaced by a new FindResults object, so this method does not
    ''' return Nothing on failure. Callers check its Results for Nothing instead.
    ''' </summary>
    Private Function GetMapPointFindResults(ByVal address As String, ByRef findOptions As MapPointv4.FindOptions) As MapPointv4.FindResults
        Dim findSpec As New MapPointv4.FindAddressSpecification
        findSpec.InputAddress = New MapPointv4.Address() With {.FormattedAddress = address}
        findSpec.DataSourceName = My.Settings.DataSourceName
        findSpec.Options = findOptions
        Dim findResults As MapPointv4.FindResults
        Try
            findResults = FindService.FindAddress(findSpec)
        Catch ex As Exception
            findResults = New MapPointv4.FindResults()
        End Try

        Return findResults
    End Function

    ''' <summary>
    ''' Copies NumberFound, StartIndex and TopScore as reported and converts each result in order.
    ''' When the service gave no Results array, Results stays unset even though NumberFound is
    ''' copied.
    ''' </summary>
    Private Function GetFindResultsFromMapPointFindResults(ByRef mapPointFindResults As MapPointv4.FindResults) As FindResults
        Dim findResults As FindResults = Nothing
        If (mapPointFindResults IsNot Nothing) Then
            findResults = New FindResults()
            With findResults
                .NumberFound = mapPointFindResults.NumberFound
                .StartIndex = mapPointFindResults.StartIndex
                .TopScore = mapPointFindResults.TopScore
                If (mapPointFindResults.Results IsNot Nothing) Then
                    Dim findResultList As New List(Of FindResult)
                    For Each findResult As MapPointv4.FindResult In mapPointFindResults.Results
                        findResultList.Add(GetFindResultFromMapPointFindResult(findResult))
                    Next
                    .Results = findResultList.ToArray
                End If
            End With
        End If
        Return findResults
    End Function

    ''' <summary>
    ''' A Nothing entry in the MapPoint array becomes a Nothing entry in the output, so positions
    ''' line up with the source.
    ''' </summary>
    Private Function GetFindResultFromMapPointFindResult(ByRef mapPointFindResult As MapPointv4.FindResult) As FindResult
        Dim findResult As FindResult = Nothing
        If (mapPointFindResult IsNot Nothing) Then
            findResult = New FindResult()
            With findResult
                .Score = mapPointFindResult.Score
                .FoundLocation = GetLocationFromMapPointLocation(mapPointFindResult.FoundLocation)
            End With
        End If
        Return findResult
    End Function

    ''' <summary>
    ''' Used by both geocoding and route conversion. LatLong and Address are converted separately,
    ''' so either can be Nothing while the other is set.
    ''' </summary>
    Private Function GetLocationFromMapPointLocation(ByRef mapPointLocation As MapPointv4.Location) As Location
        Dim location As Location = Nothing
        If (mapPointLocation IsNot Nothing) Then
            location = New Location()
            With location
                .LatLong = GetLatLongFromMapPointLatLong(mapPointLocation.LatLong)
                If (mapPointLocation.Address IsNot Nothing) Then
                    .Address = New Address()
                    With .Address
                        .AddressLine = mapPointLocation.Address.AddressLine
                        .PrimaryCity = mapPointLocation.Address.PrimaryCity
                        .SecondaryCity = mapPointLocation.Address.SecondaryCity
                        .Subdivision = mapPointLocation.Address.Subdivision
                        .PostalCode = mapPointLocation.Address.PostalCode
                        .CountryRegion = mapPointLocation.Address.CountryRegion
                        .FormattedAddress = mapPointLocation.Address.FormattedAddress
                    End With
                End If
            End With
        End If
        Return location
    End Function

    Private Function GetLatLongFromMapPointLatLong(ByRef mapPointLatLong As MapPointv4.LatLong) As LatLong
        Dim latLong As LatLong = Nothing
        If (mapPointLatLong IsNot Nothing) Then
            latLong = New LatLong()
            latLong.Latitude = mapPointLatLong.Latitude
            latLong.Longitude = mapPointLatLong.Longitude
        End If
        Return latLong
    End Function
#End Region

#Region "Route"
    ''' <summary>
    ''' Every address is resolved in order before the route call. The loop exits at the first
    ''' address that cannot be resolved, so later ones are not looked up and the method returns
    ''' Nothing. An empty array leaves allLocationsFound True and sends a route request with no
    ''' segments.
    ''' </summary>
    Public Overrides Function GetRoute(ByVal addresses() As String, ByRef routeOptions As RouteOptions) As Route
        Dim route As Route = Nothing
        Dim allLocationsFound As Boolean = True
        Dim findOptions As MapPointv4.FindOptions
        Dim segments As New List(Of MapPointv4.SegmentSpecification)
        Dim mpLoc As MapPointv4.Location
        Dim segSpec As MapPointv4.SegmentSpecification
        Dim segOpt As MapPointv4.SegmentOptions

        findOptions = New MapPointv4.FindOptions
        findOptions.ThresholdScore = 0

        ' One SegmentOptions instance is shared by every segment. The OptimizeRoute value is
        ' assigned straight across, so its underlying number carries into the MapPoint preference.
        segOpt = New MapPointv4.SegmentOptions
        segOpt.Preference = routeOptions.OptimizeRoute

        For Each location As String In addresses
            mpLoc = GetSingleMapPointLocationFromString(location, findOptions)
            If (mpLoc IsNot Nothing) Then
                segSpec = New MapPointv4.SegmentSpecification
                segSpec.Options = segOpt
                segSpec.Waypoint = New MapPointv4.Waypoint
                segSpec.Waypoint.Location = mpLoc
                segments.Add(segSpec)
            Else
                allLocationsFound = False
                Exit For
            End If
        Next

        If (allLocationsFound) Then

            route = GetRouteFromMapPointRoute(GetMapPointRoute(segments, routeOptions.DistanceUnit))
        End If

        Return route
    End Function

    ''' <summary>
    ''' routeSegments is only read. The shared distance unit is likewise assigned by underlying
    ''' number. A failed calculation is swallowed and replaced by an empty Route, which
    ''' GetRouteFromMapPointRoute still turns into a Route object.
    ''' </summary>
    Private Function GetMapPointRoute(ByRef routeSegments As List(Of MapPointv4.SegmentSpecification), ByVal distanceUnit As DistanceUnit) As MapPointv4.Route
        Dim routeSpec As MapPointv4.RouteSpecification
        Dim route As MapPointv4.Route

        routeSpec = New MapPointv4.RouteSpecification
        With routeSpec
            .DataSourceName = My.Settings.DataSourceName
            .Segments = routeSegments.ToArray
        End With

        ' The header object lives on the cached RouteService, so the unit must be set before every
        ' call, or the previous call's unit would be used.
        RouteService.UserInfoRouteHeaderValue.DefaultDistanceUnit = distanceUnit
        Try
            route = RouteService.CalculateRoute(routeSpec)
        Catch ex As Exception
            route = New MapPointv4.Route
        End Try

        Return route
    End Function

    ''' <summary>
    ''' Coordinates take precedence. Only text that does not parse as a latitude,longitude pair is
    ''' sent to the geocoder.
    ''' </summary>
    Private Function GetSingleMapPointLocationFromString(ByVal locationString As String, _
                                                         ByRef findOptions As MapPointv4.FindOptions) As MapPointv4.Location

        Dim location As MapPointv4.Location = Nothing
        Dim latLong As MapPointv4.LatLong = GetMapPointLatLongFromString(locationString)

        If (latLong IsNot Nothing) Then
            'given coordinates
            location = New MapPointv4.Location
            location.LatLong = latLong
        Else
            'try to geocode
            Dim findResults As MapPointv4.FindResults = GetMapPointFindResults(locationString, findOptions)
            ' The first result is taken whatever its score and however many candidates were found.
            ' The Bing provider, by contrast, needs a single high-scoring match. The Results check
            ' also covers the empty object returned after a failed find call.
            If (findResults.Results IsNot Nothing AndAlso findResults.NumberFound > 0) Then
                'found the location
                location = findResults.Results(0).FoundLocation
            End If
        End If

        Return location
    End Function

    ''' <summary>
    ''' Exactly one comma is required. "47.6, -122.3" gives 47.6 and -122.3, because TryParse
    ''' accepts surrounding spaces and reads the point as the decimal sign in any culture. Text with
    ''' more commas, such as "12 Main St, Springfield, IL", is not split into coordinates and is
    ''' geocoded. No range check is made on the values.
    ''' </summary>
    Private Function GetMapPointLatLongFromString(ByVal latLongString As String) As MapPointv4.LatLong
        Dim latLong As MapPointv4.LatLong = Nothing
        ' latLongString must not be Nothing, since Split is called on it directly.
        Dim latLongParts As String() = latLongString.Split(","c)
        Dim latStr As String
        Dim latValue As Double
        Dim longStr As String
        Dim longValue As Double

        If (latLongParts.Length = 2) Then
            latStr = latLongParts(0)
            longStr = latLongParts(1)
            If (Double.TryParse(latStr, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, latValue) AndAlso Double.TryParse(longStr, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, longValue)) Then
                latLong = New MapPointv4.LatLong()
                latLong.Latitude = latValue
                latLong.Longitude = longValue
            End If
        End If

        Return latLong
    End Function

    ''' <summary>
    ''' Copies the itinerary totals, including TripTime, then each segment with its waypoint and
    ''' directions. Each level is filled only when the MapPoint object has it, so a Route can come
    ''' back with no Itinerary, and a Segment with no Waypoint or Directions.
    ''' </summary>
    Private Function GetRouteFromMapPointRoute(ByRef mapPointRoute As MapPointv4.Route) As Route
        Dim route As Route = Nothing

        If (mapPointRoute IsNot Nothing) Then
            route = New Route()
            If (mapPointRoute.Itinerary IsNot Nothing) Then
                route.Itinerary = New RouteItinerary
                With route.Itinerary
                    .Distance = mapPointRoute.Itinerary.Distance
                    .DrivingTime = mapPointRoute.Itinerary.DrivingTime
                    .TripTime = mapPointRoute.Itinerary.TripTime
                    If (mapPointRoute.Itinerary.Segments IsNot Nothing) Then
                        Dim routeSegments As New List(Of Segment)
                        Dim segment As Segment
                        Dim directions As List(Of Direction)
                        Dim direction As Direction
                        For Each mapPointSegment As MapPointv4.Segment In mapPointRoute.Itinerary.Segments
                            segment = New Segment()
                            With segment
                                .Distance = mapPointSegment.Distance
                                .DrivingTime = mapPointSegment.DrivingTime
                                .TripTime = mapPointSegment.TripTime
                                If (mapPointSegment.Waypoint IsNot Nothing) Then
                                    .Waypoint = New Waypoint
                                    With .Waypoint
                                        .Name = mapPointSegment.Waypoint.Name
                                        .Location = GetLocationFromMapPointLocation(mapPointSegment.Waypoint.Location)
                                    End With
                                End If
                                If (mapPointSegment.Directions IsNot Nothing) Then
                                    directions = New List(Of Direction)
                                    For Each mapPointDirection As MapPointv4.Direction In mapPointSegment.Directions
                                        direction = New Direction
                                        With direction
                                            ' Action and DirectionType are copied straight across,
                                            ' with no translation step like the Bing provider's
                                            ' getAction.
                                            .Action = mapPointDirection.Action
                                            .BearingIntoTurn = mapPointDirection.BearingIntoTurn
                                            .BearingOutOfTurn = mapPointDirection.BearingOutOfTurn
                                            .DirectionType = mapPointDirection.DirectionType
                                            .Distance = mapPointDirection.Distance
                                            .Duration = mapPointDirection.Duration
                                            .FormattedInstruction = mapPointDirection.FormattedInstruction
                                            .ID = mapPointDirection.ID
                                            .Instruction = mapPointDirection.Instruction
                                            ' Converted through the same Nothing-tolerant helper
                                            ' used for found locations, so a missing point gives a
                                            ' Nothing LatLong rather than an exception.
                                            .LatLong = GetLatLongFromMapPointLatLong(mapPointDirection.LatLong)
                                            .Towards = mapPointDirection.Towards
                                        End With
                                        directions.Add(direction)
                                    Next
                                    .Directions = directions.ToArray
                                End If
                            End With
                            routeSegments.Add(segment)
                        Next
                        .Segments = routeSegments.ToArray
                    End If
                End With
            End If
        End If
        Return route
    End Function

#End Region

End Class
