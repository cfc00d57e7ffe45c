''' <summary>
''' No protocol for this provider is implemented here, so it carries its id, name and website
''' and inherits BaseGateway's defaults.
''' </summary>
<ComClass(ContigoGateway.ClassId, ContigoGateway.InterfaceId, ContigoGateway.EventsId)> _
Public Class ContigoGateway : Inherits BaseGateway

    Public Const ClassId As String = "36b96ee1-3b16-4c6e-84e4-304cb3aa8958"
    Public Const InterfaceId As String = "5145e4d3-f0dd-4b3c-8f63-d13a308b9353"
    Public Const EventsId As String = "edd39983-ef46-4526-9993-988eb232c9fd"
    Friend Const ContigoGatewayId As Integer = 6

    Public Overrides ReadOnly Property GatewayId() As Integer
        Get
            Return ContigoGateway.ContigoGatewayId
        End Get
    End Property

    Public Overrides ReadOnly Property GatewayName() As String
        Get
            Return "Contigo"
        End Get
    End Property

    Public Overrides ReadOnly Property GatewayWebsite() As String
        Get
            Return "http://www.contigo.com"
        End Get
    End Property

End Class
