' Public COM-visible entry point that picks a provider from the caller's GeocoderAccount and
' delegates each request to it. Every call builds a fresh provider, so no provider state carries
' over between calls; the account object itself is handed to the provider and provider selection
' can overwrite its ServicePassword. GeocoderAccount must be set first or every call throws.
Imports System.Runtime.InteropServices

''' <summary>
''' Encapsulates geocoder methods, provides the top-level public interface 
''' </summary>
<ComClass(Geocoder.ClassId, Geocoder.InterfaceId, Geocoder.EventsId)> _
<ComVisible(True)> _
Public Class Geocoder

    ' WARNING: The values for all the Guids must be unique from the other class guids 

    Public Const ClassId As String = "D25798EB-D1A1-445c-9777-68BE700C3B02"
    Public Const InterfaceId As String = "7E4CD989-D262-4065-9E3B-D2E5736F5D76"
    Public Const EventsId As String = "F5B97BE7-EEBD-4e70-9DCF-A3BC3C24F3B0"

    Public Property GeocoderAccount As GeocoderAccount

    Public Sub New()

    End Sub

    Public Function GeocodeAddress(ByVal address As String) As FindResults
        Dim provider As BaseGeocoder = GetGeocoder()
        Return provider.GeocodeAddress(address)
    End Function

    ''' <summary>
    ''' addresses is passed on as an ordinary array argument; a Nothing result comes from the
    ''' provider, as BingRestProvider returns on request failure.
    ''' </summary>
    Public Function GetRoute(ByRef addresses() As String, ByRef routeOptions As RouteOptions) As Route
        Dim provider As BaseGeocoder = GetGeocoder()
        Return provider.GetRoute(addresses, routeOptions)
    End Function

    Private Function GetGeocoder() As BaseGeocoder
        If Me.GeocoderAccount Is Nothing Then
            Throw New Exception("GeocoderAccount is Required")
        End If

        Dim returnGeocoder As BaseGeocoder = Nothing

        ' The MapPoint id is served by BingRestProvider, and its password is replaced by the
        ' configured key, changing the caller's account object; an unknown id leaves
        ' returnGeocoder Nothing and triggers the exception below.
        Select Case Me.GeocoderAccount.ServiceId
            Case MapPointProvider.MapPointServiceId
                Me.GeocoderAccount.ServicePassword = My.Settings.BingMapKey
                returnGeocoder = New BingRestProvider()
            Case NavTeqProvider.NavTeqServiceId
                returnGeocoder = New NavTeqProvider()
            Case BingRestProvider.BingRestServiceId
                returnGeocoder = New BingRestProvider()
            Case BingSoapProvider.BingSoapServiceId
                returnGeocoder = New BingSoapProvider()
        End Select

        If returnGeocoder Is Nothing Then
            Throw New Exception("Invalid GeocoderAccount ServiceId")
        End If

        ' The provider receives this same account instance, so later changes to it are seen by
        ' both.
        returnGeocoder.GeocoderAccount = Me.GeocoderAccount

        Return returnGeocoder
    End Function

End Class
