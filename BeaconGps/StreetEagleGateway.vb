' Adapts the StreetEagle wsInsight VehicleData web service to the gateway model, mapping its
' vehicles, messages and jobs to and from the shared Gps types. A single lazily created service
' proxy is held in a WithEvents field. Its GetVehiclesCompleted and GetMessagesCompleted events
' therefore arrive at the two handlers here, which convert the results or errors and raise the
' base class completed events. Each async call passes a GpsAsyncRequestState as user state so the
' handler can report which account the answer belongs to. Synchronous calls use the same proxy and
' the same conversion helpers.
Imports BeaconGps.wsInsight

''' <summary>
''' ComClass exposes the gateway to COM under these GUIDs, which must stay fixed once clients are
''' registered.
''' </summary>
<ComClass(StreetEagleGateway.ClassId, StreetEagleGateway.InterfaceId, StreetEagleGateway.EventsId)> _
Public Class StreetEagleGateway : Inherits BaseGateway

    Public Const ClassId As String = "f7b81e57-8cb2-40df-bb2e-61b81d03a44b"
    Public Const InterfaceId As String = "c4589bb0-cfba-42e2-b866-bac4215bae9e"
    Public Const EventsId As String = "7b1b2fde-d1f8-4b34-8058-63e0ce7a3278"
    Public Const StreetEagleId As Integer = 7

    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below attach as soon as the property assigns an
    ''' instance.
    ''' </summary>
    Private WithEvents _streetEagleWebService As VehicleData


#Region " Overrides "

    Public Overrides ReadOnly Property GatewayId() As Integer
        Get
            Return StreetEagleGateway.StreetEagleId
        End Get
    End Property

    Public Overrides ReadOnly Property GatewayName() As String
        Get
            Return "StreetEagle"
        End Get
    End Property

    Public Overrides ReadOnly Property GatewayWebsite() As String
        Get
            Return "http://www.streeteaglegps.com/"
        End Get
    End Property

    ''' <summary>
    ''' These flags advertise the SendJob, GetMessages and async message overrides implemented in
    ''' this class.
    ''' </summary>
    Public Overrides ReadOnly Property SupportsSendMessage() As Boolean
        Get
            Return True
        End Get
    End Property

    Public Overrides ReadOnly Property SupportsSendJob() As Boolean
        Get
            Return True
        End Get
    End Property

    Public Overrides ReadOnly Property SupportsReceiveJobUpdates() As Boolean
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


#Region " Declarations "

    ''' <summary>
    ''' Created on first use and then shared, so every call and every outstanding async request goes
    ''' through one proxy instance; completions are told apart only by their UserState.
    ''' </summary>
    Private ReadOnly Property StreetEagleWebService() As VehicleData
        Get
            If _streetEagleWebService Is Nothing Then
                _streetEagleWebService = New VehicleData()
            End If
            Return _streetEagleWebService
        End Get
    End Property

#End Region


#Region " StreetEagle Web Service "


    Friend Overrides Function GetVehicle(ByVal vehicleId As String) As GpsVehicle

        ' Each lookup fetches the whole fleet and scans it, returning the first vehicle whose id
        ' compares equal.
        For Each vehicle As GpsVehicle In GetVehicles()
            If vehicle.VehicleId = vehicleId Then Return vehicle
        Next

        ' Thrown when no vehicle matches, including when the fleet is empty.
        Throw New Exception("Invalid VehicleId")

    End Function

    Friend Overrides Function GetVehicles() As List(Of GpsVehicle)

        Dim vehicles As New List(Of GpsVehicle)
        Dim insightVehicles As wsInsight.GPSVehicle() = Me.StreetEagleWebService.GetVehicles(Me.GpsAccount.AccountId)
        ' A null or empty service array gives a new empty list instead of Nothing.
        If insightVehicles IsNot Nothing AndAlso insightVehicles.Count > 0 Then
            Return GetVehiclesFromInsightVehicles(insightVehicles)
        Else
            Return New List(Of GpsVehicle)
        End If

    End Function

    Friend Overrides Sub GetVehiclesAsync()
        ' Here the request in the state is the proxy itself; the handler only uses the account.
        Dim requestState As New GpsAsyncRequestState(Of VehicleData)(Me.StreetEagleWebService, Me.GpsAccount)
        Me.StreetEagleWebService.GetVehiclesAsync(Me.GpsAccount.AccountId, requestState)
    End Sub

    Private Sub _streetEagleWebService_GetVehiclesCompleted(ByVal sender As Object, ByVal e As wsInsight.GetVehiclesCompletedEventArgs) Handles _streetEagleWebService.GetVehiclesCompleted
        Dim eventArgs As New GetVehiclesEventArgs()
        ' The cast holds because GetVehiclesAsync always passes this state type as UserState.
        eventArgs.GpsAccount = CType(e.UserState, GpsAsyncRequestState(Of VehicleData)).GpsAccount
        If e.Error Is Nothing Then
            ' A null Result converts to an empty list, so the event is still raised with an empty
            ' array.
            eventArgs.Vehicles = GetVehiclesFromInsightVehicles(e.Result).ToArray
        Else
            eventArgs.GpsError = New GpsError
            With eventArgs.GpsError
                .Message = e.Error.Message
                .Source = e.Error.Source
                .StackTrace = e.Error.StackTrace
            End With
        End If
        RaiseGetVehiclesCompleted(eventArgs)
    End Sub

    Friend Overrides Function GetMessages(ByVal previousMessageId As String) As List(Of GpsMessage)

        Dim Messages As New List(Of GpsMessage)
        ' previousMessageId is forwarded unchanged; how it limits the result is up to the service.
        Dim insightMessages As wsInsight.GPSMessage() = Me.StreetEagleWebService.GetMessages(Me.GpsAccount.AccountId, previousMessageId)
        If insightMessages IsNot Nothing AndAlso insightMessages.Count > 0 Then
            Return GetMessagesFromInsightMessages(insightMessages)
        Else
            Return New List(Of GpsMessage)
        End If

    End Function

    Friend Overrides Sub GetMessagesAsync(ByVal previousMessageId As String)
        Dim requestState As New GpsAsyncRequestState(Of VehicleData)(Me.StreetEagleWebService, Me.GpsAccount)
        Me.StreetEagleWebService.GetMessagesAsync(Me.GpsAccount.AccountId, previousMessageId, requestState)
    End Sub

    Private Sub _streetEagleWebService_GetMessagesCompleted(ByVal sender As Object, ByVal e As wsInsight.GetMessagesCompletedEventArgs) Handles _streetEagleWebService.GetMessagesCompleted
        ' A successful call with no result raises no event at all, unlike the vehicles handler.
        ' AndAlso keeps Result unread when Error is set.
        If e.Error Is Nothing AndAlso e.Result Is Nothing Then Exit Sub
        Dim eventArgs As New GetMessagesEventArgs()
        eventArgs.GpsAccount = CType(e.UserState, GpsAsyncRequestState(Of VehicleData)).GpsAccount
        If e.Error Is Nothing Then
            eventArgs.Messages = GetMessagesFromInsightMessages(e.Result).ToArray
        Else
            eventArgs.GpsError = New GpsError
            With eventArgs.GpsError
                .Message = e.Error.Message
                .Source = e.Error.Source
                .StackTrace = e.Error.StackTrace
            End With
        End If
        RaiseGetMessagesCompleted(eventArgs)
    End Sub

    ''' <summary>
    ''' job is only read, although it is passed ByRef.
    ''' </summary>
    Friend Overrides Sub SendJob(ByVal vehicleId As String, ByRef job As GpsJob)

        ' StreetEagle GPS waypoints must be arranged as follows:
        ' 1 = Incident:     send Incident location (latitude and longitude), include Destination as next point
        ' 2 = Destination:  send Incident location (latitude and longitude), omit Destination, 
        ' 3 = Service:      send Incident location (latitude and longitude), omit Destination

        Dim waypoints As New List(Of gpsWaypoint)
        Dim waypoint As gpsWaypoint
        ' Both points present gives "Incident" then "Destination". Incident alone gives one
        ' "Service" point, destination alone gives only "Destination", and neither gives an empty
        ' waypoint array.
        If job.Incident IsNot Nothing Then
            waypoint = New gpsWaypoint
            With waypoint
                If job.Desitnation IsNot Nothing Then .WaypointName = "Incident" Else .WaypointName = "Service"
                .Latitude = job.Incident.Latitude
                .Longitude = job.Incident.Longitude
            End With
            waypoints.Add(waypoint)
        End If
        If job.Desitnation IsNot Nothing Then
            waypoint = New gpsWaypoint
            With waypoint
                .WaypointName = "Destination"
                .Latitude = job.Desitnation.Latitude
                .Longitude = job.Desitnation.Longitude
            End With
            waypoints.Add(waypoint)
        End If

        ' The job's Message is sent as the service's JobDescription.
        Dim insightJob As New wsInsight.GPSJob
        With insightJob
            .JobID = job.JobId
            .JobDescription = job.Message
            .Contact = job.Contact
            .ContactPhone = job.ContactPhone
            .Waypoints = waypoints.ToArray
        End With

        ' response is string "success" if successful.  
        Dim insightResponse As String = Me.StreetEagleWebService.SendJob(Me.GpsAccount.AccountId, vehicleId, insightJob)
        ' In VB Nothing compares equal to "", so a null reply throws here before ToLower is
        ' reached. The prefix test ignores case, so a reply of "Success - queued" passes.
        If insightResponse = "" OrElse Not insightResponse.ToLower.StartsWith("success") Then
            Throw New Exception("Unable to send job: " & insightResponse)
        End If

    End Sub


#End Region


#Region " Convert StreetEagle Web Service Responses "


    'Usage:
    '------
    '   Dim Vehicles as List(Of GpsVehicle) = GetVehiclesFromInsightVehicles(<insight vehicles array>)
    Private Function GetVehiclesFromInsightVehicles(ByVal insightVehs() As wsInsight.GPSVehicle) As List(Of GpsVehicle)

        ' A null or empty array gives an empty list. Fields are copied as is, with no speed
        ' scaling like the iTrak parser applies.
        Dim Vehicles As New List(Of GpsVehicle)
        Dim vehicle As GpsVehicle = Nothing
        If insightVehs IsNot Nothing AndAlso insightVehs.Count > 0 Then
            For Each veh As wsInsight.GPSVehicle In insightVehs
                vehicle = New GpsVehicle
                With vehicle
                    .VehicleId = veh.VehicleId
                    .LocationTime = veh.LocationTime
                    .Latitude = veh.Latitude
                    .Longitude = veh.Longitude
                    .Speed = veh.Speed
                    .Direction = veh.Direction
                End With
                Vehicles.Add(vehicle)
            Next
        End If

        Return Vehicles

    End Function

    ''' <summary>
    ''' Same null and empty handling as the vehicle conversion, one GpsMessage per service message.
    ''' </summary>
    Private Function GetMessagesFromInsightMessages(ByVal insightMessages() As wsInsight.GPSMessage) As List(Of GpsMessage)

        Dim Messages As New List(Of GpsMessage)
        Dim messageObject As GpsMessage = Nothing
        If insightMessages IsNot Nothing AndAlso insightMessages.Count > 0 Then
            For Each message As wsInsight.GPSMessage In insightMessages
                messageObject = New GpsMessage
                With messageObject
                    .MessageId = message.MessageID
                    .MessageTime = message.MessageTime
                    .JobId = message.JobID
                    .VehicleId = message.VehicleId
                    ' CType converts by value, so for a numeric or enum status the service codes
                    ' and the GpsJobStatus values must agree.
                    .JobStatus = CType(message.JobStatus, GpsMessage.GpsJobStatus)
                    .StatusMessage = message.StatusMessage
                    .ETA = message.ETA
                End With
                Messages.Add(messageObject)
            Next
        End If

        Return Messages

    End Function

#End Region

End Class
