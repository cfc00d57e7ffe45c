''' <summary>
''' Handed through an asynchronous call so that its completion knows the request and the account
''' that made it.
''' </summary>
Friend Class GpsAsyncRequestState(Of T)

    Public ReadOnly Request As T
    Public ReadOnly GpsAccount As GpsAccount

    Public Sub New(ByVal request As T, ByVal gpsAccount As GpsAccount)
        Me.Request = request
        Me.GpsAccount = gpsAccount
    End Sub

End Class
