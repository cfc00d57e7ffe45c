Imports BeaconGps

''' <summary>
''' The providers that have a protocol, through GpsGateway against their stand-ins.
''' </summary>
Public MustInherit Class GpsProviderTests
    Implements IClassFixture(Of StandIns)

    ''' <summary>
    ''' Gives each provider test a gateway whose account carries the given id and credentials;
    ''' FleetId and FleetPassword are the same for every test, and a provider that needs no account
    ''' id or user name is passed Nothing.
    ''' </summary>
    Protected Shared Function NewGateway(ByVal gatewayId As Integer, ByVal accountId As String, ByVal userName As String, ByVal password As String) As GpsGateway
        Return New GpsGateway With {.GpsAccount = New GpsAccount With {.GatewayId = gatewayId, .AccountId = accountId, .AccountUserName = userName, .AccountPassword = password, .FleetId = "77", .FleetPassword = "fleetpass"}}
    End Function

    ''' <summary>
    ''' Calls GetVehiclesAsync and blocks until GetVehiclesCompleted fires, then returns that
    ''' event's arguments for the test to inspect.
    ''' </summary>
    Protected Shared Function VehiclesAsync(ByVal gateway As GpsGateway) As GetVehiclesEventArgs
        Dim received As GetVehiclesEventArgs = Nothing
        ' The handler may run on another thread, so the event signals this flag; without it the
        ' test could read received before the handler has set it.
        Dim done As New Threading.ManualResetEventSlim()
        AddHandler gateway.GetVehiclesCompleted, Sub(sender, e)
                                                     received = e
                                                     done.Set()
                                                 End Sub
        gateway.GetVehiclesAsync()
        ' Wait returns False after 10 seconds, so an event that never fires fails here with this
        ' message instead of a NullReferenceException on the next line.
        Assert.True(done.Wait(10000), "GetVehiclesCompleted was not raised")
        ' Assert.Same checks that the event carries the very account object the gateway holds, not
        ' an equal copy.
        Assert.Same(gateway.GpsAccount, received.GpsAccount)
        Return received
    End Function

End Class

Public Class ITrakTests
    Inherits GpsProviderTests

    <Fact>
    Public Sub ReadsTheFleetWithSpeedInMph()
        Dim gateway = NewGateway(4, "1001", "dispatch", "secret")
        Dim vehicles = gateway.GetVehicles()
        Assert.Equal({"501", "502"}, vehicles.Select(Function(v) v.VehicleId).ToArray())
        ' The first vehicle's speed, heading and location time come through as given; the second
        ' vehicle's Direction reads 0.
        Assert.Equal(55, vehicles(0).Speed)
        Assert.Equal(180, vehicles(0).Direction)
        Assert.Equal(New Date(2026, 12, 1, 8, 30, 15), vehicles(0).LocationTime)
        Assert.Equal(0, vehicles(1).Direction)

        Dim one = gateway.GetVehicle("502")
        Assert.Equal(47.2366, one.Latitude)
        Assert.Equal(-122.427, one.Longitude)
        ' The same latitude under de-DE shows that the coordinates are parsed without the thread
        ' culture, since a comma-decimal culture would read "47.2366" differently.
        Assert.Equal(47.2366, StandIns.InGermanCulture(Function() gateway.GetVehicle("502")).Latitude)
        ' An unknown vehicle throws a plain Exception whose text names both VehicleId and
        ' AccountId.
        Assert.Equal("Invalid VehicleId or AccountId", Assert.Throws(Of Exception)(Function() gateway.GetVehicle("999")).Message)

        ' The async path returns the same vehicles in the same order as the blocking call.
        Assert.Equal({"501", "502"}, VehiclesAsync(gateway).Vehicles.Select(Function(v) v.VehicleId).ToArray())
    End Sub

    <Fact>
    Public Sub WrongPasswordFindsNoVehicle()
        ' For gateway 4, a wrong password yields an empty list, not an exception; gateway 1
        ' instead reports an error (see C3Tests).
        Assert.Empty(NewGateway(4, "1001", "dispatch", "wrong").GetVehicles())
    End Sub

    <Fact>
    Public Sub UnreachableServiceIsReportedThroughTheEvent()
        ' The ITrakUrl setting lives in the library's My.MySettings, reached here by reflection
        ' through its shared Default instance; the test relies on the gateway reading it on each
        ' call.
        Dim settings = CType(GetType(GpsGateway).Assembly.GetType("BeaconGps.My.MySettings").GetProperty("Default").GetValue(Nothing), Configuration.ApplicationSettingsBase)
        Dim url = settings("ITrakUrl")
        ' Port 1 on the loopback address has nothing listening, so the connection fails quickly.
        settings("ITrakUrl") = "http://127.0.0.1:1/itrak"
        Try
            Dim received = VehiclesAsync(NewGateway(4, "1001", "dispatch", "secret"))
            Assert.Null(received.Vehicles)
            ' Only a non-empty message is checked, because the exact text comes from the failed
            ' network call.
            Assert.NotEmpty(received.GpsError.Message)
        Finally
            ' Default is shared by the whole process, so the URL must be put back, or later tests
            ' would also hit the dead port.
            settings("ITrakUrl") = url
        End Try
    End Sub

End Class

Public Class StreetEagleTests
    Inherits GpsProviderTests

    ''' <summary>
    ''' Gateway 7 is reached with an account id only; the user name and password are Nothing.
    ''' </summary>
    Private ReadOnly gateway As GpsGateway = NewGateway(7, "SE-42", Nothing, Nothing)

    <Fact>
    Public Sub ReadsTheFleet()
        Dim vehicles = gateway.GetVehicles()
        Assert.Equal({"TRUCK-1", "TRUCK-2"}, vehicles.Select(Function(v) v.VehicleId).ToArray())
        Assert.Equal(40, vehicles(0).Speed)
        Assert.Equal(270, vehicles(0).Direction)
        Assert.Equal(39.0848, gateway.GetVehicle("TRUCK-2").Latitude)
        Assert.Equal(2, VehiclesAsync(gateway).Vehicles.Length)
    End Sub

    <Fact>
    Public Sub JobSentComesBackAsAMessageWithItsEta()
        ' A fresh Guid lets Single find exactly this job among messages left on the shared server
        ' by other tests.
        Dim jobId = Guid.NewGuid().ToString()
        Dim job As New GpsJob With {.JobId = jobId, .Message = "Tow from Springfield", .Incident = New GpsLocation With {.Latitude = 39.7973, .Longitude = -89.6453}, .Desitnation = New GpsLocation With {.Latitude = 41.8789, .Longitude = -87.6359}}
        gateway.SendJob("TRUCK-1", job)

        ' Passing "0" reads the messages from the start, and Single fails if the job appears more
        ' than once.
        Dim message = gateway.GetMessages("0").Single(Function(m) m.JobId = jobId)
        Assert.Equal("TRUCK-1", message.VehicleId)
        Assert.Equal(GpsMessage.GpsJobStatus.Sent, message.JobStatus)
        Assert.Contains("Tow from Springfield", message.StatusMessage)
        ' The ETA lies between 100 and 110 minutes after the message time.
        Assert.InRange((message.ETA - message.MessageTime).TotalMinutes, 100, 110)
        ' Asking after a message's own id returns only later messages, so the job is no longer
        ' there.
        Assert.DoesNotContain(gateway.GetMessages(message.MessageId), Function(m) m.JobId = jobId)

        Dim received As GetMessagesEventArgs = Nothing
        Dim done As New Threading.ManualResetEventSlim()
        AddHandler gateway.GetMessagesCompleted, Sub(sender, e)
                                                     received = e
                                                     done.Set()
                                                 End Sub
        gateway.GetMessagesAsync("0")
        Assert.True(done.Wait(10000))
        ' The async read returns the same job with the same ETA as the blocking read.
        Assert.Contains(received.Messages, Function(m) m.JobId = jobId AndAlso m.ETA = message.ETA)
    End Sub

    <Fact>
    Public Sub JobToAnUnknownVehicleFails()
        ' A vehicle the fleet does not have fails the send with a plain Exception.
        Dim ex = Assert.Throws(Of Exception)(Sub() gateway.SendJob("TRUCK-9", New GpsJob With {.JobId = "x"}))
        Assert.StartsWith("Unable to send job", ex.Message)
    End Sub

End Class

Public Class C3Tests
    Inherits GpsProviderTests

    ''' <summary>
    ''' Gateway 1 uses the user name and password only, with no account id.
    ''' </summary>
    Private ReadOnly gateway As GpsGateway = NewGateway(1, Nothing, "c3user", "c3pass")

    <Fact>
    Public Sub LocatesTheDevices()
        Dim vehicles = gateway.GetVehicles()
        Assert.Equal({"C3-100", "C3-200"}, vehicles.Select(Function(v) v.VehicleId).ToArray())
        Assert.Equal(60, vehicles(1).Speed)
        Assert.Equal(New Date(2026, 12, 1, 10, 2, 10), vehicles(1).LocationTime)
        Assert.Equal(41.8789, gateway.GetVehicle("C3-100").Latitude)
        ' An unknown device fails with the same text as gateway 4.
        Assert.Equal("Invalid VehicleId or AccountId", Assert.Throws(Of Exception)(Function() gateway.GetVehicle("C3-999")).Message)
        Assert.Equal(2, VehiclesAsync(gateway).Vehicles.Length)
    End Sub

    <Fact>
    Public Sub FailingAsyncCallIsReportedThroughTheEvent()
        ' Unlike gateway 4, a wrong password here is an error, and it arrives through the event
        ' with this exact message while Vehicles is Nothing.
        Dim received = VehiclesAsync(NewGateway(1, Nothing, "c3user", "wrong"))
        Assert.Null(received.Vehicles)
        Assert.Equal("Invalid user name or password", received.GpsError.Message)
    End Sub

End Class

Public Class TeletracTests
    Inherits GpsProviderTests

    ''' <summary>
    ''' Gateway 2 also uses only the user name and password.
    ''' </summary>
    Private ReadOnly gateway As GpsGateway = NewGateway(2, Nothing, "ttuser", "ttpass")

    <Fact>
    Public Sub ReadsTheVehicles()
        Dim vehicles = gateway.GetVehicles()
        Assert.Equal({"Van 7", "Van 9"}, vehicles.Select(Function(v) v.VehicleId).ToArray())
        Assert.Equal(New Date(2026, 12, 1, 11, 25, 45), vehicles(1).LocationTime)
        Assert.Equal(34.1341, gateway.GetVehicle("Van 9").Latitude)
        Assert.Equal(2, VehiclesAsync(gateway).Vehicles.Length)
    End Sub

    <Fact>
    Public Sub SendMessageReachesTheVehicle()
        ' A Guid in the text makes sure the Contains check cannot match a message sent earlier in
        ' the same process, since SentMessages keeps every (vehicle, text) pair sent.
        Dim text = "Pick up at dock " & Guid.NewGuid().ToString()
        gateway.SendMessage("Van 7", text)
        Assert.Contains(Tuple.Create("Van 7", text), Stubs.TeletracStandIn.SentMessages)
        ' "Van 1" is not in the fleet, so the send throws an Exception whose message begins this
        ' way.
        Assert.StartsWith("Unable to send message", Assert.Throws(Of Exception)(Sub() gateway.SendMessage("Van 1", "hello")).Message)
    End Sub

End Class
