''' <summary>
''' A status message about a job sent to a vehicle.
''' </summary>
<ComClass("ed2942fe-c3f9-4579-ba47-1296b193780f", "85714c1f-730f-4f7a-957e-d41bfb4815ba", "74fda345-f157-44d7-b690-bbd933b3910c")> _
Public Class GpsMessage

#Region " COM GUIDs "
    ' These  GUIDs provide the COM identity for this class 
    ' and its COM interfaces. If you change them, existing 
    ' clients will no longer be able to access the class.
    Public Const ClassId As String = "ed2942fe-c3f9-4579-ba47-1296b193780f"
    Public Const InterfaceId As String = "85714c1f-730f-4f7a-957e-d41bfb4815ba"
    Public Const EventsId As String = "74fda345-f157-44d7-b690-bbd933b3910c"
#End Region

    Public Property MessageId As String
        Get
            Return _messageId
        End Get
        Set(value As String)
            _messageId = value
        End Set
    End Property
    Private _messageId As String

    Public Property MessageTime As Date
        Get
            Return _messageTime
        End Get
        Set(value As Date)
            _messageTime = value
        End Set
    End Property
    Private _messageTime As Date

    Public Property JobId As String
        Get
            Return _jobId
        End Get
        Set(value As String)
            _jobId = value
        End Set
    End Property
    Private _jobId As String

    Public Property VehicleId As String
        Get
            Return _vehicleId
        End Get
        Set(value As String)
            _vehicleId = value
        End Set
    End Property
    Private _vehicleId As String

    Public Property JobStatus As GpsJobStatus
        Get
            Return _jobStatus
        End Get
        Set(value As GpsJobStatus)
            _jobStatus = value
        End Set
    End Property
    Private _jobStatus As GpsJobStatus

    Public Property StatusMessage As String
        Get
            Return _statusMessage
        End Get
        Set(value As String)
            _statusMessage = value
        End Set
    End Property
    Private _statusMessage As String

    Public Property ETA As Date
        Get
            Return _eTA
        End Get
        Set(value As Date)
            _eTA = value
        End Set
    End Property
    Private _eTA As Date

    ''' <summary>
    ''' The numbers are the ones the providers send, so they must not change.
    ''' </summary>
    Public Enum GpsJobStatus
        Unknown = 0
        Sent = 1
        Received = 2
        Accepted = 3
        Declined = 4
        EnRoute = 5
        OnSite = 6
        Completed = 7
    End Enum

End Class
