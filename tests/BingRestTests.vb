Imports BeaconGeocode

Public Class BingRestTests
    Implements IClassFixture(Of StandIns)

    ''' <summary>
    ''' ServiceId chooses the service the geocoder calls, and ServicePassword carries the key that
    ''' service checks.
    ''' </summary>
    Private Shared Function NewGeocoder(ByVal serviceId As String, ByVal password As String) As Geocoder
        Return New Geocoder With {.GeocoderAccount = New GeocoderAccount With {.ServiceId = serviceId, .ServicePassword = password}}
    End Function

    <Fact>
    Public Sub GeocodeFindsOneSeveralOrNoPlaces()
        Dim geocoder = NewGeocoder("BingRest", StandIns.MapKey)
        Dim one = geocoder.GeocodeAddress("1600 Pennsylvania Ave NW, Washington")
        ' An exact match is expected back alone, with score 1.0 and every address field and
        ' coordinate filled.
        Assert.Equal(1, one.NumberFound)
        Dim found = one.Results.Single()
        Assert.Equal(1.0, found.Score)
        Assert.Equal("1600 Pennsylvania Ave NW", found.FoundLocation.Address.AddressLine)
        Assert.Equal("Washington", found.FoundLocation.Address.PrimaryCity)
        Assert.Equal("DC", found.FoundLocation.Address.Subdivision)
        Assert.Equal("District of Columbia", found.FoundLocation.Address.County)
        Assert.Equal("1600 Pennsylvania Ave NW, Washington, DC 20500, United States", found.FoundLocation.Address.FormattedAddress)
        Assert.Equal(38.8977, found.FoundLocation.LatLong.Latitude)
        Assert.Equal(-77.0365, found.FoundLocation.LatLong.Longitude)
        Assert.Equal("Washington", geocoder.GeocodeAddress("1600 Pennsylvania Ave NW #1, Washington").Results.Single().FoundLocation.Address.PrimaryCity)

        Dim several = geocoder.GeocodeAddress("Springfield")
        Assert.Equal(3, several.NumberFound)
        Assert.Equal({"IL", "MA", "MO"}, several.Results.Select(Function(r) r.FoundLocation.Address.Subdivision).OrderBy(Function(s) s).ToArray())

        Dim weak = geocoder.GeocodeAddress("Union Station Seattle")
        ' A loose match still returns results, but each one scores only 0.1.
        Assert.All(weak.Results, Sub(r) Assert.Equal(0.1, r.Score))

        Dim none = geocoder.GeocodeAddress("Atlantis")
        Assert.Equal(0, none.NumberFound)
        Assert.Empty(none.Results)
    End Sub

    <Fact>
    Public Sub RouteHasOneSegmentPerLegInTheUnitAsked()
        Dim geocoder = NewGeocoder("BingRest", StandIns.MapKey)
        Dim stops = {"Space Needle Seattle", "47.2366,-122.4270", "Capitol Campus Olympia"}
        ' Routing the same three stops in both units gives two legs each and lets the lines below
        ' compare them. For example, 64.374 km must read as 64.374 / 1.609344 = 40.000 miles,
        ' equal to two decimal places.
        Dim inMiles = geocoder.GetRoute(stops, New RouteOptions With {.DistanceUnit = DistanceUnit.Mile})
        Dim inKm = geocoder.GetRoute(stops, New RouteOptions With {.DistanceUnit = DistanceUnit.Kilometer})

        Assert.Equal(2, inMiles.Itinerary.Segments.Length)
        Assert.Equal(inKm.Itinerary.Distance / 1.609344, inMiles.Itinerary.Distance, 2)
        Assert.Equal(inKm.Itinerary.Segments.Sum(Function(s) s.Distance), inKm.Itinerary.Distance, 2)
        Assert.InRange(inKm.Itinerary.Segments(0).Distance, 40, 45)
        ' Driving time is expected to follow Leg's rule of kilometres / 80 * 3600, so 100 km gives
        ' 4500 seconds.
        Assert.Equal(CLng(inKm.Itinerary.Distance / 80 * 3600), inKm.Itinerary.DrivingTime, 2L)

        Dim first = inKm.Itinerary.Segments(0).Directions
        Assert.Equal({DirectionAction.Depart, DirectionAction.Arrive}, first.Select(Function(d) d.Action).ToArray())
        ' Tacoma lies south of Seattle, and Routing.Compass names any bearing from 157.5 to 202.5
        ' degrees south.
        Assert.StartsWith("Depart south", first(0).Instruction)
        Assert.Equal(47.6205, first(0).LatLong.Latitude)
        Assert.Equal(47.2366, first(1).LatLong.Latitude)

        ' The suite address is expected to resolve to the same point as the coordinate stop, so
        ' this one-leg route equals the first segment.
        Dim toSuite = geocoder.GetRoute({"Space Needle Seattle", "2727 E D St #2, Tacoma"}, New RouteOptions With {.DistanceUnit = DistanceUnit.Kilometer})
        Assert.Equal(inKm.Itinerary.Segments(0).Distance, toSuite.Itinerary.Distance, 2)
    End Sub

    <Fact>
    Public Sub RouteWithAPlaceThatCannotBeFoundIsNothing()
        ' An unfindable stop makes GetRoute return Nothing instead of throwing.
        Assert.Null(NewGeocoder("BingRest", StandIns.MapKey).GetRoute({"Space Needle Seattle", "Atlantis"}, New RouteOptions()))
    End Sub

    <Fact>
    Public Sub MapPointAccountIsServedWithTheConfiguredKey()
        ' A MapPoint account still geocodes, and afterwards its password has become the configured
        ' key. The same old password under BingRest raises a WebException.
        Dim account = New GeocoderAccount With {.ServiceId = "MapPoint", .ServicePassword = "an old MapPoint password"}
        Dim geocoder As New Geocoder With {.GeocoderAccount = account}
        Assert.Equal(1, geocoder.GeocodeAddress("Eiffel Tower Paris").NumberFound)
        Assert.Equal(StandIns.MapKey, account.ServicePassword)
        Assert.Equal(1, geocoder.GetRoute({"Eiffel Tower Paris", "Part-Dieu Station Lyon"}, New RouteOptions()).Itinerary.Segments.Length)

        Dim withOwnPassword = NewGeocoder("BingRest", "an old MapPoint password")
        Assert.Throws(Of Net.WebException)(Function() withOwnPassword.GeocodeAddress("Eiffel Tower Paris"))
    End Sub

End Class
