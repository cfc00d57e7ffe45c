Imports BeaconGeocode

Public Class NavTeqTests
    Implements IClassFixture(Of StandIns)

    ''' <summary>
    ''' Same key as the other geocoder test, but a different ServiceId, so the same calls behave
    ''' differently below.
    ''' </summary>
    Private ReadOnly geocoder As New Geocoder With {.GeocoderAccount = New GeocoderAccount With {.ServiceId = "NavTeq", .ServicePassword = StandIns.MapKey}}

    <Fact>
    Public Sub GeocodeGivesEveryAlternativeWithItsAddress()
        Dim found = geocoder.GeocodeAddress("Union Station Denver")
        ' Three alternatives come back: the best scores 1.0 and the other two each score 2/3,
        ' checked to 6 decimals.
        Assert.Equal(3, found.NumberFound)
        Assert.Equal(1.0, found.TopScore)
        Dim best = found.Results.OrderByDescending(Function(r) r.Score).First()
        Assert.Equal("1701 Wynkoop St, Denver, CO 80202, United States", best.FoundLocation.Address.FormattedAddress)
        ' For this match the County field holds the city name.
        Assert.Equal("Denver", best.FoundLocation.Address.County)
        Assert.Equal(39.7527, best.FoundLocation.LatLong.Latitude, 6)
        Assert.Equal(-104.9999, best.FoundLocation.LatLong.Longitude, 6)
        Assert.All(found.Results.Where(Function(r) r IsNot best), Sub(r) Assert.Equal(2 / 3, r.Score, 6))

        ' Unlike the other service, no match gives a result with NumberFound 0 and TopScore 0.0,
        ' not Nothing.
        Dim none = geocoder.GeocodeAddress("Atlantis")
        Assert.Equal(0, none.NumberFound)
        Assert.Equal(0.0, none.TopScore)
    End Sub

    <Fact>
    Public Sub RouteRunsFromStartThroughViaToDestination()
        ' The stops are start, a via point given as coordinates, then destination, which gives two
        ' segments.
        Dim stops = {"Space Needle Seattle", "47.2366,-122.4270", "Capitol Campus Olympia"}
        Dim inKm = geocoder.GetRoute(stops, New RouteOptions With {.DistanceUnit = DistanceUnit.Kilometer})
        Dim inMiles = geocoder.GetRoute(stops, New RouteOptions With {.DistanceUnit = DistanceUnit.Mile})

        Assert.Equal(2, inKm.Itinerary.Segments.Length)
        ' Here a distance in miles is the kilometre figure times 0.62, equal to 3 decimals; for
        ' example, 100 km gives 62 miles, not the 1.609344 divisor seen in the other test.
        Assert.Equal(inKm.Itinerary.Distance * 0.62, inMiles.Itinerary.Distance, 3)
        Assert.InRange(inKm.Itinerary.Segments(0).Distance, 40, 45)
        ' The itinerary's DrivingTime agrees with the sum of the segments' driving times.
        Assert.Equal(inKm.Itinerary.DrivingTime, inKm.Itinerary.Segments.Sum(Function(s) s.DrivingTime), 1L)
        Dim first = inKm.Itinerary.Segments(0)
        ' The first segment's Waypoint is the geocoded start stop, with its address line and
        ' latitude.
        Assert.Equal("400 Broad St", first.Waypoint.Location.Address.AddressLine)
        Assert.Equal(47.6205, first.Waypoint.Location.LatLong.Latitude, 6)
        Assert.Equal("Depart south toward Tacoma Dome", first.Directions(0).Instruction)
        ' FormattedInstruction is the plain Instruction text with the action word and landmark
        ' wrapped in <b> tags.
        Assert.Equal("<b>Depart</b> south toward <b>Tacoma Dome</b>", first.Directions(0).FormattedInstruction)
        Assert.Equal(DirectionAction.KeepStraight, first.Directions(0).Action)
        ' The second segment's first step is asserted as RightRight, and the departure step above
        ' as KeepStraight.
        Assert.Equal(DirectionAction.RightRight, inKm.Itinerary.Segments(1).Directions(0).Action)
        ' The distance under de-DE must match to 3 decimals, so the parsing cannot follow the
        ' thread culture.
        Assert.Equal(inKm.Itinerary.Distance, StandIns.InGermanCulture(Function() geocoder.GetRoute(stops, New RouteOptions With {.DistanceUnit = DistanceUnit.Kilometer})).Itinerary.Distance, 3)
    End Sub

    <Fact>
    Public Sub RouteOfOneAddressOrToAPlaceNotFoundIsNothing()
        ' A single stop gives no route, and neither does a stop that cannot be found; both return
        ' Nothing without throwing.
        Assert.Null(geocoder.GetRoute({"Space Needle Seattle"}, New RouteOptions()))
        Assert.Null(geocoder.GetRoute({"Space Needle Seattle", "Atlantis"}, New RouteOptions()))
    End Sub

End Class
