''' <summary>
''' Base of every GPS provider. GpsGateway picks the provider from GpsAccount.GatewayId and calls
''' the Friend operations below; an operation the provider does not override throws
''' NotSupportedException naming the provider.
''' </summary>
<System.Runtime.InteropServices.ComVisible(True)> _
Public MustInherit Class BaseGateway

    ''' <summary>
    ''' Each provider returns its own Friend constant here (C3 gives 1, Teletrac 2), so two
    ''' providers must not share a number.
    ''' </summary>
    Public MustOverride ReadOnly Property GatewayId() As Integer
    ''' <summary>
    ''' This name is also the first word of every NotSupportedException message that NotSupported
    ''' builds.
    ''' </summary>
    Public MustOverride ReadOnly Property GatewayName() As String
    Public MustOverride ReadOnly Property GatewayWebsite() As String

    ''' <summary>
    ''' All the Supports flags default to False, and a provider overrides only the ones it
    ''' implements. The operations below never check these flags, so a caller that ignores them gets
    ''' the NotSupportedException instead.
    ''' </summary>
    Public Overridable ReadOnly Property SupportsSendMessage() As Boolean
        Get
            Return False
        End Get
    End Property

    Public Overridable ReadOnly Property SupportsSendJob() As Boolean
        Get
            Return False
        End Get
    End Property

    Public Overridable ReadOnly Property SupportsReceiveVehicleUpdates() As Boolean
        Get
            Return False
        End Get
    End Property

    Public Overridable ReadOnly Property SupportsReceiveJobUpdates() As Boolean
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' C3 and Teletrac return True here, while Contigo keeps the default of False.
    ''' </summary>
    Public Overridable ReadOnly Property IsServerSideGps() As Boolean
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' Set by GpsGateway before every call.
    ''' </summary>
    Friend Property GpsAccount As GpsAccount

    ''' <summary>
    ''' Only the declaring class may use RaiseEvent on these events, so providers raise them from
    ''' their web-service completion handlers through the Protected helpers below.
    ''' </summary>
    Public Event GetVehiclesCompleted(ByVal sender As Object, ByVal e As GetVehiclesEventArgs)
    Public Event GetMessagesCompleted(ByVal sender As Object, ByVal e As GetMessagesEventArgs)

    Protected Sub RaiseGetVehiclesCompleted(ByVal e As GetVehiclesEventArgs)
        RaiseEvent GetVehiclesCompleted(Me, e)
    End Sub

    Protected Sub RaiseGetMessagesCompleted(ByVal e As GetMessagesEventArgs)
        RaiseEvent GetMessagesCompleted(Me, e)
    End Sub

    ''' <summary>
    ''' The exception is returned rather than thrown, so each caller's Throw puts the stack trace in
    ''' the operation itself; for example, the message reads "Contigo does not support GetVehicles".
    ''' </summary>
    Private Function NotSupported(ByVal operation As String) As NotSupportedException
        Return New NotSupportedException(GatewayName & " does not support " & operation)
    End Function

    ''' <summary>
    ''' The synchronous operations return a result or throw. The Async ones return at once and
    ''' report through GetVehiclesCompleted or GetMessagesCompleted.
    ''' </summary>
    Friend Overridable Function GetVehicle(ByVal vehicleId As String) As GpsVehicle
        Throw NotSupported("GetVehicle")
    End Function

    Friend Overridable Function GetVehicles() As List(Of GpsVehicle)
        Throw NotSupported("GetVehicles")
    End Function

    Friend Overridable Sub GetVehiclesAsync()
        Throw NotSupported("GetVehiclesAsync")
    End Sub

    Friend Overridable Function GetMessages(ByVal previousMessageId As String) As List(Of GpsMessage)
        Throw NotSupported("GetMessages")
    End Function

    Friend Overridable Sub GetMessagesAsync(ByVal previousMessageId As String)
        Throw NotSupported("GetMessagesAsync")
    End Sub

    Friend Overridable Sub SendMessage(ByVal vehicleId As String, ByVal message As String)
        Throw NotSupported("SendMessage")
    End Sub

    ''' <summary>
    ''' job is ByRef, so an override may replace the caller's GpsJob reference.
    ''' </summary>
    Friend Overridable Sub SendJob(ByVal vehicleId As String, ByRef job As GpsJob)
        Throw NotSupported("SendJob")
    End Sub

End Class
