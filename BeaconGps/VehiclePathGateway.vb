''' <summary>
''' No protocol for this provider is implemented here, so it carries its id, name and website
''' and inherits BaseGateway's defaults.
''' </summary>
<ComClass(VehiclePathGateway.ClassId, VehiclePathGateway.InterfaceId, VehiclePathGateway.EventsId)> _
Public Class VehiclePathGateway : Inherits BaseGateway

    Public Const ClassId As String = "41201dda-2574-49dd-86fb-b69e8b2bf651"
    Public Const InterfaceId As String = "c50a55ea-8fbc-4132-8aa8-3011b9cdc655"
    Public Const EventsId As String = "47dcae12-4c8c-480a-bf2f-c19544d5b307"
    Friend Const VehiclePathGatewayId As Integer = 3

    Public Overrides ReadOnly Property GatewayId() As Integer
        Get
            Return VehiclePathGateway.VehiclePathGatewayId
        End Get
    End Property

    Public Overrides ReadOnly Property GatewayName() As String
        Get
            Return "VehiclePath"
        End Get
    End Property

    Public Overrides ReadOnly Property GatewayWebsite() As String
        Get
            Return "http://www.vehiclepath.com"
        End Get
    End Property

End Class
