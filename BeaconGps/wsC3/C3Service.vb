Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsC3

    ''' <summary>
    ''' Client proxy for the C3 location service, with the calls that C3Gateway makes. The address
    ''' comes from the BeaconGps_wsC3_C3Service setting.
    ''' </summary>
    <System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="C3ServiceSoap", [Namespace]:="http://tempuri.org/C3/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(false)>  _
    Public Class C3Service
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Stays Nothing until the first locateAllDevicesAsync call creates it, and that one
        ''' delegate is reused by every later async call on this instance.
        ''' </summary>
        Private locateAllDevicesOperationCompleted As System.Threading.SendOrPostCallback

        Public Sub New()
            MyBase.New
            ' The setting is read once, here, so changing it later does not move instances that
            ' already exist.
            Me.Url = My.MySettings.Default.BeaconGps_wsC3_C3Service
        End Sub

        ''' <summary>
        ''' Raised only for calls started through locateAllDevicesAsync; the synchronous methods
        ''' return their result directly.
        ''' </summary>
        Public Event locateAllDevicesCompleted As locateAllDevicesCompletedEventHandler

        ''' <summary>
        ''' The SOAP action and both namespaces must match the service contract exactly, or the call
        ''' fails or its response is not read.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/C3/locateDevice", RequestNamespace:="http://tempuri.org/C3/", ResponseNamespace:="http://tempuri.org/C3/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function locateDevice(ByVal userName As String, ByVal password As String, ByVal deviceId As String) As C3UnitLocationResponse
            ' Credentials travel as ordinary parameters, and their order must match the
            ' operation's parameter order. Invoke throws a SoapException when the service reports
            ' a fault.
            Dim results() As Object = Me.Invoke("locateDevice", New Object() {userName, password, deviceId})
            ' The first response slot is the return value. A reply may carry errorMessage instead
            ' of locations, so callers need to check it.
            Return CType(results(0),C3UnitLocationResponse)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/C3/locateAllDevices", RequestNamespace:="http://tempuri.org/C3/", ResponseNamespace:="http://tempuri.org/C3/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function locateAllDevices(ByVal userName As String, ByVal password As String) As C3UnitLocationResponse
            Dim results() As Object = Me.Invoke("locateAllDevices", New Object() {userName, password})
            Return CType(results(0),C3UnitLocationResponse)
        End Function

        Public Sub locateAllDevicesAsync(ByVal userName As String, ByVal password As String, ByVal userState As Object)
            If (Me.locateAllDevicesOperationCompleted Is Nothing) Then
                Me.locateAllDevicesOperationCompleted = AddressOf Me.OnlocateAllDevicesOperationCompleted
            End If
            ' userState is handed back unchanged in the completed event and lets the base
            ' CancelAsync pick out this call.
            Me.InvokeAsync("locateAllDevices", New Object() {userName, password}, Me.locateAllDevicesOperationCompleted, userState)
        End Sub

        Private Sub OnlocateAllDevicesOperationCompleted(ByVal arg As Object)
            ' locateAllDevicesCompletedEvent is the event's backing delegate. With no handler
            ' attached, the result and any error are dropped without notice.
            If (Not (Me.locateAllDevicesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed through as received.
                RaiseEvent locateAllDevicesCompleted(Me, New locateAllDevicesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
    End Class

    Public Delegate Sub locateAllDevicesCompletedEventHandler(ByVal sender As Object, ByVal e As locateAllDevicesCompletedEventArgs)

    ''' <summary>
    ''' One answer of the service: an error text, or one UnitLocation for each device found.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/C3/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(false)>  _
    Public Class C3UnitLocationResponse
        Public Property errorMessage As String
        ''' <summary>
        ''' Each location is read from a repeated UnitLocation element with no wrapping array
        ''' element, so a reply without any leaves this property Nothing rather than an empty array.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("UnitLocation")>  _
        Public Property UnitLocations As C3UnitLocation()
    End Class

    ''' <summary>
    ''' A device's last fix; speed is in mph and heading in degrees.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/C3/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(false)>  _
    Public Class C3UnitLocation
        Public Property deviceId As String
        ''' <summary>
        ''' Numeric fields missing from the reply stay 0, which cannot be told apart from a real 0.
        ''' </summary>
        Public Property latitude As Double
        Public Property longitude As Double
        Public Property speed As Integer
        Public Property heading As Integer
        ''' <summary>
        ''' Reads Date.MinValue when the reply omits it.
        ''' </summary>
        Public Property locationTime As Date
    End Class
End Namespace
