Imports System.Configuration
Imports System.Globalization
Imports BeaconGeocode
Imports BeaconGps

''' <summary>
''' The caller of both libraries, as another program would be:
'''   geocode &lt;ServiceId&gt; &lt;address&gt;
'''   route &lt;ServiceId&gt; &lt;address or lat,long&gt; &lt;address or lat,long&gt; ...
'''   vehicles &lt;GatewayId&gt; &lt;AccountId&gt; [&lt;UserName&gt; &lt;Password&gt; [&lt;FleetId&gt; &lt;FleetPassword&gt;]]
''' </summary>
Public Module Program

    Public Function Main(ByVal args() As String) As Integer
        ' The invariant culture makes CInt parse and the console output format the same on every
        ' machine, so a latitude prints as 47.6 and never as 47,6.
        Threading.Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture
        Try
            ' With fewer than two arguments the usage text is shown, so "vehicles 3" runs with
            ' only a GatewayId while a bare "geocode" does not.
            Select Case If(args.Length > 1, args(0), "")
                Case "geocode"
                    ' Every word after the ServiceId is joined with single spaces, so "geocode S1
                    ' 10 Main St" sends "10 Main St".
                    Geocode(args(1), String.Join(" ", args.Skip(2)))
                Case "route"
                    Route(args(1), args.Skip(2).ToArray())
                Case "vehicles"
                    Vehicles(args.Skip(1).ToArray())
                Case Else
                    Console.WriteLine("Usage: Example geocode <ServiceId> <address>")
                    Console.WriteLine("       Example route <ServiceId> <address or lat,long> <address or lat,long> ...")
                    Console.WriteLine("       Example vehicles <GatewayId> <AccountId> [<UserName> <Password> [<FleetId> <FleetPassword>]]")
                    ' Exit codes: 0 when the command ran, 1 when any exception was caught, 2 for
                    ' the usage text.
                    Return 2
            End Select
            Return 0
        Catch ex As Exception
            ' Only the message is printed, so a bad GatewayId that CInt cannot parse also ends
            ' here with code 1.
            Console.WriteLine(ex.Message)
            Return 1
        End Try
    End Function

    Private Function NewGeocoder(ByVal serviceId As String) As Geocoder
        ' The ServicePassword setting is read afresh for each Geocoder; a missing setting gives
        ' Nothing.
        Return New Geocoder With {.GeocoderAccount = New GeocoderAccount With {.ServiceId = serviceId, .ServicePassword = ConfigurationManager.AppSettings("ServicePassword")}}
    End Function

    Private Sub Geocode(ByVal serviceId As String, ByVal address As String)
        Dim found As FindResults = NewGeocoder(serviceId).GeocodeAddress(address)
        If found Is Nothing OrElse found.Results Is Nothing OrElse found.Results.Length = 0 Then
            Console.WriteLine("No match")
            Return
        End If
        Console.WriteLine("{0} found", found.NumberFound)
        For Each result As FindResult In found.Results
            Console.WriteLine("{0:0.00}  {1}  ({2}, {3})", result.Score, result.FoundLocation.Address.FormattedAddress, result.FoundLocation.LatLong.Latitude, result.FoundLocation.LatLong.Longitude)
        Next
    End Sub

    Private Sub Route(ByVal serviceId As String, ByVal stops() As String)
        ' Kilometres are asked for so that the "km" labels printed below are right.
        Dim found As BeaconGeocode.Route = NewGeocoder(serviceId).GetRoute(stops, New RouteOptions With {.DistanceUnit = DistanceUnit.Kilometer})
        If found Is Nothing OrElse found.Itinerary Is Nothing Then
            Console.WriteLine("No route")
            Return
        End If
        ' The backslash is integer division, so a driving time of 125 prints as 2 minutes; each
        ' direction's duration is cut the same way.
        Console.WriteLine("{0:0.0} km, {1} min driving", found.Itinerary.Distance, found.Itinerary.DrivingTime \ 60)
        For Each segment As Segment In found.Itinerary.Segments
            For Each direction As Direction In segment.Directions
                Console.WriteLine("  {0,-8} {1}  {2:0.0} km, {3} min  ({4}, {5})", direction.Action, direction.Instruction, direction.Distance, direction.Duration \ 60, direction.LatLong.Latitude, direction.LatLong.Longitude)
            Next
        Next
    End Sub

    Private Sub Vehicles(ByVal account() As String)
        ' part(i) gives Nothing for an argument that was not given, so with {"3", "A1"} the user
        ' name, password and both fleet values are Nothing.
        Dim part = Function(i As Integer) If(account.Length > i, account(i), Nothing)
        ' account(0) is always there because Main needs at least two arguments.
        Dim gateway As New GpsGateway With {.GpsAccount = New GpsAccount With {.GatewayId = CInt(account(0)), .AccountId = part(1), .AccountUserName = part(2), .AccountPassword = part(3), .FleetId = part(4), .FleetPassword = part(5)}}
        For Each vehicle As GpsVehicle In gateway.GetVehicles()
            Console.WriteLine("{0}  ({1}, {2})  {3} mph, heading {4}  at {5:yyyy-MM-dd HH:mm:ss}", vehicle.VehicleId, vehicle.Latitude, vehicle.Longitude, vehicle.Speed, vehicle.Direction, vehicle.LocationTime)
        Next
    End Sub

End Module
