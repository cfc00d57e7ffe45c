Imports BeaconGps.wsC3

''' <summary>
''' The C3 provider (1): vehicles are the devices of the account, located through the wsC3 proxy
''' with the account's user name and password.
''' </summary>
<ComClass(C3Gateway.ClassId, C3Gateway.InterfaceId, C3Gateway.EventsId)> _
Public Class C3Gateway : Inherits BaseGateway

    Public Const ClassId As String = "a3f9074e-90bf-4c62-a91e-1c88d3d9a40c"
    Public Const InterfaceId As String = "3e35b006-c9b1-47a0-96cf-d75f534085eb"
    Public Const EventsId As String = "4aa3e420-8834-4f23-990b-3d90cc126083"
    Friend Const C3GatewayId As Integer = 1

    ''' <summary>
    ''' WithEvents lets the Handles clause below receive the completed event of this one proxy.
    ''' </summary>
    Private WithEvents _c3WebService As C3Service

#Region " Overrides "

    Public Overrides ReadOnly Property GatewayId() As Integer
        Get
            Return C3Gateway.C3GatewayId
        End Get
    End Property

    Public Overrides ReadOnly Property GatewayName() As String
        Get
            Return "C3"
        End Get
    End Property

    Public Overrides ReadOnly Property GatewayWebsite() As String
        Get
            Return "http://www.c3systems.com"
        End Get
    End Property

    Public Overrides ReadOnly Property IsServerSideGps() As Boolean
        Get
            Return True
        End Get
    End Property

#End Region

    Private ReadOnly Property C3WebService() As C3Service
        Get
            If _c3WebService Is Nothing Then
                _c3WebService = New C3Service()
            End If
            Return _c3WebService
        End Get
    End Property

#Region " C3 Web Service "

    ''' <summary>
    ''' An unknown device comes back with no location and throws.
    ''' </summary>
    Friend Overrides Function GetVehicle(ByVal vehicleId As String) As GpsVehicle
        Dim vehicles As List(Of GpsVehicle) = GetVehiclesFromC3Response(Me.C3WebService.locateDevice(Me.GpsAccount.AccountUserName, Me.GpsAccount.AccountPassword, vehicleId))
        If vehicles.Count > 0 Then Return vehicles(0)
        Throw New Exception("Invalid VehicleId or AccountId")
    End Function

    Friend Overrides Function GetVehicles() As List(Of GpsVehicle)
        Return GetVehiclesFromC3Response(Me.C3WebService.locateAllDevices(Me.GpsAccount.AccountUserName, Me.GpsAccount.AccountPassword))
    End Function

    Friend Overrides Sub GetVehiclesAsync()
        Dim requestState As New GpsAsyncRequestState(Of C3Service)(Me.C3WebService, Me.GpsAccount)
        Me.C3WebService.locateAllDevicesAsync(Me.GpsAccount.AccountUserName, Me.GpsAccount.AccountPassword, requestState)
    End Sub

    ''' <summary>
    ''' A failed call, or an answer that carries an error text, is reported through GpsError.
    ''' </summary>
    Private Sub _c3WebService_locateAllDevicesCompleted(ByVal sender As Object, ByVal e As locateAllDevicesCompletedEventArgs) Handles _c3WebService.locateAllDevicesCompleted
        Dim eventArgs As New GetVehiclesEventArgs()
        eventArgs.GpsAccount = CType(e.UserState, GpsAsyncRequestState(Of C3Service)).GpsAccount
        Try
            eventArgs.Vehicles = GetVehiclesFromC3Response(e.Result).ToArray
        Catch ex As Exception
            eventArgs.GpsError = New GpsError
            With eventArgs.GpsError
                .Message = If(ex.InnerException, ex).Message
                .Source = ex.Source
                .StackTrace = ex.StackTrace
            End With
        End Try
        RaiseGetVehiclesCompleted(eventArgs)
    End Sub

#End Region

    ''' <summary>
    ''' An answer that carries an error text throws it; one with no locations gives an empty list.
    ''' </summary>
    Private Function GetVehiclesFromC3Response(ByVal response As C3UnitLocationResponse) As List(Of GpsVehicle)
        If Not String.IsNullOrEmpty(response.errorMessage) Then Throw New Exception(response.errorMessage)
        Dim vehicles As New List(Of GpsVehicle)
        If response.UnitLocations IsNot Nothing Then
            For Each unit As C3UnitLocation In response.UnitLocations
                vehicles.Add(New GpsVehicle With {.VehicleId = unit.deviceId, .Latitude = unit.latitude, .Longitude = unit.longitude, .Speed = unit.speed, .Direction = unit.heading, .LocationTime = unit.locationTime})
            Next
        End If
        Return vehicles
    End Function

End Class
