Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace NavTeqRouting
    
    ''' <summary>
    ''' Each SoapInclude registers a type that can appear nested inside messages, so the serializer
    ''' can map it. Removing one makes serialization fail when that type shows up in a request or
    ''' response.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Map24RoutingBinding", [Namespace]:="urn:Map24Routing"),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(CalculateRouteRequestViaPoint)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(RouteSegmentDescription)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(RouteViaPoint)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(RouteSegment)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(RouteSegmentTMCHint)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(GeocodedAddressAlternative)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(RequestHeaderCustomerKeyValuePair)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType([Property]))>  _
    Public Class Map24Routing
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each operation holds one cached completion callback, left Nothing until its first async
        ''' call.
        ''' </summary>
        Private calculateRouteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private fetchRouteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private fetchRouteLinksOperationCompleted As System.Threading.SendOrPostCallback
        
        Private fetchRouteShapeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private calculateRoutesIsolineOperationCompleted As System.Threading.SendOrPostCallback
        
        Private linkInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private reRouteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private calculateRouteTimeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once credentials are the caller's choice, or the endpoint was not local at
        ''' construction. False only while default credentials were turned on automatically for a
        ''' local URL.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' This assignment goes through the shadowed Url setter below, not straight to the base
            ' class. The value comes from application settings, so changing the endpoint needs no
            ' rebuild.
            Me.Url = My.MySettings.Default.BeaconGeocode_NavTeqRouting_Map24Routing
            ' A local endpoint gets the current user's default credentials. The flag stays False
            ' so the Url setter can take them back if the URL later moves off the local host. For
            ' any other URL the flag is set True, so later Url changes never touch credentials.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows, not Overrides. The credential check runs only when Url is set through a
        ''' reference typed as Map24Routing. Setting it through a SoapHttpClientProtocol reference
        ''' skips this logic.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are switched off only when all three hold: the constructor
                ' turned them on for a local URL, the caller never set them, and the new URL is
                ' not local. Credentials enabled for a local endpoint therefore do not carry over
                ' to a remote one. A caller's own choice is left alone.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same as Url: this runs only through a Map24Routing-typed reference. Any assignment, even
        ''' to the current value, marks the choice as explicit. After that the Url setter stops
        ''' adjusting credentials.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event calculateRouteCompleted As calculateRouteCompletedEventHandler
        
        '''<remarks/>
        Public Event fetchRouteCompleted As fetchRouteCompletedEventHandler
        
        '''<remarks/>
        Public Event fetchRouteLinksCompleted As fetchRouteLinksCompletedEventHandler
        
        '''<remarks/>
        Public Event fetchRouteShapeCompleted As fetchRouteShapeCompletedEventHandler
        
        '''<remarks/>
        Public Event calculateRoutesIsolineCompleted As calculateRoutesIsolineCompletedEventHandler
        
        '''<remarks/>
        Public Event linkInfoCompleted As linkInfoCompletedEventHandler
        
        '''<remarks/>
        Public Event reRouteCompleted As reRouteCompletedEventHandler
        
        '''<remarks/>
        Public Event calculateRouteTimeCompleted As calculateRouteTimeCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:Map24Routing#calculateRoute", RequestNamespace:="urn:Map24Routing", ResponseNamespace:="urn:Map24Routing")>  _
        Public Function calculateRoute(ByVal RequestHeader As RequestHeader, ByVal CalculateRouteRequest As CalculateRouteRequest) As <System.Xml.Serialization.SoapElementAttribute("CalculateRouteResponse")> CalculateRouteResponse
            ' The operation name and the argument order must match the SoapRpcMethod declaration
            ' above. Swapping the header and request changes the message that is sent. A SOAP
            ' fault from the service surfaces here as a SoapException.
            Dim results() As Object = Me.Invoke("calculateRoute", New Object() {RequestHeader, CalculateRouteRequest})
            ' The return value is the first and only element of results.
            Return CType(results(0),CalculateRouteResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub calculateRouteAsync(ByVal RequestHeader As RequestHeader, ByVal CalculateRouteRequest As CalculateRouteRequest)
            ' Passing Nothing as userState means the completion event cannot tell concurrent calls
            ' of this kind apart.
            Me.calculateRouteAsync(RequestHeader, CalculateRouteRequest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub calculateRouteAsync(ByVal RequestHeader As RequestHeader, ByVal CalculateRouteRequest As CalculateRouteRequest, ByVal userState As Object)
            ' The delegate is created on the first async call and reused for every later call of
            ' this operation.
            If (Me.calculateRouteOperationCompleted Is Nothing) Then
                Me.calculateRouteOperationCompleted = AddressOf Me.OncalculateRouteOperationCompleted
            End If
            ' userState comes back in the completion event args and is the handle CancelAsync
            ' uses. A non-null userState already used by a pending call is rejected by the base
            ' class, so give each concurrent call its own.
            Me.InvokeAsync("calculateRoute", New Object() {RequestHeader, CalculateRouteRequest}, Me.calculateRouteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs through the base class's async operation on the synchronization context captured
        ''' when the call started. With a UI context, handlers run on the UI thread.
        ''' </summary>
        Private Sub OncalculateRouteOperationCompleted(ByVal arg As Object)
            ' With no subscriber to calculateRouteCompleted, the result is dropped, including any
            ' error or cancellation. Nothing reports it anywhere else.
            If (Not (Me.calculateRouteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent calculateRouteCompleted(Me, New calculateRouteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:Map24Routing#fetchRoute", RequestNamespace:="urn:Map24Routing", ResponseNamespace:="urn:Map24Routing")>  _
        Public Function fetchRoute(ByVal RequestHeader As RequestHeader, ByVal FetchRouteRequest As FetchRouteRequest) As <System.Xml.Serialization.SoapElementAttribute("FetchRouteResponse")> FetchRouteResponse
            Dim results() As Object = Me.Invoke("fetchRoute", New Object() {RequestHeader, FetchRouteRequest})
            Return CType(results(0),FetchRouteResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub fetchRouteAsync(ByVal RequestHeader As RequestHeader, ByVal FetchRouteRequest As FetchRouteRequest)
            Me.fetchRouteAsync(RequestHeader, FetchRouteRequest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub fetchRouteAsync(ByVal RequestHeader As RequestHeader, ByVal FetchRouteRequest As FetchRouteRequest, ByVal userState As Object)
            If (Me.fetchRouteOperationCompleted Is Nothing) Then
                Me.fetchRouteOperationCompleted = AddressOf Me.OnfetchRouteOperationCompleted
            End If
            Me.InvokeAsync("fetchRoute", New Object() {RequestHeader, FetchRouteRequest}, Me.fetchRouteOperationCompleted, userState)
        End Sub
        
        Private Sub OnfetchRouteOperationCompleted(ByVal arg As Object)
            If (Not (Me.fetchRouteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent fetchRouteCompleted(Me, New fetchRouteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:Map24Routing#fetchRouteLinks", RequestNamespace:="urn:Map24Routing", ResponseNamespace:="urn:Map24Routing")>  _
        Public Function fetchRouteLinks(ByVal RequestHeader As RequestHeader, ByVal FetchRouteLinksRequest As FetchRouteLinksRequest) As <System.Xml.Serialization.SoapElementAttribute("FetchRouteLinksResponse")> FetchRouteLinksResponse
            Dim results() As Object = Me.Invoke("fetchRouteLinks", New Object() {RequestHeader, FetchRouteLinksRequest})
            Return CType(results(0),FetchRouteLinksResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub fetchRouteLinksAsync(ByVal RequestHeader As RequestHeader, ByVal FetchRouteLinksRequest As FetchRouteLinksRequest)
            Me.fetchRouteLinksAsync(RequestHeader, FetchRouteLinksRequest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub fetchRouteLinksAsync(ByVal RequestHeader As RequestHeader, ByVal FetchRouteLinksRequest As FetchRouteLinksRequest, ByVal userState As Object)
            If (Me.fetchRouteLinksOperationCompleted Is Nothing) Then
                Me.fetchRouteLinksOperationCompleted = AddressOf Me.OnfetchRouteLinksOperationCompleted
            End If
            Me.InvokeAsync("fetchRouteLinks", New Object() {RequestHeader, FetchRouteLinksRequest}, Me.fetchRouteLinksOperationCompleted, userState)
        End Sub
        
        Private Sub OnfetchRouteLinksOperationCompleted(ByVal arg As Object)
            If (Not (Me.fetchRouteLinksCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent fetchRouteLinksCompleted(Me, New fetchRouteLinksCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:Map24Routing#fetchRouteShape", RequestNamespace:="urn:Map24Routing", ResponseNamespace:="urn:Map24Routing")>  _
        Public Function fetchRouteShape(ByVal RequestHeader As RequestHeader, ByVal FetchRouteShapeRequest As FetchRouteShapeRequest) As <System.Xml.Serialization.SoapElementAttribute("FetchRouteShapeResponse")> FetchRouteShapeResponse
            Dim results() As Object = Me.Invoke("fetchRouteShape", New Object() {RequestHeader, FetchRouteShapeRequest})
            Return CType(results(0),FetchRouteShapeResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub fetchRouteShapeAsync(ByVal RequestHeader As RequestHeader, ByVal FetchRouteShapeRequest As FetchRouteShapeRequest)
            Me.fetchRouteShapeAsync(RequestHeader, FetchRouteShapeRequest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub fetchRouteShapeAsync(ByVal RequestHeader As RequestHeader, ByVal FetchRouteShapeRequest As FetchRouteShapeRequest, ByVal userState As Object)
            If (Me.fetchRouteShapeOperationCompleted Is Nothing) Then
                Me.fetchRouteShapeOperationCompleted = AddressOf Me.OnfetchRouteShapeOperationCompleted
            End If
            Me.InvokeAsync("fetchRouteShape", New Object() {RequestHeader, FetchRouteShapeRequest}, Me.fetchRouteShapeOperationCompleted, userState)
        End Sub
        
        Private Sub OnfetchRouteShapeOperationCompleted(ByVal arg As Object)
            If (Not (Me.fetchRouteShapeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent fetchRouteShapeCompleted(Me, New fetchRouteShapeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:Map24Routing#calculateRoutesIsoline", RequestNamespace:="urn:Map24Routing", ResponseNamespace:="urn:Map24Routing")>  _
        Public Function calculateRoutesIsoline(ByVal RequestHeader As RequestHeader, ByVal CalculateRoutesIsolineRequest As CalculateRoutesIsolineRequest) As <System.Xml.Serialization.SoapElementAttribute("CalculateRoutesIsolineResponse")> CalculateRoutesIsolineResponse
            Dim results() As Object = Me.Invoke("calculateRoutesIsoline", New Object() {RequestHeader, CalculateRoutesIsolineRequest})
            Return CType(results(0),CalculateRoutesIsolineResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub calculateRoutesIsolineAsync(ByVal RequestHeader As RequestHeader, ByVal CalculateRoutesIsolineRequest As CalculateRoutesIsolineRequest)
            Me.calculateRoutesIsolineAsync(RequestHeader, CalculateRoutesIsolineRequest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub calculateRoutesIsolineAsync(ByVal RequestHeader As RequestHeader, ByVal CalculateRoutesIsolineRequest As CalculateRoutesIsolineRequest, ByVal userState As Object)
            If (Me.calculateRoutesIsolineOperationCompleted Is Nothing) Then
                Me.calculateRoutesIsolineOperationCompleted = AddressOf Me.OncalculateRoutesIsolineOperationCompleted
            End If
            Me.InvokeAsync("calculateRoutesIsoline", New Object() {RequestHeader, CalculateRoutesIsolineRequest}, Me.calculateRoutesIsolineOperationCompleted, userState)
        End Sub
        
        Private Sub OncalculateRoutesIsolineOperationCompleted(ByVal arg As Object)
            If (Not (Me.calculateRoutesIsolineCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent calculateRoutesIsolineCompleted(Me, New calculateRoutesIsolineCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:Map24Routing#linkInfo", RequestNamespace:="urn:Map24Routing", ResponseNamespace:="urn:Map24Routing")>  _
        Public Function linkInfo(ByVal RequestHeader As RequestHeader, ByVal LinkInfoRequest As LinkInfoRequest) As <System.Xml.Serialization.SoapElementAttribute("LinkInfoResponse")> LinkInfoResponse
            Dim results() As Object = Me.Invoke("linkInfo", New Object() {RequestHeader, LinkInfoRequest})
            Return CType(results(0),LinkInfoResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub linkInfoAsync(ByVal RequestHeader As RequestHeader, ByVal LinkInfoRequest As LinkInfoRequest)
            Me.linkInfoAsync(RequestHeader, LinkInfoRequest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub linkInfoAsync(ByVal RequestHeader As RequestHeader, ByVal LinkInfoRequest As LinkInfoRequest, ByVal userState As Object)
            If (Me.linkInfoOperationCompleted Is Nothing) Then
                Me.linkInfoOperationCompleted = AddressOf Me.OnlinkInfoOperationCompleted
            End If
            Me.InvokeAsync("linkInfo", New Object() {RequestHeader, LinkInfoRequest}, Me.linkInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnlinkInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.linkInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent linkInfoCompleted(Me, New linkInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:Map24Routing#reRoute", RequestNamespace:="urn:Map24Routing", ResponseNamespace:="urn:Map24Routing")>  _
        Public Function reRoute(ByVal RequestHeader As RequestHeader, ByVal ReRouteRequest As ReRouteRequest) As <System.Xml.Serialization.SoapElementAttribute("ReRouteResponse")> ReRouteResponse
            Dim results() As Object = Me.Invoke("reRoute", New Object() {RequestHeader, ReRouteRequest})
            Return CType(results(0),ReRouteResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub reRouteAsync(ByVal RequestHeader As RequestHeader, ByVal ReRouteRequest As ReRouteRequest)
            Me.reRouteAsync(RequestHeader, ReRouteRequest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub reRouteAsync(ByVal RequestHeader As RequestHeader, ByVal ReRouteRequest As ReRouteRequest, ByVal userState As Object)
            If (Me.reRouteOperationCompleted Is Nothing) Then
                Me.reRouteOperationCompleted = AddressOf Me.OnreRouteOperationCompleted
            End If
            Me.InvokeAsync("reRoute", New Object() {RequestHeader, ReRouteRequest}, Me.reRouteOperationCompleted, userState)
        End Sub
        
        Private Sub OnreRouteOperationCompleted(ByVal arg As Object)
            If (Not (Me.reRouteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent reRouteCompleted(Me, New reRouteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:Map24Routing#calculateRouteTime", RequestNamespace:="urn:Map24Routing", ResponseNamespace:="urn:Map24Routing")>  _
        Public Function calculateRouteTime(ByVal RequestHeader As RequestHeader, ByVal CalculateRouteTimeRequest As CalculateRouteTimeRequest) As <System.Xml.Serialization.SoapElementAttribute("CalculateRouteTimeResponse")> CalculateRouteTimeResponse
            Dim results() As Object = Me.Invoke("calculateRouteTime", New Object() {RequestHeader, CalculateRouteTimeRequest})
            Return CType(results(0),CalculateRouteTimeResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub calculateRouteTimeAsync(ByVal RequestHeader As RequestHeader, ByVal CalculateRouteTimeRequest As CalculateRouteTimeRequest)
            Me.calculateRouteTimeAsync(RequestHeader, CalculateRouteTimeRequest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub calculateRouteTimeAsync(ByVal RequestHeader As RequestHeader, ByVal CalculateRouteTimeRequest As CalculateRouteTimeRequest, ByVal userState As Object)
            If (Me.calculateRouteTimeOperationCompleted Is Nothing) Then
                Me.calculateRouteTimeOperationCompleted = AddressOf Me.OncalculateRouteTimeOperationCompleted
            End If
            Me.InvokeAsync("calculateRouteTime", New Object() {RequestHeader, CalculateRouteTimeRequest}, Me.calculateRouteTimeOperationCompleted, userState)
        End Sub
        
        Private Sub OncalculateRouteTimeOperationCompleted(ByVal arg As Object)
            If (Not (Me.calculateRouteTimeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent calculateRouteTimeCompleted(Me, New calculateRouteTimeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels only the pending call started with this same userState. A cancelled call
            ' still raises its completion event, with Cancelled set.
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Map24Routing")>  _
    Public Class RequestHeader
        
        ''' <summary>
        ''' Sent as the first argument of every operation on Map24Routing.
        ''' </summary>
        Private map24IDField As String
        
        Private clientIDField As String
        
        Private requestIDField As String
        
        ''' <summary>
        ''' This value travels in the body of every request, so anything that logs request messages
        ''' also records it.
        ''' </summary>
        Private authenticationKeyField As String
        
        ''' <summary>
        ''' Sent as a plain array of pairs. Nothing here enforces unique keys, so duplicates are
        ''' sent as they are. A Nothing array is sent as nil.
        ''' </summary>
        Private customerHashtableField() As RequestHeaderCustomerKeyValuePair
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Map24ID() As String
            Get
                Return Me.map24IDField
            End Get
            Set
                Me.map24IDField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property ClientID() As String
            Get
                Return Me.clientIDField
            End Get
            Set
                Me.clientIDField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property RequestID() As String
            Get
                Return Me.requestIDField
            End Get
            Set
                Me.requestIDField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property AuthenticationKey() As String
            Get
                Return Me.authenticationKeyField
            End Get
            Set
                Me.authenticationKeyField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property CustomerHashtable() As RequestHeaderCustomerKeyValuePair()
            Get
                Return Me.customerHashtableField
            End Get
            Set
                Me.customerHashtableField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(TypeName:="RequestHeader.CustomerKeyValuePair", [Namespace]:="urn:Map24Routing")>  _
    Public Class RequestHeaderCustomerKeyValuePair
        
        Private keyField As String
        
        Private valueField As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Key() As String
            Get
                Return Me.keyField
            End Get
            Set
                Me.keyField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Map24Routing")>  _
    Public Class CalculateRouteTimeResponse
        
        ''' <summary>
        ''' RouteLength and RouteTime can come back as Nothing, so check HasValue before reading
        ''' Value.
        ''' </summary>
        Private routeLengthField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' The *Specified flags are stored apart from the Nullable values. Nothing here keeps the
        ''' two in step, so setting RouteLength does not change RouteLengthSpecified, nor the
        ''' reverse.
        ''' </summary>
        Private routeLengthFieldSpecified As Boolean
        
        Private routeTimeField As System.Nullable(Of Integer)
        
        Private routeTimeFieldSpecified As Boolean
        
        Private routeChainField As String
        
        ''' <summary>
        ''' These arrays start as Nothing and may stay Nothing after deserialization. Check for
        ''' Nothing before iterating, and do not assume an empty array.
        ''' </summary>
        Private routeConstraintsUsedField() As String
        
        Private routeConstraintsInvalidField() As String
        
        Private routeConstraintsMatchedOnRouteField() As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property RouteLength() As System.Nullable(Of Integer)
            Get
                Return Me.routeLengthField
            End Get
            Set
                Me.routeLengthField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property RouteLengthSpecified() As Boolean
            Get
                Return Me.routeLengthFieldSpecified
            End Get
            Set
                Me.routeLengthFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property RouteTime() As System.Nullable(Of Integer)
            Get
                Return Me.routeTimeField
            End Get
            Set
                Me.routeTimeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property RouteTimeSpecified() As Boolean
            Get
                Return Me.routeTimeFieldSpecified
            End Get
            Set
                Me.routeTimeFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property RouteChain() As String
            Get
                Return Me.routeChainField
            End Get
            Set
                Me.routeChainField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property RouteConstraintsUsed() As String()
            Get
                Return Me.routeConstraintsUsedField
            End Get
            Set
                Me.routeConstraintsUsedField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property RouteConstraintsInvalid() As String()
            Get
                Return Me.routeConstraintsInvalidField
            End Get
            Set
                Me.routeConstraintsInvalidField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property RouteConstraintsMatchedOnRoute() As String()
            Get
                Return Me.routeConstraintsMatchedOnRouteField
            End Get
            Set
                Me.routeConstraintsMatchedOnRouteField = value
            End Set
        End Property
    End Class
    
End Namespace
