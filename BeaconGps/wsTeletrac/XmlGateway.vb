Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsTeletrac

    ''' <summary>
    ''' Client proxy for the Teletrac XML gateway, with the calls that TeletracGateway makes. Every
    ''' call answers a TResponse. The address comes from the BeaconGps_wsTeletrac_XmlGateway setting.
    ''' </summary>
    <System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="XmlGatewaySoap", [Namespace]:="http://xmlgateway.teletrac.net/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(false)>  _
    Public Class XmlGateway
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Holds the completion callback of GetVehiclesAsync; it is made on the first async call
        ''' and reused by every later one on this instance.
        ''' </summary>
        Private GetVehiclesOperationCompleted As System.Threading.SendOrPostCallback

        Public Sub New()
            MyBase.New
            ' The endpoint is read from the settings once, here; setting Url afterwards points
            ' this instance elsewhere.
            Me.Url = My.MySettings.Default.BeaconGps_wsTeletrac_XmlGateway
        End Sub

        Public Event GetVehiclesCompleted As GetVehiclesCompletedEventHandler

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://xmlgateway.teletrac.net/GetVehicles", RequestNamespace:="http://xmlgateway.teletrac.net/", ResponseNamespace:="http://xmlgateway.teletrac.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVehicles(ByVal userName As String, ByVal password As String) As TResponse
            ' Invoke sends the values in this order under this method's parameter names, and
            ' throws a SoapException when the gateway answers with a fault; the single return
            ' value comes back as results(0).
            Dim results() As Object = Me.Invoke("GetVehicles", New Object() {userName, password})
            ' An object that is not a TResponse makes CType throw InvalidCastException, while a
            ' missing value passes through as Nothing.
            Return CType(results(0),TResponse)
        End Function

        Public Sub GetVehiclesAsync(ByVal userName As String, ByVal password As String, ByVal userState As Object)
            If (Me.GetVehiclesOperationCompleted Is Nothing) Then
                Me.GetVehiclesOperationCompleted = AddressOf Me.OnGetVehiclesOperationCompleted
            End If
            ' The call returns at once; the callback is posted later through the synchronization
            ' context captured here, so with a UI context the event is raised on that thread.
            Me.InvokeAsync("GetVehicles", New Object() {userName, password}, Me.GetVehiclesOperationCompleted, userState)
        End Sub

        Private Sub OnGetVehiclesOperationCompleted(ByVal arg As Object)
            ' GetVehiclesCompletedEvent is the hidden delegate field Visual Basic keeps for the
            ' event; it is Nothing while no handler is attached, and the result is then dropped.
            If (Not (Me.GetVehiclesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, error, cancellation and userState are handed on unchanged, so a failed
                ' call shows up in the event's arguments instead of being thrown here.
                RaiseEvent GetVehiclesCompleted(Me, New GetVehiclesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The answer carries one ServerAck whose AckSuccess tells whether the message was taken.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://xmlgateway.teletrac.net/SendOutboundMessage", RequestNamespace:="http://xmlgateway.teletrac.net/", ResponseNamespace:="http://xmlgateway.teletrac.net/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendOutboundMessage(ByVal userName As String, ByVal password As String, ByVal vehicleName As String, ByVal messageText As String) As TResponse
            ' As in GetVehicles, the four values go in parameter order and the one return value is
            ' read back as a TResponse.
            Dim results() As Object = Me.Invoke("SendOutboundMessage", New Object() {userName, password, vehicleName, messageText})
            Return CType(results(0),TResponse)
        End Function
    End Class

    Public Delegate Sub GetVehiclesCompletedEventHandler(ByVal sender As Object, ByVal e As GetVehiclesCompletedEventArgs)

    ''' <summary>
    ''' Base of the answer types that carry a place; nothing here reads its own members.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://xmlgateway.teletrac.net/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TLandmarks)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TVehicles)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(TMessageEvents)),  _
     System.Runtime.InteropServices.ComVisibleAttribute(false)>  _
    Public Class TAddress
    End Class
End Namespace
