''' <summary>
''' The outcome of GetMessagesAsync: Messages on success, GpsError on failure.
''' </summary>
<ComClass("8ccfaed6-88ee-4444-9662-6c487595f844", "9896db79-813f-4e9f-9f72-0e9b3b985c18", "d194bb9c-340f-429a-8534-e34c91f7d274")> _
Public Class GetMessagesEventArgs
    Inherits EventArgs

#Region " COM GUIDs "
    ' These  GUIDs provide the COM identity for this class 
    ' and its COM interfaces. If you change them, existing 
    ' clients will no longer be able to access the class.
    Public Const ClassId As String = "8ccfaed6-88ee-4444-9662-6c487595f844"
    Public Const InterfaceId As String = "9896db79-813f-4e9f-9f72-0e9b3b985c18"
    Public Const EventsId As String = "d194bb9c-340f-429a-8534-e34c91f7d274"
#End Region

    Public Property GpsAccount As GpsAccount
        Get
            Return _gpsAccount
        End Get
        Set(value As GpsAccount)
            _gpsAccount = value
        End Set
    End Property
    Private _gpsAccount As GpsAccount

    Public Property Messages As GpsMessage()
        Get
            Return _messages
        End Get
        Set(value As GpsMessage())
            _messages = value
        End Set
    End Property
    Private _messages As GpsMessage()

    Public Property GpsError As GpsError
        Get
            Return _gpsError
        End Get
        Set(value As GpsError)
            _gpsError = value
        End Set
    End Property
    Private _gpsError As GpsError

End Class
