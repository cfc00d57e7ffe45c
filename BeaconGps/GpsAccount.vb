''' <summary>
''' The account at a GPS provider; GatewayId picks the provider (1 to 7, see GpsGateway.GetGateways).
''' </summary>
<ComClass("64c94dd8-d541-4745-8b15-14bdde2c9174", "43deb464-4920-4341-9702-ed344abb3b2a", "c6e98c9e-72e2-4420-972c-9a7c3075509e")> _
Public Class GpsAccount

#Region " COM GUIDs "
    ' These  GUIDs provide the COM identity for this class 
    ' and its COM interfaces. If you change them, existing 
    ' clients will no longer be able to access the class.
    Public Const ClassId As String = "64c94dd8-d541-4745-8b15-14bdde2c9174"
    Public Const InterfaceId As String = "43deb464-4920-4341-9702-ed344abb3b2a"
    Public Const EventsId As String = "c6e98c9e-72e2-4420-972c-9a7c3075509e"
#End Region

    Public Property GatewayId As Integer
        Get
            Return _gatewayId
        End Get
        Set(value As Integer)
            _gatewayId = value
        End Set
    End Property
    Private _gatewayId As Integer

    Public Property AccountId As String
        Get
            Return _accountId
        End Get
        Set(value As String)
            _accountId = value
        End Set
    End Property
    Private _accountId As String

    Public Property AccountUserName As String
        Get
            Return _accountUserName
        End Get
        Set(value As String)
            _accountUserName = value
        End Set
    End Property
    Private _accountUserName As String

    Public Property AccountPassword As String
        Get
            Return _accountPassword
        End Get
        Set(value As String)
            _accountPassword = value
        End Set
    End Property
    Private _accountPassword As String

    Public Property FleetId As String
        Get
            Return _fleetId
        End Get
        Set(value As String)
            _fleetId = value
        End Set
    End Property
    Private _fleetId As String

    Public Property FleetPassword As String
        Get
            Return _fleetPassword
        End Get
        Set(value As String)
            _fleetPassword = value
        End Set
    End Property
    Private _fleetPassword As String

End Class
