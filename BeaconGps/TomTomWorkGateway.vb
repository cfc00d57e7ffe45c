''' <summary>
''' No protocol for this provider is implemented here, so it carries its id, name and website
''' and inherits BaseGateway's defaults.
''' </summary>
<ComClass(TomTomWorkGateway.ClassId, TomTomWorkGateway.InterfaceId, TomTomWorkGateway.EventsId)> _
Public Class TomTomWorkGateway : Inherits BaseGateway

    Public Const ClassId As String = "f05dba4e-c18f-4ebb-a05e-635a16a70415"
    Public Const InterfaceId As String = "3348769c-a3fb-4c2d-9b5c-7d9426cd265a"
    Public Const EventsId As String = "0dd443af-3d0f-409b-8e2c-156c80c9e18e"
    Friend Const TomTomWorkGatewayId As Integer = 5

    Public Overrides ReadOnly Property GatewayId() As Integer
        Get
            Return TomTomWorkGateway.TomTomWorkGatewayId
        End Get
    End Property

    Public Overrides ReadOnly Property GatewayName() As String
        Get
            Return "TomTom WORK"
        End Get
    End Property

    Public Overrides ReadOnly Property GatewayWebsite() As String
        Get
            Return "http://www.tomtom.com/work"
        End Get
    End Property

End Class
