''' <summary>
''' Why an asynchronous call failed, handed on in the completed event instead of an exception.
''' </summary>
<ComClass("815ff9e9-175d-4e72-9c5e-a3302c62388c", "8c79a320-6364-481b-b35a-0d2489a9646b", "011d190d-4272-4dcc-829c-d96f26ea619a")> _
Public Class GpsError

#Region " COM GUIDs "
    ' These  GUIDs provide the COM identity for this class 
    ' and its COM interfaces. If you change them, existing 
    ' clients will no longer be able to access the class.
    Public Const ClassId As String = "815ff9e9-175d-4e72-9c5e-a3302c62388c"
    Public Const InterfaceId As String = "8c79a320-6364-481b-b35a-0d2489a9646b"
    Public Const EventsId As String = "011d190d-4272-4dcc-829c-d96f26ea619a"
#End Region

    Public Property Message As String
        Get
            Return _message
        End Get
        Set(value As String)
            _message = value
        End Set
    End Property
    Private _message As String

    Public Property Source As String
        Get
            Return _source
        End Get
        Set(value As String)
            _source = value
        End Set
    End Property
    Private _source As String

    Public Property StackTrace As String
        Get
            Return _stackTrace
        End Get
        Set(value As String)
            _stackTrace = value
        End Set
    End Property
    Private _stackTrace As String

End Class
