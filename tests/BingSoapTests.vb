Imports BeaconGeocode

''' <summary>
''' IClassFixture makes xUnit build one StandIns before these tests run, and its constructor starts
''' the shared server only on the first construction, so every geocoder call below has a server to
''' reach.
''' </summary>
Public Class BingSoapTests
    Implements IClassFixture(Of StandIns)

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so each test gets its own Geocoder;
    ''' the ServiceId chooses the service, and MapKey travels as the ServicePassword.
    ''' </summary>
    Private ReadOnly geocoder As New Geocoder With {.GeocoderAccount = New GeocoderAccount With {.ServiceId = "BingSoap", .ServicePassword = StandIns.MapKey}}

    <Fact>
    Public Sub GeocodeScoresByConfidenceAndGivesNothingWithoutMatch()
        ' The score follows the service's confidence: a single strong match scores 1.0, while each
        ' of the three weaker matches below scores 0.1.
        Dim high = geocoder.GeocodeAddress("Willis Tower Chicago")
        Assert.Equal(1, high.NumberFound)
        Assert.Equal(1.0, high.Results(0).Score)
        Assert.Equal("233 S Wacker Dr", high.Results(0).FoundLocation.Address.AddressLine)
        Assert.Equal("Chicago", high.Results(0).FoundLocation.Address.PrimaryCity)
        Assert.Equal("233 S Wacker Dr, Chicago, IL 60606, United States", high.Results(0).FoundLocation.Address.FormattedAddress)
        Assert.Equal(41.8789, high.Results(0).FoundLocation.LatLong.Latitude)

        Dim weak = geocoder.GeocodeAddress("Union Station Seattle")
        Assert.Equal(3, weak.NumberFound)
        Assert.All(weak.Results, Sub(r) Assert.Equal(0.1, r.Score))

        ' When no match is found, this service returns Nothing rather than a result whose
        ' NumberFound is 0.
        Assert.Null(geocoder.GeocodeAddress("Atlantis"))
    End Sub

    <Fact>
    Public Sub RouteMixesAddressesAndPositionsInTheUnitAsked()
        ' The stops mix place names with a "latitude,longitude" string, and three stops give two
        ' segments.
        Dim stops = {"Bellevue Square Bellevue", "47.6710,-122.1186", "Space Needle Seattle"}
        Dim inKm = geocoder.GetRoute(stops, New RouteOptions With {.DistanceUnit = DistanceUnit.Kilometer})
        Dim inMiles = geocoder.GetRoute(stops, New RouteOptions With {.DistanceUnit = DistanceUnit.Mile, .OptimizeRoute = OptimizeRoute.Shortest})

        Assert.Equal(2, inKm.Itinerary.Segments.Length)
        ' A distance in miles is the distance in kilometres divided by 1.609344, equal to 2
        ' decimals; for example, 16.09344 km gives 10 miles, and this holds even with
        ' OptimizeRoute set.
        Assert.Equal(inKm.Itinerary.Distance / 1.609344, inMiles.Itinerary.Distance, 2)
        Assert.InRange(inKm.Itinerary.Segments(0).Distance, 7, 9)
        Assert.Equal(inKm.Itinerary.Segments.Sum(Function(s) s.DrivingTime), inKm.Itinerary.DrivingTime)
        Dim directions = inKm.Itinerary.Segments(1).Directions
        ' The second segment begins at the coordinate stop, so it holds only Depart then Arrive,
        ' the depart step sits at the given latitude and carries the whole segment distance.
        Assert.Equal({DirectionAction.Depart, DirectionAction.Arrive}, directions.Select(Function(d) d.Action).ToArray())
        Assert.Equal(47.671, directions(0).LatLong.Latitude)
        Assert.Equal(inKm.Itinerary.Segments(1).Distance, directions(0).Distance)
        Assert.Contains("400 Broad St, Seattle", directions(1).Instruction)
        ' Under de-DE the route must measure the same to 3 decimals, so the coordinates and
        ' distances cannot be parsed with the thread culture.
        Assert.Equal(inKm.Itinerary.Distance, StandIns.InGermanCulture(Function() geocoder.GetRoute(stops, New RouteOptions With {.DistanceUnit = DistanceUnit.Kilometer})).Itinerary.Distance, 3)
    End Sub

    <Fact>
    Public Sub RouteThroughAnAmbiguousOrUnplacedAddressIsNothing()
        ' A stop that matches several places, or one that cannot be placed, gives a route of
        ' Nothing rather than an exception.
        Assert.Null(geocoder.GetRoute({"Springfield", "Space Needle Seattle"}, New RouteOptions()))
        Assert.Null(geocoder.GetRoute({"100-110, 5th Ave New York", "Space Needle Seattle"}, New RouteOptions()))
    End Sub

End Class
