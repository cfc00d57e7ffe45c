''' <summary>
''' Facade that picks one provider gateway by GpsAccount.GatewayId and forwards capability queries,
''' sends and fetches to it. GetGateway creates each provider instance on first use, keeps it in a
''' WithEvents field, and copies the current GpsAccount onto it on every call, so GpsAccount must be
''' set before any member except GetGateways. Asynchronous fetches finish through the provider's
''' completion event, which the Handles methods re-raise as this class's events. Failures while
''' choosing the gateway in the Async methods are reported through those same events instead of
''' being thrown.
''' </summary>
<ComClass("de111436-6577-4f18-9c9c-443718641cdb", "f004a2c4-7d8a-493e-8f62-ed2160752e7b", "cdc64835-d3bb-4a10-a5ad-6b978a856650")> _
Public Class GpsGateway

#Region " COM GUIDs "
    ' These  GUIDs provide the COM identity for this class 
    ' and its COM interfaces. If you change them, existing 
    ' clients will no longer be able to access the class.
    Public Const ClassId As String = "de111436-6577-4f18-9c9c-443718641cdb"
    Public Const InterfaceId As String = "f004a2c4-7d8a-493e-8f62-ed2160752e7b"
    Public Const EventsId As String = "cdc64835-d3bb-4a10-a5ad-6b978a856650"
#End Region

    ''' <summary>
    ''' Cached provider instances, created on first use by GetGateway and reused afterwards;
    ''' WithEvents makes the Handles clauses below attach to each one's events as soon as the field
    ''' is assigned.
    ''' </summary>
    Private WithEvents pC3Gateway As C3Gateway
    Private WithEvents pTeletracGateway As TeletracGateway
    Private WithEvents pVehiclePathGateway As VehiclePathGateway
    Private WithEvents pITrakGateway As ITrakGateway
    Private WithEvents pTomTomWorkGateway As TomTomWorkGateway
    Private WithEvents pContigoGateway As ContigoGateway
    Private WithEvents pStreetEagleGateway As StreetEagleGateway

    ''' <summary>
    ''' Read by GetGateway on every call; no gateway work can happen while this is Nothing.
    ''' </summary>
    Private _gpsAccount As GpsAccount
    Public Property GpsAccount() As GpsAccount
        Get
            Return _gpsAccount
        End Get
        Set(ByVal value As GpsAccount)
            _gpsAccount = value
        End Set
    End Property

    ''' <summary>
    ''' Raised either by relaying a provider's completion or directly by an Async method when
    ''' gateway selection fails, in which case e carries only GpsAccount and GpsError.
    ''' </summary>
    Public Event GetVehiclesCompleted(ByVal sender As Object, ByVal e As GetVehiclesEventArgs)
    Public Event GetMessagesCompleted(ByVal sender As Object, ByVal e As GetMessagesEventArgs)

    'Returns an array of the available Gateways
    Public Function GetGateways() As BaseGateway()
        ' Builds new instances separate from the cached fields, so they have no GpsAccount and
        ' none of their events reach this class; they serve only to enumerate providers.
        Dim lstGateway As List(Of BaseGateway) = New List(Of BaseGateway)
        lstGateway.Add(New C3Gateway)
        lstGateway.Add(New TeletracGateway)
        lstGateway.Add(New VehiclePathGateway)
        lstGateway.Add(New ITrakGateway)
        lstGateway.Add(New TomTomWorkGateway)
        lstGateway.Add(New ContigoGateway)
        lstGateway.Add(New StreetEagleGateway)
        Return lstGateway.ToArray
    End Function

    ''' <summary>
    ''' Resolves the gateway for the current account, throwing when the account is missing or its
    ''' GatewayId matches no provider.
    ''' </summary>
    Private Function GetGateway() As BaseGateway
        If Me.GpsAccount Is Nothing Then Throw New Exception("GpsAccount is required")
        Dim bg As BaseGateway = Nothing
        ' An id equal to none of the Case constants leaves bg Nothing and leads to the Invalid
        ' GatewayId exception below; switching to another GatewayId selects a different cached
        ' instance while earlier ones stay alive.
        Select Case Me.GpsAccount.GatewayId
            Case C3Gateway.C3GatewayId
                If pC3Gateway Is Nothing Then pC3Gateway = New C3Gateway
                bg = pC3Gateway
            Case TeletracGateway.TeletracGatewayId
                If pTeletracGateway Is Nothing Then pTeletracGateway = New TeletracGateway
                bg = pTeletracGateway
            Case VehiclePathGateway.VehiclePathGatewayId
                If pVehiclePathGateway Is Nothing Then pVehiclePathGateway = New VehiclePathGateway
                bg = pVehiclePathGateway
            Case ITrakGateway.ITrakGatewayId
                If pITrakGateway Is Nothing Then pITrakGateway = New ITrakGateway
                bg = pITrakGateway
            Case TomTomWorkGateway.TomTomWorkGatewayId
                If pTomTomWorkGateway Is Nothing Then pTomTomWorkGateway = New TomTomWorkGateway
                bg = pTomTomWorkGateway
            Case ContigoGateway.ContigoGatewayId
                If pContigoGateway Is Nothing Then pContigoGateway = New ContigoGateway
                bg = pContigoGateway
            Case StreetEagleGateway.StreetEagleId
                If pStreetEagleGateway Is Nothing Then pStreetEagleGateway = New StreetEagleGateway
                bg = pStreetEagleGateway
        End Select
        If bg Is Nothing Then
            Throw New Exception("Invalid GatewayId")
        Else
            ' Reassigned on every call, so a changed GpsAccount takes effect on the next operation
            ' even for an already cached gateway.
            bg.GpsAccount = Me.GpsAccount
            Return bg
        End If
    End Function

    ''' <summary>
    ''' Like the synchronous operations below, each capability query lets any GetGateway exception
    ''' propagate to the caller.
    ''' </summary>
    Public Function SupportsSendMessage() As Boolean
        Dim bg As BaseGateway = GetGateway()
        Return bg.SupportsSendMessage
    End Function
    Public Function SupportsSendJob() As Boolean
        Dim bg As BaseGateway = GetGateway()
        Return bg.SupportsSendJob
    End Function
    Public Function SupportsReceiveVehicleUpdates() As Boolean
        Dim bg As BaseGateway = GetGateway()
        Return bg.SupportsReceiveVehicleUpdates
    End Function
    Public Function SupportsReceiveJobUpdates() As Boolean
        Dim bg As BaseGateway = GetGateway()
        Return bg.SupportsReceiveJobUpdates
    End Function
    Public Function IsServerSideGps() As Boolean
        Dim bg As BaseGateway = GetGateway()
        Return bg.IsServerSideGps
    End Function

    Public Sub SendMessage(ByVal vehicleId As String, ByVal message As String)
        Dim bg As BaseGateway = GetGateway()
        bg.SendMessage(vehicleId, message)
    End Sub
    Public Sub SendJob(ByVal vehicleId As String, ByRef job As GpsJob)
        Dim bg As BaseGateway = GetGateway()
        bg.SendJob(vehicleId, job)
    End Sub
    Public Function GetMessages(ByVal previousMessageId As String) As GpsMessage()
        Dim bg As BaseGateway = GetGateway()
        ' ToArray turns the gateway's returned collection into the array type this class exposes.
        Return bg.GetMessages(previousMessageId).ToArray
    End Function
    ''' <summary>
    ''' Returns right away; the result arrives through GetMessagesCompleted, and any exception
    ''' thrown synchronously while resolving the gateway or starting the call is converted into that
    ''' same event, so callers have one completion path.
    ''' </summary>
    Public Sub GetMessagesAsync(ByVal previousMessageId As String)
        Try
            Dim bg As BaseGateway = GetGateway()
            bg.GetMessagesAsync(previousMessageId)
        Catch ex As Exception
            Dim e As New GetMessagesEventArgs
            ' Nothing when the failure was the missing account itself.
            e.GpsAccount = Me.GpsAccount
            e.GpsError = New GpsError
            With e.GpsError
                .Message = ex.Message
                .Source = ex.Source
                .StackTrace = ex.StackTrace
            End With
            ' Raised on the caller's thread before this method returns, with Me as sender.
            RaiseEvent GetMessagesCompleted(Me, e)
        End Try
    End Sub

    Public Function GetVehicle(ByVal vehicleId As String) As GpsVehicle
        Dim bg As BaseGateway = GetGateway()
        Return bg.GetVehicle(vehicleId)
    End Function
    Public Function GetVehicles() As GpsVehicle()
        Dim bg As BaseGateway = GetGateway()
        Return bg.GetVehicles().ToArray
    End Function
    ''' <summary>
    ''' Same pattern as GetMessagesAsync: the result comes through GetVehiclesCompleted, and a
    ''' selection or start-up failure is raised through it with GpsError filled.
    ''' </summary>
    Public Sub GetVehiclesAsync()
        Try
            Dim bg As BaseGateway = GetGateway()
            bg.GetVehiclesAsync()
        Catch ex As Exception
            Dim e As New GetVehiclesEventArgs
            e.GpsAccount = Me.GpsAccount
            e.GpsError = New GpsError
            With e.GpsError
                .Message = ex.Message
                .Source = ex.Source
                .StackTrace = ex.StackTrace
            End With
            RaiseEvent GetVehiclesCompleted(Me, e)
        End Try
    End Sub

    ''' <summary>
    ''' Relays pass the provider gateway as sender rather than Me, so handlers can tell a relayed
    ''' completion from a direct failure raised by GetVehiclesAsync or GetMessagesAsync.
    ''' </summary>
    Private Sub pC3Gateway_GetVehiclesCompleted(ByVal sender As Object, ByVal e As GetVehiclesEventArgs) Handles pC3Gateway.GetVehiclesCompleted
        RaiseEvent GetVehiclesCompleted(sender, e)
    End Sub
    Private Sub pTeletracGateway_GetVehiclesCompleted(ByVal sender As Object, ByVal e As GetVehiclesEventArgs) Handles pTeletracGateway.GetVehiclesCompleted
        RaiseEvent GetVehiclesCompleted(sender, e)
    End Sub
    Private Sub pVehiclePathGateway_GetVehiclesCompleted(ByVal sender As Object, ByVal e As GetVehiclesEventArgs) Handles pVehiclePathGateway.GetVehiclesCompleted
        RaiseEvent GetVehiclesCompleted(sender, e)
    End Sub
    Private Sub pITrakGateway_GetVehiclesCompleted(ByVal sender As Object, ByVal e As GetVehiclesEventArgs) Handles pITrakGateway.GetVehiclesCompleted
        RaiseEvent GetVehiclesCompleted(sender, e)
    End Sub
    Private Sub pContigoGateway_GetVehiclesCompleted(ByVal sender As Object, ByVal e As GetVehiclesEventArgs) Handles pContigoGateway.GetVehiclesCompleted
        RaiseEvent GetVehiclesCompleted(sender, e)
    End Sub
    Private Sub pTomTomWorkGateway_GetVehiclesCompleted(ByVal sender As Object, ByVal e As GetVehiclesEventArgs) Handles pTomTomWorkGateway.GetVehiclesCompleted
        RaiseEvent GetVehiclesCompleted(sender, e)
    End Sub
    ''' <summary>
    ''' Message completions are relayed only from fields that have a GetMessagesCompleted handler
    ''' here; the other cached gateways forward vehicle completions only.
    ''' </summary>
    Private Sub pTomTomWorkGateway_GetMessagesCompleted(ByVal sender As Object, ByVal e As GetMessagesEventArgs) Handles pTomTomWorkGateway.GetMessagesCompleted
        RaiseEvent GetMessagesCompleted(sender, e)
    End Sub
    Private Sub pStreetEagleGateway_GetVehiclesCompleted(ByVal sender As Object, ByVal e As GetVehiclesEventArgs) Handles pStreetEagleGateway.GetVehiclesCompleted
        RaiseEvent GetVehiclesCompleted(sender, e)
    End Sub
    Private Sub pStreetEagleGateway_GetMessagesCompleted(ByVal sender As Object, ByVal e As GetMessagesEventArgs) Handles pStreetEagleGateway.GetMessagesCompleted
        RaiseEvent GetMessagesCompleted(sender, e)
    End Sub

End Class
