' Adapts a NavTeq geocoding and routing web service to the BaseGeocoder interface, turning
' free-text addresses into FindResults and lists of addresses into a Route. Every address lookup
' goes through NavTeqAddressSearch, which sends a free-text search authenticated with the
' account's service password. Routing first tries to read each address as a "lat,long" pair and
' falls back to that search. Coordinates sent to the service are degrees times 60, and every
' returned coordinate is divided by 60 in getLatLongFromNavTeqCoordinate. Both service clients are
' created on first use and reused for the life of the instance.
Imports System.Net.Security

Partial Friend Class NavTeqProvider
    Inherits BaseGeocoder

    ''' <summary>
    ''' Identifier string for this provider.
    ''' </summary>
    Friend Const NavTeqServiceId As String = "NavTeq"
    ''' <summary>
    ''' Caps the number of alternatives the search service is asked to return.
    ''' </summary>
    Friend Const MaxNumberOfResults As Integer = 10
    Private Const AddressType_City As String = "4"
    Private Const AddressType_District As String = "5"
    Private Const AddressType_Address As String = "6"
    Private Const AddressType_PostalCode As String = "8"

    ''' <summary>
    ''' Left Nothing until FindService is first read, so constructing the provider opens no service
    ''' client.
    ''' </summary>
    Private _findService As BeaconGeocode.NavTeqGeocoder.Map24Geocoder51
    Private ReadOnly Property FindService() As NavTeqGeocoder.Map24Geocoder51
        Get
            If (_findService Is Nothing) Then
                _findService = New NavTeqGeocoder.Map24Geocoder51
            End If
            Return _findService
        End Get
    End Property

    Private _routingService As BeaconGeocode.NavTeqRouting.Map24Routing
    ''' <summary>
    ''' Same lazy creation as FindService; the routing client is built on the first GetRoute call
    ''' that reaches the service.
    ''' </summary>
    Private ReadOnly Property RoutingService() As NavTeqRouting.Map24Routing
        Get
            If (_routingService Is Nothing) Then
                _routingService = New NavTeqRouting.Map24Routing
            End If
            Return _routingService
        End Get
    End Property

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' A Nothing response from the search becomes a Nothing FindResults rather than an empty one.
    ''' </summary>
    Public Overrides Function GeocodeAddress(ByVal address As String) As FindResults

        Dim navTeqSearchResults As NavTeqGeocoder.MapSearchResponse
        navTeqSearchResults = NavTeqAddressSearch(address)
        Return getFindResultsFromNavTeqSearchResults(navTeqSearchResults)

    End Function


    
    ''' <summary>
    ''' The first address becomes the start, the last becomes the destination, and any in between
    ''' become via points in order. If any address cannot be resolved, the method returns Nothing at
    ''' once. A single address only sets the start, and an empty array sets neither, so both cases
    ''' return Nothing without calling the service. routeOptions is only read.
    ''' </summary>
    Public Overrides Function GetRoute(ByVal addresses() As String, ByRef routeOptions As RouteOptions) As Route
        Dim route As Route = Nothing
        Dim header As New NavTeqRouting.RequestHeader
        Dim request As New NavTeqRouting.CalculateRouteRequest
        Dim vias As New List(Of NavTeqRouting.CalculateRouteRequestViaPoint)
        Dim counter As Integer = 0
        Dim viaCoord As NavTeqRouting.CalculateRouteRequestViaPoint
        Dim address As String
        Dim coord As NavTeqRouting.Coordinate
        Dim properties As New List(Of NavTeqRouting.CalculateRouteRequestViaPointProperty)
        Dim startCoordSet As Boolean = False
        Dim destCoordSet As Boolean = False

        ' The routing service takes the account's service password as its Map24ID.
        header.Map24ID = GeocoderAccount.ServicePassword
        request.CalculationMode = getNavTeqCalculationMode(routeOptions.OptimizeRoute)
        request.CalculationModeSpecified = True
        ' The cast maps by underlying number, so the values of the provider's vehicle type enum
        ' must line up with the service's enum.
        request.VehicleType = CType(routeOptions.VehicleType, NavTeqRouting.RoutingRequestVehicleType)
        request.VehicleTypeSpecified = True

        ' Every via point gets its own copy of this one-property array, because ToArray is called
        ' per via point.
        properties.Add(NavTeqRouting.CalculateRouteRequestViaPointProperty.TRANSIT)

        ' A language is requested only for miles; for other units DescriptionLanguage stays unset
        ' and the service's default applies.
        If routeOptions.DistanceUnit = DistanceUnit.Mile Then
            request.DescriptionLanguage = "us"
        End If

        For Each address In addresses
            coord = getCoordinateFromAddressString(address)
            ' An address that is neither coordinates nor found gives no route.
            If coord Is Nothing Then Return route

            ' Counter 0 is tested first, so with one address that address is treated as the start,
            ' not the destination.
            If counter = 0 Then
                request.Start = New NavTeqRouting.CoordinateAndAddress
                request.Start.Coordinate = coord
                startCoordSet = True
            ElseIf counter = addresses.Length - 1 Then
                request.Destination = New NavTeqRouting.CoordinateAndAddress
                request.Destination.Coordinate = coord
                destCoordSet = True
            Else
                viaCoord = New NavTeqRouting.CalculateRouteRequestViaPoint
                viaCoord.Coordinate = coord
                viaCoord.ViaPointProperties = properties.ToArray
                vias.Add(viaCoord)
            End If
            counter += 1
        Next

        ' Both ends must be set before calling. With two addresses vias stays empty and an empty
        ' ViaPoints array is sent.
        If startCoordSet AndAlso destCoordSet Then
            request.ViaPoints = vias.ToArray
            route = getRouteFromNavTeqRoute(RoutingService.calculateRoute(header, request), routeOptions.DistanceUnit)
        End If

        Return route

    End Function

    ''' <summary>
    ''' The request asks for house numbers and crossings, and for the AddressType_Address type. At
    ''' most MaxNumberOfResults alternatives are requested. The caller receives the service response
    ''' unchanged.
    ''' </summary>
    Private Function NavTeqAddressSearch(ByVal address As String) As NavTeqGeocoder.MapSearchResponse
        Dim header As New NavTeqGeocoder.RequestHeader
        Dim searchRequest As New NavTeqGeocoder.MapSearchFreeRequest
        Dim searchOptions As New List(Of NavTeqGeocoder.MapSearchRequestSearchOption)
        Dim searchProperty As NavTeqGeocoder.Property = Nothing
        Dim searchProperties As New List(Of NavTeqGeocoder.Property)

        searchOptions.Add(NavTeqGeocoder.MapSearchRequestSearchOption.Housenumbers)
        searchOptions.Add(NavTeqGeocoder.MapSearchRequestSearchOption.Crossings)

        searchProperty = New NavTeqGeocoder.Property
        searchProperty.Key = "Addresstype"
        searchProperty.Value = AddressType_Address
        searchProperties.Add(searchProperty)

        header.Map24ID = Me.GeocoderAccount.ServicePassword
        searchRequest.SearchText = address
        searchRequest.MaxNoOfAlternatives = MaxNumberOfResults
        searchRequest.Options = searchOptions.ToArray
        searchRequest.Properties = searchProperties.ToArray
        Return FindService.searchFree(header, searchRequest)
    End Function

    ''' <summary>
    ''' Quickest maps to Fastest and Shortest to Shortest. Any other OptimizeRoute value falls to
    ''' Matrix.
    ''' </summary>
    Private Function getNavTeqCalculationMode(ByRef optimizeRoute As OptimizeRoute) As NavTeqRouting.RouteCalculationMode
        Select Case optimizeRoute
            Case BeaconGeocode.OptimizeRoute.Quickest
                Return BeaconGeocode.NavTeqRouting.RouteCalculationMode.Fastest
            Case BeaconGeocode.OptimizeRoute.Shortest
                Return BeaconGeocode.NavTeqRouting.RouteCalculationMode.Shortest
            Case Else
                Return BeaconGeocode.NavTeqRouting.RouteCalculationMode.Matrix
        End Select
    End Function

    ''' <summary>
    ''' NumberFound is the count of alternatives actually returned, and results keep the service's
    ''' order. TopScore starts at 0, so similarities 0.8 and 0.95 give 0.95, while all-zero or
    ''' negative scores leave it at 0.
    ''' </summary>
    Private Function getFindResultsFromNavTeqSearchResults(ByRef navTeqSearchResults As NavTeqGeocoder.MapSearchResponse) As FindResults
        Dim findResults As FindResults = Nothing
        Dim findResult As FindResult
        Dim lstFindResults As New List(Of FindResult)

        If Not navTeqSearchResults Is Nothing Then
            Dim topScore As Single = 0

            findResults = New FindResults
            findResults.NumberFound = navTeqSearchResults.Alternatives.Length
            findResults.StartIndex = 0

            For Each alternative As NavTeqGeocoder.MapSearchAlternative In navTeqSearchResults.Alternatives
                If alternative.Similarity > topScore Then
                    topScore = alternative.Similarity
                End If

                findResult = New FindResult
                findResult.Score = alternative.Similarity
                findResult.FoundLocation = getLocationFromNavTeqLocation(alternative)
                lstFindResults.Add(findResult)

            Next

            findResults.TopScore = topScore
            findResults.Results = lstFindResults.ToArray

        End If

        Return findResults

    End Function

    ''' <summary>
    ''' Each PropertiesMajor entry is matched by exact key. Unknown keys are ignored, and a key that
    ''' repeats overwrites the earlier value. SetFormattedAddress runs only after all parts are
    ''' filled, so it sees the final values.
    ''' </summary>
    Private Function getLocationFromNavTeqLocation(ByRef navTeqLocation As NavTeqGeocoder.MapSearchAlternative) As Location
        Dim location As New Location

        location.LatLong = getLatLongFromNavTeqCoordinate(navTeqLocation.Coordinate)
        location.Address = New Address
        For Each attribute As NavTeqGeocoder.Property In navTeqLocation.PropertiesMajor
            Select Case attribute.Key
                Case "Street"
                    location.Address.AddressLine = attribute.Value
                Case "City"
                    location.Address.PrimaryCity = attribute.Value
                Case "Sta"
                    location.Address.Subdivision = attribute.Value
                Case "Zip"
                    location.Address.PostalCode = attribute.Value
                Case "Cty"
                    location.Address.County = attribute.Value
                Case "Ctry"
                    location.Address.CountryRegion = attribute.Value
                Case "District"
                    location.Address.SecondaryCity = attribute.Value
            End Select
        Next

        location.Address.SetFormattedAddress()

        Return location
    End Function

    ''' <summary>
    ''' A string that parses as two numbers is used directly without a search. Otherwise only the
    ''' first search alternative is used. Its coordinate is copied unscaled because it already comes
    ''' from the service.
    ''' </summary>
    Private Function getCoordinateFromAddressString(ByVal address As String) As NavTeqRouting.Coordinate
        Dim coord As NavTeqRouting.Coordinate = getNavTeqCoordinateFromString(address)

        If coord Is Nothing Then
            Dim searchResponse As NavTeqGeocoder.MapSearchResponse = NavTeqAddressSearch(address)
            If Not searchResponse Is Nothing AndAlso searchResponse.Alternatives.Length > 0 Then
                coord = New NavTeqRouting.Coordinate
                coord.Latitude = searchResponse.Alternatives(0).Coordinate.Latitude
                coord.Longitude = searchResponse.Alternatives(0).Coordinate.Longitude
            End If
        End If

        Return coord
    End Function

    ''' <summary>
    ''' The split needs exactly two parts, so "47.5,-122.25" qualifies while "Main St, Springfield,
    ''' IL" has three and does not. Parsing is culture-invariant with Float style, which allows
    ''' surrounding spaces. For "47.5,-122.25" the values sent are 2850 and -7335.
    ''' </summary>
    Private Function getNavTeqCoordinateFromString(ByVal latLongString As String) As NavTeqRouting.Coordinate
        Dim navTeqCoordinate As NavTeqRouting.Coordinate = Nothing
        Dim coordinateStrings() As String = latLongString.Split(","c)
        Dim lat As Double
        Dim lon As Double

        If coordinateStrings.Length = 2 Then
            If Double.TryParse(coordinateStrings(0), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, lat) AndAlso Double.TryParse(coordinateStrings(1), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, lon) Then
                navTeqCoordinate = New NavTeqRouting.Coordinate
                navTeqCoordinate.Latitude = lat * 60
                navTeqCoordinate.Longitude = lon * 60
            End If
        End If

        Return navTeqCoordinate
    End Function

    ''' <summary>
    ''' The service's TotalTime is used for both driving time and trip time. Distances go through
    ''' getDistance, so they are 0 for any unit other than kilometers or miles.
    ''' </summary>
    Private Function getRouteFromNavTeqRoute(ByRef response As NavTeqRouting.CalculateRouteResponse, ByVal distanceUnit As DistanceUnit) As Route
        Dim route As New Route

        'itinerary
        route.Itinerary = New RouteItinerary

        'itinerary: distance
        route.Itinerary.Distance = getDistance(response.Route.TotalLength, distanceUnit)
        'itinerary: drivingTime
        route.Itinerary.DrivingTime = response.Route.TotalTime
        'itinerary: tripTime
        route.Itinerary.TripTime = response.Route.TotalTime

        'itinerary: segments 
        route.Itinerary.Segments = getSegmentsFromNavTeqSegments(response.Route.Segments, distanceUnit).ToArray

        Return route
    End Function

    Private Function getSegmentsFromNavTeqSegments(ByRef navTeqSegments() As NavTeqRouting.RouteSegment, ByVal distanceUnit As DistanceUnit) As List(Of Segment)
        Dim segments As New List(Of Segment)
        Dim segment As Segment

        For Each navTeqSegment As NavTeqRouting.RouteSegment In navTeqSegments
            segment = New Segment

            'segment: distance
            segment.Distance = getDistance(navTeqSegment.SegmentLength, distanceUnit)
            ' segment: drivingTime
            segment.DrivingTime = navTeqSegment.Time
            ' segment: tripTime
            segment.TripTime = navTeqSegment.Time

            'segment: directions
            segment.Directions = getDirectionFromNavTeqDirection(navTeqSegment, distanceUnit).ToArray

            'segment: waypoint
            segment.Waypoint = New Waypoint
            ' Each segment's waypoint is built from the street, city and country fields of the
            ' segment.
            segment.Waypoint.Location = New Location

            'segment: waypoint.address
            'build the address from all the address components
            segment.Waypoint.Location.Address = New Address
            ' Number and name are joined with a space, so an empty street number leaves a leading
            ' space.
            segment.Waypoint.Location.Address.AddressLine = navTeqSegment.StreetNumber & " " & navTeqSegment.StreetName
            segment.Waypoint.Location.Address.PrimaryCity = navTeqSegment.City
            segment.Waypoint.Location.Address.CountryRegion = navTeqSegment.Country

            'segment: waypoint.latlong
            segment.Waypoint.Location.LatLong = getLatLongFromNavTeqCoordinate(navTeqSegment.Start)

            segments.Add(segment)

        Next

        Return segments
    End Function

    ''' <summary>
    ''' Every direction within one segment gets the same Action, taken from the segment's
    ''' Direction.Hint rather than from the description.
    ''' </summary>
    Private Function getDirectionFromNavTeqDirection(ByRef navTeqSegment As NavTeqRouting.RouteSegment, ByVal distanceUnit As DistanceUnit) As List(Of Direction)
        Dim directions As New List(Of Direction)
        Dim direction As Direction
        Dim instruction As String

        For Each navTeqDirection As NavTeqRouting.RouteSegmentDescription In navTeqSegment.Descriptions
            direction = New Direction
            direction.Action = getDirectionAction(navTeqSegment.Direction.Hint)
            direction.DirectionType = BeaconGeocode.DirectionType.Driving
            instruction = navTeqDirection.Text
            ' Removes every bracketed tag, so "Turn [b]left[/b]" becomes "Turn left".
            direction.Instruction = System.Text.RegularExpressions.Regex.Replace(instruction, "(?:\[.*?\])", String.Empty)
            'replace highlighting tags for HTML
            direction.FormattedInstruction = System.Text.RegularExpressions.Regex.Replace(instruction, "(?:\[/.*?\])", "</b>")
            ' Closing tags are replaced first. Otherwise this pattern would also match "[/b]" and
            ' turn it into "<b>". The two passes turn "Turn [b]left[/b]" into "Turn <b>left</b>".
            direction.FormattedInstruction = System.Text.RegularExpressions.Regex.Replace(direction.FormattedInstruction, "(?:\[.*?\])", "<b>")
            direction.LatLong = getLatLongFromNavTeqCoordinate(navTeqDirection.Coordinate)

            directions.Add(direction)
        Next

        Return directions
    End Function

    ''' <summary>
    ''' Any other hint, including Nothing, reaches End Select and returns the default value of
    ''' DirectionAction.
    ''' </summary>
    Private Function getDirectionAction(ByVal direction As String) As DirectionAction
        Select Case direction
            Case "Straight"
                Return DirectionAction.KeepStraight
            Case "Right"
                Return DirectionAction.RightRight
            Case "Left"
                Return DirectionAction.LeftLeft
        End Select
    End Function

    ''' <summary>
    ''' Takes Object and reads Latitude and Longitude by reflection, so it accepts coordinate types
    ''' from both the geocoder and the routing client. Each present, parseable value is divided by
    ''' 60; 2850 gives 47.5. A missing property leaves that part at its default. Any exception,
    ''' including one from a Nothing coordinate, yields a new default LatLong.
    ''' </summary>
    Private Function getLatLongFromNavTeqCoordinate(ByRef coordinate As Object) As LatLong
        Dim latLong As LatLong
        Try
            latLong = New LatLong
            Dim navTeqCoordtype As Type = coordinate.GetType
            Dim coordinateProperty As System.Reflection.PropertyInfo = Nothing
            Dim value As String
            Dim coordinateValue As Double

            'lat
            coordinateProperty = navTeqCoordtype.GetProperty("Latitude")
            If Not coordinateProperty Is Nothing Then
                value = coordinateProperty.GetValue(coordinate, Nothing)
                ' This parse uses the current culture, unlike the invariant parse used for input
                ' strings.
                If Double.TryParse(value, coordinateValue) Then
                    latLong.Latitude = coordinateValue / 60
                End If
            End If

            'long
            coordinateProperty = navTeqCoordtype.GetProperty("Longitude")
            If Not coordinateProperty Is Nothing Then
                value = coordinateProperty.GetValue(coordinate, Nothing)
                If Double.TryParse(value, coordinateValue) Then
                    latLong.Longitude = coordinateValue / 60
                End If
            End If

            getLatLongFromNavTeqCoordinate = latLong

        Catch ex As Exception
            getLatLongFromNavTeqCoordinate = New LatLong
        End Try

    End Function

    ''' <summary>
    ''' Divides by 1000 for kilometers and then scales by 0.62 for miles, so 5000 gives 5 or 3.1.
    ''' Any other unit returns 0.
    ''' </summary>
    Private Function getDistance(ByVal distanceValue As Double, ByVal distanceUnit As DistanceUnit) As Double
        Dim distance As Double = 0
        Select Case distanceUnit
            Case DistanceUnit.Kilometer
                distance = distanceValue / 1000
            Case DistanceUnit.Mile
                distance = (distanceValue / 1000) * 0.62
        End Select
        Return distance
    End Function
End Class
