Imports BeaconGps

Public Class GpsGatewayTests

    <Fact>
    Public Sub GetGatewaysListsTheSevenProviders()
        ' GetGateways needs no GpsAccount; the ids run 1 to 7 in order and pair with the names by
        ' position.
        Dim gateways = New GpsGateway().GetGateways()
        Assert.Equal({1, 2, 3, 4, 5, 6, 7}, gateways.Select(Function(g) g.GatewayId).ToArray())
        Assert.Equal({"C3", "Teletrac", "VehiclePath", "iTrak", "TomTom WORK", "Contigo", "StreetEagle"}, gateways.Select(Function(g) g.GatewayName).ToArray())
        Assert.All(gateways, Sub(g) Assert.StartsWith("http", g.GatewayWebsite))
    End Sub

    <Fact>
    Public Sub CapabilitiesFollowTheAccountsGateway()
        ' The capability answers read the account's GatewayId on every call, so changing the id on
        ' the same account object below changes them.
        Dim gateway As New GpsGateway With {.GpsAccount = New GpsAccount With {.GatewayId = 7}}
        Assert.True(gateway.SupportsSendJob())
        Assert.True(gateway.SupportsReceiveJobUpdates())
        Assert.True(gateway.IsServerSideGps())
        ' Gateway 7 sends jobs and receives job updates, yet gives no vehicle updates.
        Assert.False(gateway.SupportsReceiveVehicleUpdates())
        gateway.GpsAccount.GatewayId = 4
        Assert.False(gateway.SupportsSendMessage())
        Assert.False(gateway.SupportsSendJob())
        Assert.False(gateway.IsServerSideGps())
    End Sub

    <Fact>
    Public Sub OperationAGatewayLacksNamesIt()
        Dim gateway As New GpsGateway With {.GpsAccount = New GpsAccount With {.GatewayId = 4}}
        ' An operation the gateway lacks raises NotSupportedException, not a plain Exception, and
        ' its message names the gateway.
        Assert.Contains("iTrak", Assert.Throws(Of NotSupportedException)(Sub() gateway.SendMessage("1", "hello")).Message)
    End Sub

    <Fact>
    Public Sub WithoutAccountOrWithUnknownGatewayCallsFail()
        Dim gateway As New GpsGateway()
        ' This check uses a lower-case "required", unlike the geocoder's "Required".
        Assert.Equal("GpsAccount is required", Assert.Throws(Of Exception)(Function() gateway.GetVehicles()).Message)
        gateway.GpsAccount = New GpsAccount With {.GatewayId = 9}
        ' An id outside 1 to 7 fails even for a capability question, not only for service calls.
        Assert.Equal("Invalid GatewayId", Assert.Throws(Of Exception)(Function() gateway.SupportsSendJob()).Message)
    End Sub

    <Fact>
    Public Sub AsyncCallWithoutAccountReportsThroughTheEvent()
        Dim gateway As New GpsGateway()
        Dim received As GetVehiclesEventArgs = Nothing
        AddHandler gateway.GetVehiclesCompleted, Sub(sender, e) received = e
        ' With no account, the event fires before GetVehiclesAsync returns, because received is
        ' read at once without waiting; the error comes in GpsError and Vehicles is Nothing, so
        ' nothing is thrown.
        gateway.GetVehiclesAsync()
        Assert.NotNull(received)
        Assert.Equal("GpsAccount is required", received.GpsError.Message)
        Assert.Null(received.Vehicles)
    End Sub

End Class
