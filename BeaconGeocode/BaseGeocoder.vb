''' <summary>
''' Abstract provider contract: geocode one address or route several, using the GeocoderAccount
''' assigned before either call.
''' </summary>
Friend MustInherit Class BaseGeocoder
    Public MustOverride Function GeocodeAddress(ByVal address As String) As FindResults
    Public MustOverride Function GetRoute(ByVal addresses() As String, ByRef routeOptions As RouteOptions) As Route

    Public Property GeocoderAccount As GeocoderAccount
End Class
