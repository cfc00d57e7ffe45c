Imports BeaconGeocode

Public Class GeocoderTests

    <Fact>
    Public Sub WithoutAccountEveryCallFails()
        Dim geocoder As New Geocoder()
        ' Without a GeocoderAccount, both calls throw a plain Exception with this exact text.
        Assert.Equal("GeocoderAccount is Required", Assert.Throws(Of Exception)(Function() geocoder.GeocodeAddress("Paris")).Message)
        Assert.Equal("GeocoderAccount is Required", Assert.Throws(Of Exception)(Function() geocoder.GetRoute({"Paris", "Lyon"}, New RouteOptions())).Message)
    End Sub

    <Fact>
    Public Sub UnknownServiceIdFails()
        ' An unknown ServiceId is accepted when set and rejected only when a call is made.
        Dim geocoder As New Geocoder With {.GeocoderAccount = New GeocoderAccount With {.ServiceId = "Yahoo"}}
        Assert.Equal("Invalid GeocoderAccount ServiceId", Assert.Throws(Of Exception)(Function() geocoder.GeocodeAddress("Paris")).Message)
    End Sub

End Class
