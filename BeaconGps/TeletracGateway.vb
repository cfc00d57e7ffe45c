Imports BeaconGps.wsTeletrac

''' <summary>
''' The Teletrac provider (2): vehicles and outbound messages through the wsTeletrac XML gateway,
''' with the account's user name and password. Teletrac reports no speed or heading.
''' </summary>
<ComClass(TeletracGateway.ClassId, TeletracGateway.InterfaceId, TeletracGateway.EventsId)> _
Public Class TeletracGateway : Inherits BaseGateway

    ''' <summary>
    ''' The ComClass attribute above reads these three constants, so they fix the class's COM
    ''' identity.
    ''' </summary>
    Public Const ClassId As String = "0d7ae86c-9bb3-4197-b59f-1590e2cd1d12"
    Public Const InterfaceId As String = "f5ed51e4-fdc6-4814-a8a7-304f3c098e36"
    Public Const EventsId As String = "c9d983b0-c9b4-49d5-8f1b-3ebccbcfdfd6"
    ''' <summary>
    ''' GatewayId returns this constant, so an account is routed here when its GatewayId is 2.
    ''' </summary>
    Friend Const TeletracGatewayId As Integer = 2

    ''' <summary>
    ''' WithEvents wires the Handles clause below to whichever proxy this field holds, and assigning
    ''' the field hooks it up.
    ''' </summary>
    Private WithEvents _teletracWebService As XmlGateway

#Region " Overrides "

    Public Overrides ReadOnly Property GatewayId() As Integer
        Get
            Return TeletracGateway.TeletracGatewayId
        End Get
    End Property

    Public Overrides ReadOnly Property GatewayName() As String
        Get
            Return "Teletrac"
        End Get
    End Property

    Public Overrides ReadOnly Property GatewayWebsite() As String
        Get
            Return "http://www.teletrac.net"
        End Get
    End Property

    ''' <summary>
    ''' Outbound messages are the only send operation; SendJob and both receive flags stay at the
    ''' base default of False.
    ''' </summary>
    Public Overrides ReadOnly Property SupportsSendMessage() As Boolean
        Get
            Return True
        End Get
    End Property

    Public Overrides ReadOnly Property IsServerSideGps() As Boolean
        Get
            Return True
        End Get
    End Property

#End Region

    ''' <summary>
    ''' A proxy is created once per gateway object and then reused, so every asynchronous completion
    ''' reaches the single handler below.
    ''' </summary>
    Private ReadOnly Property TeletracWebService() As XmlGateway
        Get
            If _teletracWebService Is Nothing Then
                _teletracWebService = New XmlGateway()
            End If
            Return _teletracWebService
        End Get
    End Property

#Region " Teletrac Web Service "

    ''' <summary>
    ''' Fetches the whole fleet and scans it, as the gateway has no call for one vehicle.
    ''' </summary>
    Friend Overrides Function GetVehicle(ByVal vehicleId As String) As GpsVehicle
        ' Every lookup makes a full round trip for the whole fleet, and the first vehicle whose
        ' name matches wins.
        For Each vehicle As GpsVehicle In GetVehicles()
            If vehicle.VehicleId = vehicleId Then Return vehicle
        Next
        ' An empty fleet lands here too.
        Throw New Exception("Invalid VehicleId")
    End Function

    Friend Overrides Function GetVehicles() As List(Of GpsVehicle)
        Return GetVehiclesFromTeletracResponse(Me.TeletracWebService.GetVehicles(Me.GpsAccount.AccountUserName, Me.GpsAccount.AccountPassword))
    End Function

    Friend Overrides Sub GetVehiclesAsync()
        ' The account is captured now because the GpsAccount property can be set again before the
        ' call completes; the completion handler reads only the account back from this state.
        Dim requestState As New GpsAsyncRequestState(Of XmlGateway)(Me.TeletracWebService, Me.GpsAccount)
        Me.TeletracWebService.GetVehiclesAsync(Me.GpsAccount.AccountUserName, Me.GpsAccount.AccountPassword, requestState)
    End Sub

    Private Sub _teletracWebService_GetVehiclesCompleted(ByVal sender As Object, ByVal e As wsTeletrac.GetVehiclesCompletedEventArgs) Handles _teletracWebService.GetVehiclesCompleted
        Dim eventArgs As New GetVehiclesEventArgs()
        eventArgs.GpsAccount = CType(e.UserState, GpsAsyncRequestState(Of XmlGateway)).GpsAccount
        ' On success Vehicles is filled, and on failure GpsError is filled and Vehicles stays
        ' Nothing.
        If e.Error Is Nothing Then
            eventArgs.Vehicles = GetVehiclesFromTeletracResponse(e.Result).ToArray
        Else
            eventArgs.GpsError = New GpsError
            With eventArgs.GpsError
                ' The message comes from e.Error itself, not from its inner exception.
                .Message = e.Error.Message
                .Source = e.Error.Source
                .StackTrace = e.Error.StackTrace
            End With
        End If
        ' The event is raised in both cases, so a subscriber tells them apart by whether GpsError
        ' is Nothing.
        RaiseGetVehiclesCompleted(eventArgs)
    End Sub

    ''' <summary>
    ''' The gateway acknowledges with AckSuccess "true"; anything else throws.
    ''' </summary>
    Friend Overrides Sub SendMessage(ByVal vehicleId As String, ByVal message As String)
        Dim response As TResponse = Me.TeletracWebService.SendOutboundMessage(Me.GpsAccount.AccountUserName, Me.GpsAccount.AccountPassword, vehicleId, message)
        ' Only the first acknowledgement is read, and OrElse keeps ServerAck(0) from being touched
        ' when the array is Nothing or empty. "TRUE" passes, while "1" or an empty AckSuccess
        ' throws.
        If response.ServerAck Is Nothing OrElse response.ServerAck.Length = 0 OrElse Not String.Equals(response.ServerAck(0).AckSuccess, "true", StringComparison.OrdinalIgnoreCase) Then
            Throw New Exception("Unable to send message to " & vehicleId)
        End If
    End Sub

#End Region

    ''' <summary>
    ''' EventDateTime is read as sent; a time that does not parse leaves LocationTime unset.
    ''' </summary>
    Private Function GetVehiclesFromTeletracResponse(ByVal response As TResponse) As List(Of GpsVehicle)
        Dim vehicles As New List(Of GpsVehicle)
        ' A response with no Vehicle array gives an empty list rather than Nothing.
        If response.Vehicle IsNot Nothing Then
            For Each teletracVehicle As TVehicles In response.Vehicle
                ' VehicleName becomes the VehicleId that GetVehicle matches on and that
                ' SendMessage callers pass. Speed and Direction stay 0.
                Dim vehicle As New GpsVehicle With {.VehicleId = teletracVehicle.VehicleName, .Latitude = teletracVehicle.Latitude, .Longitude = teletracVehicle.Longitude}
                Dim eventTime As Date
                ' The text is parsed with the invariant culture, so the month is read before the
                ' day. A text with no offset gives a Date whose Kind is Unspecified.
                If Date.TryParse(teletracVehicle.EventDateTime, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, eventTime) Then
                    vehicle.LocationTime = eventTime
                End If
                vehicles.Add(vehicle)
            Next
        End If
        Return vehicles
    End Function

End Class
