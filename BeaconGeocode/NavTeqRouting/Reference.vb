' Calls a remote SOAP routing service over HTTP through a client class derived from
' SoapHttpClientProtocol. The class offers eight operations, each as a blocking method and as an
' event-based asynchronous pair. Every call sends a RequestHeader plus one operation-specific
' request object as RPC-encoded parameters and gets back one response object, which the XML
' serializer builds from the plain property classes, enums and event-argument types that follow.
' Asynchronous calls go through InvokeAsync, a private completion handler per operation, a typed
' Completed event and a Result property that rethrows failures. The endpoint URL is read from
' application settings, and default credentials switch on automatically only for localhost
' endpoints.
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
    ''' The binding name and namespace here qualify every operation's SOAP action and message
    ''' elements, so they have to agree with what the server expects. Each type named in a
    ''' SoapInclude attribute occurs in the classes below only as the element type of an array
    ''' member, such as via points, segments, header entries and key/value properties. Listing them
    ''' here registers them with the SOAP-encoded serializer that the base class builds for this
    ''' proxy type.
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
        ''' Completion callback for calculateRouteAsync. It stays Nothing until the first
        ''' asynchronous calculateRoute call, is created there once, and is reused for every later
        ''' call on this instance.
        ''' </summary>
        Private calculateRouteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for fetchRouteAsync, built lazily in the same way. Each operation keeps its own
        ''' delegate so that a completion reaches the matching typed event and event-argument class.
        ''' </summary>
        Private fetchRouteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Lazily created callback for fetchRouteLinksAsync. Once set, it always points at
        ''' OnfetchRouteLinksOperationCompleted and is never reset.
        ''' </summary>
        Private fetchRouteLinksOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Lazily created callback for fetchRouteShapeAsync. Each of these eight callback fields is
        ''' written only by its own Async method and read only when that method calls InvokeAsync.
        ''' </summary>
        Private fetchRouteShapeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Lazily created callback for calculateRoutesIsolineAsync. The operation name string
        ''' passed to Invoke and InvokeAsync must stay spelled exactly like the method, including
        ''' the plural Routes, because the base class looks the method up by that text.
        ''' </summary>
        Private calculateRoutesIsolineOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Lazily created callback for linkInfoAsync, pointing at OnlinkInfoOperationCompleted
        ''' after the first asynchronous linkInfo call.
        ''' </summary>
        Private linkInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Lazily created callback for reRouteAsync, pointing at OnreRouteOperationCompleted after
        ''' the first asynchronous reRoute call.
        ''' </summary>
        Private reRouteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Lazily created callback for calculateRouteTimeAsync, pointing at
        ''' OncalculateRouteTimeOperationCompleted after first use.
        ''' </summary>
        Private calculateRouteTimeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the caller has assigned UseDefaultCredentials through this class, or when the
        ''' constructor found a non-local URL. While it is False, the Url setter may switch default
        ''' credentials back off. Only the constructor ever sets it to False.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            ' Runs the base protocol constructor first, so the base defaults are in place before
            ' Url and the credential setting are overwritten below.
            MyBase.New
            ' The endpoint is read from the application setting once, at construction; changing
            ' the setting later does not move an existing instance. The assignment goes through
            ' the shadowed Url setter. A non-empty value that is not an absolute URI makes the
            ' constructor throw when IsLocalFileSystemWebService parses it on the next line.
            Me.Url = My.MySettings.Default.BeaconGeocode_NavTeqRouting_Map24Routing
            ' Example: a URL on localhost with port 8080 counts as local because 8080 is at least
            ' 1024. A URL on localhost with no port does not count, because the default HTTP port
            ' 80 is below 1024.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This assignment goes through the shadowed UseDefaultCredentials property, whose
                ' setter also raises useDefaultCredentialsSetExplicitly to True.
                Me.UseDefaultCredentials = true
                ' Must come after the line above: it undoes the flag that the shadowed setter just
                ' raised, marking the credentials as an automatic choice. With the two lines
                ' swapped the flag would stay True, and a later switch to a remote Url would keep
                ' sending default credentials.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a remote endpoint the credential setting is treated as fixed, so later Url
                ' changes never touch it. This branch leaves UseDefaultCredentials at whatever the
                ' base constructor chose.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows rather than overrides the base Url. The credential logic therefore runs only
        ''' when the property is set through a reference typed as this class; setting Url through a
        ''' variable of the base type bypasses it.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Default credentials are turned off only when all three conditions hold: the
                ' current URL is local, the constructor switched the credentials on itself, and
                ' the new URL is not local. Example: a proxy built with localhost port 1030 and
                ' then pointed at a remote host loses its default credentials, while moving it to
                ' localhost port 2000 keeps them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so that the explicit-choice flag stays
                    ' False. Going through the shadowed setter here would mark the change as the
                    ' caller's own choice.
                    MyBase.UseDefaultCredentials = false
                End If
                ' Stored only after the check, because the check has to see the old value still
                ' held in MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadowed so that any assignment by the caller is remembered as deliberate. As with Url,
        ''' this bookkeeping is skipped when the property is set through a reference of the base
        ''' type.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' From here on the Url setter leaves the credential setting alone, whatever URLs
                ' are assigned later, including a move from localhost to a remote host.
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
            ' Serializes the header and the request as the two RPC parameters, posts them to Url,
            ' and blocks until the reply has been read. The name string must match this method's
            ' name, because the base class finds the SoapRpcMethod metadata through it; the array
            ' order must match the parameter order. A SOAP fault from the server surfaces as a
            ' SoapException, and a transport failure as a WebException.
            Dim results() As Object = Me.Invoke("calculateRoute", New Object() {RequestHeader, CalculateRouteRequest})
            ' The result array has one slot per declared return value. This operation declares
            ' only one, so the deserialized CalculateRouteResponse is in slot 0.
            Return CType(results(0),CalculateRouteResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub calculateRouteAsync(ByVal RequestHeader As RequestHeader, ByVal CalculateRouteRequest As CalculateRouteRequest)
            ' Passes Nothing as the user state, so handlers of calculateRouteCompleted receive
            ' Nothing in UserState and cannot tell apart concurrent calls made through this
            ' overload.
            Me.calculateRouteAsync(RequestHeader, CalculateRouteRequest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub calculateRouteAsync(ByVal RequestHeader As RequestHeader, ByVal CalculateRouteRequest As CalculateRouteRequest, ByVal userState As Object)
            ' The callback delegate is created on the first asynchronous call only and then
            ' reused, so later calls do not allocate a new delegate.
            If (Me.calculateRouteOperationCompleted Is Nothing) Then
                Me.calculateRouteOperationCompleted = AddressOf Me.OncalculateRouteOperationCompleted
            End If
            ' Returns at once. The base class sends the request in the background and later
            ' invokes the callback with an InvokeCompletedEventArgs on the synchronization context
            ' captured here, for example the UI thread in a forms application. A non-Nothing
            ' userState must differ from the state of every call still pending on this instance,
            ' or the base class throws.
            Me.InvokeAsync("calculateRoute", New Object() {RequestHeader, CalculateRouteRequest}, Me.calculateRouteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the base class's untyped completion argument and republishes it as the typed
        ''' calculateRouteCompleted event.
        ''' </summary>
        Private Sub OncalculateRouteOperationCompleted(ByVal arg As Object)
            ' Reads the implicit backing field that VB declares for the event to find out whether
            ' anyone has subscribed. With no handler attached, the result, including any error, is
            ' simply dropped.
            If (Not (Me.calculateRouteCompletedEvent) Is Nothing) Then
                ' This handler is only ever given to InvokeAsync, whose callbacks receive an
                ' InvokeCompletedEventArgs, so the cast holds.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are handed on unchanged. Reading Result
                ' on the new event arguments rethrows Error, or reports cancellation, before any
                ' cast is attempted.
                RaiseEvent calculateRouteCompleted(Me, New calculateRouteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:Map24Routing#fetchRoute", RequestNamespace:="urn:Map24Routing", ResponseNamespace:="urn:Map24Routing")>  _
        Public Function fetchRoute(ByVal RequestHeader As RequestHeader, ByVal FetchRouteRequest As FetchRouteRequest) As <System.Xml.Serialization.SoapElementAttribute("FetchRouteResponse")> FetchRouteResponse
            ' Blocking fetchRoute call. It sends the header and a FetchRouteRequest, which names a
            ' route by its RouteID string, and waits for the reply. Faults and network failures
            ' are thrown as exceptions rather than returned.
            Dim results() As Object = Me.Invoke("fetchRoute", New Object() {RequestHeader, FetchRouteRequest})
            ' Only one return value is declared for this operation, so the FetchRouteResponse sits
            ' in slot 0 of the result array.
            Return CType(results(0),FetchRouteResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub fetchRouteAsync(ByVal RequestHeader As RequestHeader, ByVal FetchRouteRequest As FetchRouteRequest)
            ' Overload without user state. Handlers of fetchRouteCompleted then see UserState as
            ' Nothing.
            Me.fetchRouteAsync(RequestHeader, FetchRouteRequest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub fetchRouteAsync(ByVal RequestHeader As RequestHeader, ByVal FetchRouteRequest As FetchRouteRequest, ByVal userState As Object)
            ' Created on first use and kept afterwards; every fetchRouteAsync call on this
            ' instance shares the same delegate.
            If (Me.fetchRouteOperationCompleted Is Nothing) Then
                Me.fetchRouteOperationCompleted = AddressOf Me.OnfetchRouteOperationCompleted
            End If
            ' The operation name here must be the same string that fetchRoute passes to Invoke,
            ' since both are resolved against the same SoapRpcMethod metadata.
            Me.InvokeAsync("fetchRoute", New Object() {RequestHeader, FetchRouteRequest}, Me.fetchRouteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Bridges the untyped completion callback to the fetchRouteCompleted event.
        ''' </summary>
        Private Sub OnfetchRouteOperationCompleted(ByVal arg As Object)
            ' If no handler is attached, the completion is discarded here, whether it succeeded or
            ' failed.
            If (Not (Me.fetchRouteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wrapping keeps the raw object array private; subscribers reach the response only
                ' through the typed Result property of fetchRouteCompletedEventArgs.
                RaiseEvent fetchRouteCompleted(Me, New fetchRouteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:Map24Routing#fetchRouteLinks", RequestNamespace:="urn:Map24Routing", ResponseNamespace:="urn:Map24Routing")>  _
        Public Function fetchRouteLinks(ByVal RequestHeader As RequestHeader, ByVal FetchRouteLinksRequest As FetchRouteLinksRequest) As <System.Xml.Serialization.SoapElementAttribute("FetchRouteLinksResponse")> FetchRouteLinksResponse
            ' Blocking fetchRouteLinks call. The request identifies a route by its RouteID string
            ' and may carry a routing service ID and extra key/value properties.
            Dim results() As Object = Me.Invoke("fetchRouteLinks", New Object() {RequestHeader, FetchRouteLinksRequest})
            ' Casts slot 0 to FetchRouteLinksResponse. A reply deserialized as any other type
            ' would make this CType throw an InvalidCastException.
            Return CType(results(0),FetchRouteLinksResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub fetchRouteLinksAsync(ByVal RequestHeader As RequestHeader, ByVal FetchRouteLinksRequest As FetchRouteLinksRequest)
            ' Forwards with Nothing as the user state.
            Me.fetchRouteLinksAsync(RequestHeader, FetchRouteLinksRequest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub fetchRouteLinksAsync(ByVal RequestHeader As RequestHeader, ByVal FetchRouteLinksRequest As FetchRouteLinksRequest, ByVal userState As Object)
            ' One-time, lazy setup of the fetchRouteLinks completion delegate.
            If (Me.fetchRouteLinksOperationCompleted Is Nothing) Then
                Me.fetchRouteLinksOperationCompleted = AddressOf Me.OnfetchRouteLinksOperationCompleted
            End If
            ' Queues the call and returns. The completion arrives later through
            ' OnfetchRouteLinksOperationCompleted.
            Me.InvokeAsync("fetchRouteLinks", New Object() {RequestHeader, FetchRouteLinksRequest}, Me.fetchRouteLinksOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for fetchRouteLinks. The base class runs it once the reply has been
        ''' read, has failed, or has been cancelled.
        ''' </summary>
        Private Sub OnfetchRouteLinksOperationCompleted(ByVal arg As Object)
            ' Does nothing when nobody listens to fetchRouteLinksCompleted.
            If (Not (Me.fetchRouteLinksCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised from inside the base-class callback, so it runs wherever that callback
                ' runs, on the context captured when the call started.
                RaiseEvent fetchRouteLinksCompleted(Me, New fetchRouteLinksCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:Map24Routing#fetchRouteShape", RequestNamespace:="urn:Map24Routing", ResponseNamespace:="urn:Map24Routing")>  _
        Public Function fetchRouteShape(ByVal RequestHeader As RequestHeader, ByVal FetchRouteShapeRequest As FetchRouteShapeRequest) As <System.Xml.Serialization.SoapElementAttribute("FetchRouteShapeResponse")> FetchRouteShapeResponse
            ' Blocking fetchRouteShape call, built the same way as fetchRouteLinks; only the
            ' operation name and the message types differ.
            Dim results() As Object = Me.Invoke("fetchRouteShape", New Object() {RequestHeader, FetchRouteShapeRequest})
            ' Returns the deserialized FetchRouteShapeResponse from the first result slot.
            Return CType(results(0),FetchRouteShapeResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub fetchRouteShapeAsync(ByVal RequestHeader As RequestHeader, ByVal FetchRouteShapeRequest As FetchRouteShapeRequest)
            ' Overload without state. Concurrent calls started through it cannot be told apart in
            ' the completion event.
            Me.fetchRouteShapeAsync(RequestHeader, FetchRouteShapeRequest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub fetchRouteShapeAsync(ByVal RequestHeader As RequestHeader, ByVal FetchRouteShapeRequest As FetchRouteShapeRequest, ByVal userState As Object)
            ' Delegate for OnfetchRouteShapeOperationCompleted, built once per instance.
            If (Me.fetchRouteShapeOperationCompleted Is Nothing) Then
                Me.fetchRouteShapeOperationCompleted = AddressOf Me.OnfetchRouteShapeOperationCompleted
            End If
            ' Starts the request without blocking; the caller's thread continues at once.
            Me.InvokeAsync("fetchRouteShape", New Object() {RequestHeader, FetchRouteShapeRequest}, Me.fetchRouteShapeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the base completion into the fetchRouteShapeCompleted event.
        ''' </summary>
        Private Sub OnfetchRouteShapeOperationCompleted(ByVal arg As Object)
            ' Checks for subscribers through the event's implicit backing field; with none, the
            ' completion is dropped.
            If (Not (Me.fetchRouteShapeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the completion data through unchanged inside the typed event arguments.
                RaiseEvent fetchRouteShapeCompleted(Me, New fetchRouteShapeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:Map24Routing#calculateRoutesIsoline", RequestNamespace:="urn:Map24Routing", ResponseNamespace:="urn:Map24Routing")>  _
        Public Function calculateRoutesIsoline(ByVal RequestHeader As RequestHeader, ByVal CalculateRoutesIsolineRequest As CalculateRoutesIsolineRequest) As <System.Xml.Serialization.SoapElementAttribute("CalculateRoutesIsolineResponse")> CalculateRoutesIsolineResponse
            ' Blocking isoline call. The request gives a start coordinate plus an optional travel
            ' time and an optional travel distance, each controlled by its own Specified flag.
            Dim results() As Object = Me.Invoke("calculateRoutesIsoline", New Object() {RequestHeader, CalculateRoutesIsolineRequest})
            ' The CalculateRoutesIsolineResponse is the only declared return value and so sits in
            ' slot 0.
            Return CType(results(0),CalculateRoutesIsolineResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub calculateRoutesIsolineAsync(ByVal RequestHeader As RequestHeader, ByVal CalculateRoutesIsolineRequest As CalculateRoutesIsolineRequest)
            ' Overload without state for calculateRoutesIsolineAsync.
            Me.calculateRoutesIsolineAsync(RequestHeader, CalculateRoutesIsolineRequest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub calculateRoutesIsolineAsync(ByVal RequestHeader As RequestHeader, ByVal CalculateRoutesIsolineRequest As CalculateRoutesIsolineRequest, ByVal userState As Object)
            ' Creates the isoline completion delegate on the first asynchronous call only.
            If (Me.calculateRoutesIsolineOperationCompleted Is Nothing) Then
                Me.calculateRoutesIsolineOperationCompleted = AddressOf Me.OncalculateRoutesIsolineOperationCompleted
            End If
            ' Queues the isoline request; this call returns before the server has answered.
            Me.InvokeAsync("calculateRoutesIsoline", New Object() {RequestHeader, CalculateRoutesIsolineRequest}, Me.calculateRoutesIsolineOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for calculateRoutesIsoline.
        ''' </summary>
        Private Sub OncalculateRoutesIsolineOperationCompleted(ByVal arg As Object)
            ' Skips wrapping when the calculateRoutesIsolineCompleted event has no handler.
            If (Not (Me.calculateRoutesIsolineCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Wraps the raw completion into calculateRoutesIsolineCompletedEventArgs, whose
                ' Result rethrows failures.
                RaiseEvent calculateRoutesIsolineCompleted(Me, New calculateRoutesIsolineCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:Map24Routing#linkInfo", RequestNamespace:="urn:Map24Routing", ResponseNamespace:="urn:Map24Routing")>  _
        Public Function linkInfo(ByVal RequestHeader As RequestHeader, ByVal LinkInfoRequest As LinkInfoRequest) As <System.Xml.Serialization.SoapElementAttribute("LinkInfoResponse")> LinkInfoResponse
            ' Blocking linkInfo call. It sends a coordinate and an optional road-type limit and
            ' returns the description of one link.
            Dim results() As Object = Me.Invoke("linkInfo", New Object() {RequestHeader, LinkInfoRequest})
            ' Slot 0 carries the LinkInfoResponse.
            Return CType(results(0),LinkInfoResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub linkInfoAsync(ByVal RequestHeader As RequestHeader, ByVal LinkInfoRequest As LinkInfoRequest)
            ' Overload without state for linkInfoAsync.
            Me.linkInfoAsync(RequestHeader, LinkInfoRequest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub linkInfoAsync(ByVal RequestHeader As RequestHeader, ByVal LinkInfoRequest As LinkInfoRequest, ByVal userState As Object)
            ' Builds the linkInfo completion delegate once.
            If (Me.linkInfoOperationCompleted Is Nothing) Then
                Me.linkInfoOperationCompleted = AddressOf Me.OnlinkInfoOperationCompleted
            End If
            ' Queues the linkInfo request and returns.
            Me.InvokeAsync("linkInfo", New Object() {RequestHeader, LinkInfoRequest}, Me.linkInfoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for linkInfo.
        ''' </summary>
        Private Sub OnlinkInfoOperationCompleted(ByVal arg As Object)
            ' With no linkInfoCompleted handler attached, an error in the reply goes unnoticed.
            If (Not (Me.linkInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises linkInfoCompleted with the typed arguments.
                RaiseEvent linkInfoCompleted(Me, New linkInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:Map24Routing#reRoute", RequestNamespace:="urn:Map24Routing", ResponseNamespace:="urn:Map24Routing")>  _
        Public Function reRoute(ByVal RequestHeader As RequestHeader, ByVal ReRouteRequest As ReRouteRequest) As <System.Xml.Serialization.SoapElementAttribute("ReRouteResponse")> ReRouteResponse
            ' Blocking reRoute call. The request names a route by RouteID, gives start and
            ' destination coordinates and via points, and can ask for view bounds, canvas size and
            ' a shape type.
            Dim results() As Object = Me.Invoke("reRoute", New Object() {RequestHeader, ReRouteRequest})
            ' Slot 0 carries the ReRouteResponse.
            Return CType(results(0),ReRouteResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub reRouteAsync(ByVal RequestHeader As RequestHeader, ByVal ReRouteRequest As ReRouteRequest)
            ' Overload without state for reRouteAsync.
            Me.reRouteAsync(RequestHeader, ReRouteRequest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub reRouteAsync(ByVal RequestHeader As RequestHeader, ByVal ReRouteRequest As ReRouteRequest, ByVal userState As Object)
            ' Builds the reRoute completion delegate once.
            If (Me.reRouteOperationCompleted Is Nothing) Then
                Me.reRouteOperationCompleted = AddressOf Me.OnreRouteOperationCompleted
            End If
            ' Queues the reRoute request and returns.
            Me.InvokeAsync("reRoute", New Object() {RequestHeader, ReRouteRequest}, Me.reRouteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for reRoute.
        ''' </summary>
        Private Sub OnreRouteOperationCompleted(ByVal arg As Object)
            ' Checks the implicit backing field of reRouteCompleted before doing any work.
            If (Not (Me.reRouteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises reRouteCompleted with the typed arguments.
                RaiseEvent reRouteCompleted(Me, New reRouteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:Map24Routing#calculateRouteTime", RequestNamespace:="urn:Map24Routing", ResponseNamespace:="urn:Map24Routing")>  _
        Public Function calculateRouteTime(ByVal RequestHeader As RequestHeader, ByVal CalculateRouteTimeRequest As CalculateRouteTimeRequest) As <System.Xml.Serialization.SoapElementAttribute("CalculateRouteTimeResponse")> CalculateRouteTimeResponse
            ' Blocking calculateRouteTime call. It sends a route chain string with constraint
            ' names and returns length, time and constraint lists without a response header.
            Dim results() As Object = Me.Invoke("calculateRouteTime", New Object() {RequestHeader, CalculateRouteTimeRequest})
            ' Slot 0 carries the CalculateRouteTimeResponse.
            Return CType(results(0),CalculateRouteTimeResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub calculateRouteTimeAsync(ByVal RequestHeader As RequestHeader, ByVal CalculateRouteTimeRequest As CalculateRouteTimeRequest)
            ' Overload without state for calculateRouteTimeAsync.
            Me.calculateRouteTimeAsync(RequestHeader, CalculateRouteTimeRequest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub calculateRouteTimeAsync(ByVal RequestHeader As RequestHeader, ByVal CalculateRouteTimeRequest As CalculateRouteTimeRequest, ByVal userState As Object)
            ' Builds the calculateRouteTime completion delegate on first use.
            If (Me.calculateRouteTimeOperationCompleted Is Nothing) Then
                Me.calculateRouteTimeOperationCompleted = AddressOf Me.OncalculateRouteTimeOperationCompleted
            End If
            ' Queues the calculateRouteTime request and returns.
            Me.InvokeAsync("calculateRouteTime", New Object() {RequestHeader, CalculateRouteTimeRequest}, Me.calculateRouteTimeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for calculateRouteTime.
        ''' </summary>
        Private Sub OncalculateRouteTimeOperationCompleted(ByVal arg As Object)
            ' With no handler attached to calculateRouteTimeCompleted, the completion is dropped.
            If (Not (Me.calculateRouteTimeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises calculateRouteTimeCompleted with the typed arguments.
                RaiseEvent calculateRouteTimeCompleted(Me, New calculateRouteTimeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Hands the userState of a pending asynchronous call to the base class, which cancels
            ' that call. The state must be the same object that was passed to the Async method, so
            ' calls started through the overloads without a state object cannot be picked out
            ' here.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether a URL points at a local development server: the host is localhost in any
        ''' letter case and the port is 1024 or more. The constructor and the Url setter use it to
        ''' decide when default credentials are switched on automatically and when they are dropped
        ''' again.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing and the empty string count as not local and are not parsed.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Any other string must be an absolute URI; a relative or malformed one throws
            ' UriFormatException out of the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            ' Every other absolute URL is treated as remote.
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
        ''' First member of RequestHeader, the first parameter of every operation. All five members
        ''' are marked IsNullable, so a member left Nothing is sent as a nil element rather than
        ''' left out.
        ''' </summary>
        Private map24IDField As String
        
        ''' <summary>
        ''' Client identifier string, sent as given with no checks here.
        ''' </summary>
        Private clientIDField As String
        
        ''' <summary>
        ''' Caller-chosen request identifier. ResponseHeader has a member with the same name, but
        ''' the shown code never copies one into the other.
        ''' </summary>
        Private requestIDField As String
        
        ''' <summary>
        ''' Although the type is called RequestHeader, it travels as an ordinary RPC parameter in
        ''' the SOAP body, not as a SOAP header element, so AuthenticationKey is part of the message
        ''' body of every call.
        ''' </summary>
        Private authenticationKeyField As String
        
        ''' <summary>
        ''' Free-form custom entries. As an array rather than a dictionary it keeps the given order
        ''' and does not prevent duplicate keys; Nothing goes out as nil.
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
        
        ''' <summary>
        ''' One key/value entry of the custom list, used by both RequestHeader and ResponseHeader.
        ''' Its wire type name is the dotted RequestHeader.CustomerKeyValuePair given in the
        ''' attribute, so renaming the VB class does not change the XML.
        ''' </summary>
        Private keyField As String
        
        ''' <summary>
        ''' Value text. Like Key, it may be Nothing and is then sent as nil.
        ''' </summary>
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
        ''' First member of the calculateRouteTime result, which unlike most responses here has no
        ''' ResponseHeader. RouteLength is a nullable Integer paired with the flag below.
        ''' </summary>
        Private routeLengthField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Backing field for RouteLengthSpecified. By the serializer's ...Specified convention,
        ''' RouteLength is written only while this flag is True, and reading a reply sets it when
        ''' the element is present. A missing element leaves RouteLength as Nothing and the flag
        ''' False.
        ''' </summary>
        Private routeLengthFieldSpecified As Boolean
        
        ''' <summary>
        ''' Nullable route time, handled exactly like RouteLength through its own presence flag.
        ''' </summary>
        Private routeTimeField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Presence flag for RouteTime. SoapIgnore on its property keeps the flag itself off the
        ''' wire.
        ''' </summary>
        Private routeTimeFieldSpecified As Boolean
        
        ''' <summary>
        ''' Route chain text as returned by the server; CalculateRouteTimeRequest sends a member
        ''' with the same name.
        ''' </summary>
        Private routeChainField As String
        
        ''' <summary>
        ''' First of three string arrays that list constraint names. Each is Nothing when the reply
        ''' leaves it out, so callers need a Nothing check before looping over them.
        ''' </summary>
        Private routeConstraintsUsedField() As String
        
        ''' <summary>
        ''' Constraint names from the reply's invalid list, as an array that may be Nothing.
        ''' </summary>
        Private routeConstraintsInvalidField() As String
        
        ''' <summary>
        ''' Constraint names the reply reports as matched on the route, as an array that may be
        ''' Nothing.
        ''' </summary>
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

Namespace NavTeqRouting
    
    <System.Xml.Serialization.SoapTypeAttribute(Namespace:="urn:Map24Routing"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class CalculateRouteTimeRequest
        
        ''' <summary>
        ''' Request for calculateRouteTime. All four members are reference types marked IsNullable,
        ''' so anything left Nothing is sent as nil rather than left out.
        ''' </summary>
        Private routeChainField As String
        
        ''' <summary>
        ''' Constraint names as a plain string array; the response returns its constraint names
        ''' split into three separate arrays.
        ''' </summary>
        Private routeConstraintNamesField() As String
        
        ''' <summary>
        ''' Routing service selector string. A member of this name and form appears in most request
        ''' classes here.
        ''' </summary>
        Private routingServiceIDField As String
        
        ''' <summary>
        ''' Extra key/value properties for the request, kept in array order.
        ''' </summary>
        Private requestPropertiesField() As [Property]
        
        ''' <summary>
        ''' With IsNullable set, a Nothing RouteChain goes out as an explicit nil element.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property RouteChain() As String
            Get
                Return Me.routeChainField
            End Get
            Set
                Me.routeChainField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property RouteConstraintNames() As String()
            Get
                Return Me.routeConstraintNamesField
            End Get
            Set
                Me.routeConstraintNamesField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property RoutingServiceID() As String
            Get
                Return Me.routingServiceIDField
            End Get
            Set
                Me.routingServiceIDField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property RequestProperties() As [Property]()
            Get
                Return Me.requestPropertiesField
            End Get
            Set
                Me.requestPropertiesField = value
            End Set
        End Property
    End Class
    
    <System.Xml.Serialization.SoapTypeAttribute(Namespace:="urn:Map24Routing"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class [Property]
        
        ''' <summary>
        ''' Generic key/value pair used for request, link, segment and route properties. The
        ''' brackets escape the VB keyword Property so that it can serve as a type name, and every
        ''' use elsewhere has to keep them.
        ''' </summary>
        Private keyField As String
        
        ''' <summary>
        ''' The value is kept as text; any conversion to numbers or flags is left to the caller.
        ''' </summary>
        Private valueField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Key() As String
            Get
                Return Me.keyField
            End Get
            Set
                Me.keyField = value
            End Set
        End Property
        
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
    
    <System.Xml.Serialization.SoapTypeAttribute(Namespace:="urn:Map24Routing"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ReRouteResponse
        
        ''' <summary>
        ''' First member of the reRoute result, holding the reply's ResponseHeader.
        ''' </summary>
        Private responseHeaderField As ResponseHeader
        
        ''' <summary>
        ''' A plain Integer with no presence flag. If the reply lacks the element, the value stays 0
        ''' and cannot be told apart from a real zero.
        ''' </summary>
        Private totalLengthField As Integer
        
        ''' <summary>
        ''' Same rule as TotalLength: a missing element reads as 0.
        ''' </summary>
        Private totalTimeField As Integer
        
        ''' <summary>
        ''' Geographic shape of the route as CoordinatesArray strings, Nothing when absent.
        ''' </summary>
        Private shapesField As CoordinatesArray
        
        ''' <summary>
        ''' Shape given as X and Y strings in a MapCoordinatesArray, Nothing when absent.
        ''' </summary>
        Private pixelShapesField As MapCoordinatesArray
        
        ''' <summary>
        ''' A CalculateRouteRequest carried inside the reply. It reuses the request type, so its
        ''' value-typed members, such as MaxNoOfGeocodeAlternatives or IgnoreWaypoints, read as 0 or
        ''' False when the elements are absent.
        ''' </summary>
        Private calculateRouteRequestField As CalculateRouteRequest
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property ResponseHeader() As ResponseHeader
            Get
                Return Me.responseHeaderField
            End Get
            Set
                Me.responseHeaderField = value
            End Set
        End Property
        
        Public Property TotalLength() As Integer
            Get
                Return Me.totalLengthField
            End Get
            Set
                Me.totalLengthField = value
            End Set
        End Property
        
        Public Property TotalTime() As Integer
            Get
                Return Me.totalTimeField
            End Get
            Set
                Me.totalTimeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Shapes() As CoordinatesArray
            Get
                Return Me.shapesField
            End Get
            Set
                Me.shapesField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property PixelShapes() As MapCoordinatesArray
            Get
                Return Me.pixelShapesField
            End Get
            Set
                Me.pixelShapesField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property CalculateRouteRequest() As CalculateRouteRequest
            Get
                Return Me.calculateRouteRequestField
            End Get
            Set
                Me.calculateRouteRequestField = value
            End Set
        End Property
    End Class
    
    <System.Xml.Serialization.SoapTypeAttribute(Namespace:="urn:Map24Routing"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ResponseHeader
        
        ''' <summary>
        ''' First member of ResponseHeader, the header returned with most responses. It mirrors
        ''' RequestHeader but has ResponseID where RequestHeader has AuthenticationKey.
        ''' </summary>
        Private map24IDField As String
        
        Private clientIDField As String
        
        Private requestIDField As String
        
        ''' <summary>
        ''' Response identifier, which exists only on this side of the exchange.
        ''' </summary>
        Private responseIDField As String
        
        ''' <summary>
        ''' Reuses RequestHeaderCustomerKeyValuePair, so entries can be copied between request and
        ''' response headers without conversion.
        ''' </summary>
        Private customerHashtableField() As RequestHeaderCustomerKeyValuePair
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Map24ID() As String
            Get
                Return Me.map24IDField
            End Get
            Set
                Me.map24IDField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property ClientID() As String
            Get
                Return Me.clientIDField
            End Get
            Set
                Me.clientIDField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property RequestID() As String
            Get
                Return Me.requestIDField
            End Get
            Set
                Me.requestIDField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property ResponseID() As String
            Get
                Return Me.responseIDField
            End Get
            Set
                Me.responseIDField = value
            End Set
        End Property
        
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
    
    <System.Xml.Serialization.SoapTypeAttribute(Namespace:="urn:Map24Routing"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class CoordinatesArray
        
        ''' <summary>
        ''' Despite the type name, longitudes, latitudes and elevations are each held as a single
        ''' string, not as arrays; splitting and parsing them is left to the caller. Unlike most
        ''' strings in this file, these members have no IsNullable setting.
        ''' </summary>
        Private longitudesField As String
        
        ''' <summary>
        ''' Latitudes as one string, in the same form as Longitudes.
        ''' </summary>
        Private latitudesField As String
        
        ''' <summary>
        ''' Elevations as one string; the class does not require it to be filled.
        ''' </summary>
        Private elevationsField As String
        
        Public Property Longitudes() As String
            Get
                Return Me.longitudesField
            End Get
            Set
                Me.longitudesField = value
            End Set
        End Property
        
        Public Property Latitudes() As String
            Get
                Return Me.latitudesField
            End Get
            Set
                Me.latitudesField = value
            End Set
        End Property
        
        Public Property Elevations() As String
            Get
                Return Me.elevationsField
            End Get
            Set
                Me.elevationsField = value
            End Set
        End Property
    End Class
    
    <System.Xml.Serialization.SoapTypeAttribute(Namespace:="urn:Map24Routing"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class MapCoordinatesArray
        
        ''' <summary>
        ''' Two strings named X and Y, used next to CoordinatesArray in responses that return route
        ''' shapes; nothing here parses or checks them.
        ''' </summary>
        Private xField As String
        
        ''' <summary>
        ''' Second string of the pair, held the same way as X.
        ''' </summary>
        Private yField As String
        
        Public Property X() As String
            Get
                Return Me.xField
            End Get
            Set
                Me.xField = value
            End Set
        End Property
        
        Public Property Y() As String
            Get
                Return Me.yField
            End Get
            Set
                Me.yField = value
            End Set
        End Property
    End Class
    
    <System.Xml.Serialization.SoapTypeAttribute(Namespace:="urn:Map24Routing"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class CalculateRouteRequest
        
        ''' <summary>
        ''' First member of the calculateRoute request, which ReRouteResponse also carries. This is
        ''' a plain Integer with no presence flag, so it is always sent, as 0 unless set.
        ''' </summary>
        Private maxNoOfGeocodeAlternativesField As Integer
        
        ''' <summary>
        ''' Nullable calculation mode. It is sent only while CalculationModeSpecified is True;
        ''' setting the value without also setting the flag leaves it off the wire.
        ''' </summary>
        Private calculationModeField As System.Nullable(Of RouteCalculationMode)
        
        ''' <summary>
        ''' Presence flag for CalculationMode. It is the caller's job to keep it in step with the
        ''' value.
        ''' </summary>
        Private calculationModeFieldSpecified As Boolean
        
        ''' <summary>
        ''' Nullable vehicle type with its own presence flag below. Because Truck is the enum's zero
        ''' value, the nullable form keeps "no vehicle type chosen" apart from Truck.
        ''' </summary>
        Private vehicleTypeField As System.Nullable(Of RoutingRequestVehicleType)
        
        ''' <summary>
        ''' Presence flag for VehicleType; False by default, so no vehicle type is sent unless it is
        ''' set.
        ''' </summary>
        Private vehicleTypeFieldSpecified As Boolean
        
        ''' <summary>
        ''' Speed values object. Its property carries IsNullable, so a Nothing value goes out as
        ''' nil, while a set object always sends all four integers.
        ''' </summary>
        Private speedClassificationField As RoutingRequestSpeedClassification
        
        ''' <summary>
        ''' Boolean with no presence flag; always sent, False unless set.
        ''' </summary>
        Private ignoreWaypointsField As Boolean
        
        ''' <summary>
        ''' Always sent as well; the default False leaves the description switched on from the
        ''' caller's side.
        ''' </summary>
        Private ignoreDescriptionField As Boolean
        
        ''' <summary>
        ''' Language text for route descriptions, passed through unchecked.
        ''' </summary>
        Private descriptionLanguageField As String
        
        ''' <summary>
        ''' Start point as a CoordinateAndAddress, whose address and coordinate are both optional
        ''' references.
        ''' </summary>
        Private startField As CoordinateAndAddress
        
        ''' <summary>
        ''' Destination, in the same form as Start.
        ''' </summary>
        Private destinationField As CoordinateAndAddress
        
        ''' <summary>
        ''' Optional numeric start location ID, a nullable Long that is written only while
        ''' StartLocationIDSpecified is True.
        ''' </summary>
        Private startLocationIDField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Presence flag for StartLocationID.
        ''' </summary>
        Private startLocationIDFieldSpecified As Boolean
        
        ''' <summary>
        ''' Optional destination location ID, handled like the start ID through its own flag.
        ''' </summary>
        Private destinationLocationIDField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Presence flag for DestinationLocationID.
        ''' </summary>
        Private destinationLocationIDFieldSpecified As Boolean
        
        ''' <summary>
        ''' Intermediate points, kept in array order; a Nothing array is sent as nil.
        ''' </summary>
        Private viaPointsField() As CalculateRouteRequestViaPoint
        
        ''' <summary>
        ''' Always sent, False unless set; the reply's route segments carry TMCHints arrays.
        ''' </summary>
        Private loadTMCsField As Boolean
        
        ''' <summary>
        ''' Routing service selector, sent as nil when Nothing.
        ''' </summary>
        Private routingServiceIDField As String
        
        ''' <summary>
        ''' Minimum accepted geocode quality from GeocodedAddressQuality, sent only while its flag
        ''' is True.
        ''' </summary>
        Private minQualityOfGeocodeResultsField As System.Nullable(Of GeocodedAddressQuality)
        
        ''' <summary>
        ''' Presence flag for MinQualityOfGeocodeResults.
        ''' </summary>
        Private minQualityOfGeocodeResultsFieldSpecified As Boolean
        
        ''' <summary>
        ''' Extra key/value properties for the request.
        ''' </summary>
        Private propertiesField() As [Property]
        
        ''' <summary>
        ''' Read and written as is. There is no range check, so negative values are passed on to the
        ''' server unchanged.
        ''' </summary>
        Public Property MaxNoOfGeocodeAlternatives() As Integer
            Get
                Return Me.maxNoOfGeocodeAlternativesField
            End Get
            Set
                Me.maxNoOfGeocodeAlternativesField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property CalculationMode() As System.Nullable(Of RouteCalculationMode)
            Get
                Return Me.calculationModeField
            End Get
            Set
                Me.calculationModeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' SoapIgnore keeps the flag itself out of the message; its only role is to tell the
        ''' serializer whether CalculationMode is written.
        ''' </summary>
        <System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property CalculationModeSpecified() As Boolean
            Get
                Return Me.calculationModeFieldSpecified
            End Get
            Set
                Me.calculationModeFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property VehicleType() As System.Nullable(Of RoutingRequestVehicleType)
            Get
                Return Me.vehicleTypeField
            End Get
            Set
                Me.vehicleTypeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property VehicleTypeSpecified() As Boolean
            Get
                Return Me.vehicleTypeFieldSpecified
            End Get
            Set
                Me.vehicleTypeFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property SpeedClassification() As RoutingRequestSpeedClassification
            Get
                Return Me.speedClassificationField
            End Get
            Set
                Me.speedClassificationField = value
            End Set
        End Property
        
        Public Property IgnoreWaypoints() As Boolean
            Get
                Return Me.ignoreWaypointsField
            End Get
            Set
                Me.ignoreWaypointsField = value
            End Set
        End Property
        
        Public Property IgnoreDescription() As Boolean
            Get
                Return Me.ignoreDescriptionField
            End Get
            Set
                Me.ignoreDescriptionField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property DescriptionLanguage() As String
            Get
                Return Me.descriptionLanguageField
            End Get
            Set
                Me.descriptionLanguageField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Start() As CoordinateAndAddress
            Get
                Return Me.startField
            End Get
            Set
                Me.startField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Destination() As CoordinateAndAddress
            Get
                Return Me.destinationField
            End Get
            Set
                Me.destinationField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property StartLocationID() As System.Nullable(Of Long)
            Get
                Return Me.startLocationIDField
            End Get
            Set
                Me.startLocationIDField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property StartLocationIDSpecified() As Boolean
            Get
                Return Me.startLocationIDFieldSpecified
            End Get
            Set
                Me.startLocationIDFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property DestinationLocationID() As System.Nullable(Of Long)
            Get
                Return Me.destinationLocationIDField
            End Get
            Set
                Me.destinationLocationIDField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property DestinationLocationIDSpecified() As Boolean
            Get
                Return Me.destinationLocationIDFieldSpecified
            End Get
            Set
                Me.destinationLocationIDFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property ViaPoints() As CalculateRouteRequestViaPoint()
            Get
                Return Me.viaPointsField
            End Get
            Set
                Me.viaPointsField = value
            End Set
        End Property
        
        Public Property LoadTMCs() As Boolean
            Get
                Return Me.loadTMCsField
            End Get
            Set
                Me.loadTMCsField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property RoutingServiceID() As String
            Get
                Return Me.routingServiceIDField
            End Get
            Set
                Me.routingServiceIDField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property MinQualityOfGeocodeResults() As System.Nullable(Of GeocodedAddressQuality)
            Get
                Return Me.minQualityOfGeocodeResultsField
            End Get
            Set
                Me.minQualityOfGeocodeResultsField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property MinQualityOfGeocodeResultsSpecified() As Boolean
            Get
                Return Me.minQualityOfGeocodeResultsFieldSpecified
            End Get
            Set
                Me.minQualityOfGeocodeResultsFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Properties() As [Property]()
            Get
                Return Me.propertiesField
            End Get
            Set
                Me.propertiesField = value
            End Set
        End Property
    End Class
    
    <System.Xml.Serialization.SoapTypeAttribute(Namespace:="urn:Map24Routing"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class RoutingRequestSpeedClassification
        
        ''' <summary>
        ''' Four Integer speed values, one each for motorway, country road, city road and ferry.
        ''' Each is always sent, so unset members go out as 0. CalculateRouteRequest and
        ''' FetchRouteRequest share this type.
        ''' </summary>
        Private motorwayField As Integer
        
        Private countryRoadField As Integer
        
        Private cityRoadField As Integer
        
        Private ferryField As Integer
        
        Public Property Motorway() As Integer
            Get
                Return Me.motorwayField
            End Get
            Set
                Me.motorwayField = value
            End Set
        End Property
        
        Public Property CountryRoad() As Integer
            Get
                Return Me.countryRoadField
            End Get
            Set
                Me.countryRoadField = value
            End Set
        End Property
        
        Public Property CityRoad() As Integer
            Get
                Return Me.cityRoadField
            End Get
            Set
                Me.cityRoadField = value
            End Set
        End Property
        
        Public Property Ferry() As Integer
            Get
                Return Me.ferryField
            End Get
            Set
                Me.ferryField = value
            End Set
        End Property
    End Class
    
    <System.Xml.Serialization.SoapTypeAttribute(Namespace:="urn:Map24Routing"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class CoordinateAndAddress
        
        ''' <summary>
        ''' Pairs an Address with a Coordinate. Both are optional references, and nothing in this
        ''' class requires either one to be set or checks that they agree.
        ''' </summary>
        Private addressField As Address
        
        Private coordinateField As Coordinate
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Address() As Address
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Coordinate() As Coordinate
            Get
                Return Me.coordinateField
            End Get
            Set
                Me.coordinateField = value
            End Set
        End Property
    End Class
    
    <System.Xml.Serialization.SoapTypeAttribute(Namespace:="urn:Map24Routing"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class Address
        
        ''' <summary>
        ''' Postal address fields, all nullable strings that are sent as nil when Nothing.
        ''' GeocodedAddress and GeocodedAddressAlternative repeat the same nine fields instead of
        ''' inheriting from this class, so values must be copied field by field between them.
        ''' </summary>
        Private idField As String
        
        Private houseNoField As String
        
        Private streetField As String
        
        Private zIPField As String
        
        Private cityField As String
        
        Private districtField As String
        
        Private countyField As String
        
        Private stateField As String
        
        Private countryField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property ID() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property HouseNo() As String
            Get
                Return Me.houseNoField
            End Get
            Set
                Me.houseNoField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Street() As String
            Get
                Return Me.streetField
            End Get
            Set
                Me.streetField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property ZIP() As String
            Get
                Return Me.zIPField
            End Get
            Set
                Me.zIPField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property City() As String
            Get
                Return Me.cityField
            End Get
            Set
                Me.cityField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property District() As String
            Get
                Return Me.districtField
            End Get
            Set
                Me.districtField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property County() As String
            Get
                Return Me.countyField
            End Get
            Set
                Me.countyField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property State() As String
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
            End Set
        End Property
    End Class
    
    <System.Xml.Serialization.SoapTypeAttribute(Namespace:="urn:Map24Routing"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class Coordinate
        
        ''' <summary>
        ''' Two Doubles with no presence flags, so a new Coordinate always sends 0 for both. A point
        ''' left unset cannot be told apart from one at longitude 0, latitude 0.
        ''' </summary>
        Private longitudeField As Double
        
        Private latitudeField As Double
        
        ''' <summary>
        ''' Longitude comes first in this class; code that fills it from latitude-first data has to
        ''' swap the values itself.
        ''' </summary>
        Public Property Longitude() As Double
            Get
                Return Me.longitudeField
            End Get
            Set
                Me.longitudeField = value
            End Set
        End Property
        
        Public Property Latitude() As Double
            Get
                Return Me.latitudeField
            End Get
            Set
                Me.latitudeField = value
            End Set
        End Property
    End Class
    
    <System.Xml.Serialization.SoapTypeAttribute(Namespace:="urn:Map24Routing", TypeName:="CalculateRouteRequest.ViaPoint"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class CalculateRouteRequestViaPoint
        
        ''' <summary>
        ''' One intermediate stop for calculateRoute or reRoute, located by an address and/or a
        ''' coordinate. Its wire type name is the dotted CalculateRouteRequest.ViaPoint given in the
        ''' attribute.
        ''' </summary>
        Private addressField As Address
        
        Private coordinateField As Coordinate
        
        ''' <summary>
        ''' Flags from CalculateRouteRequestViaPointProperty, held as an array; Nothing is sent as
        ''' nil.
        ''' </summary>
        Private viaPointPropertiesField() As CalculateRouteRequestViaPointProperty
        
        ''' <summary>
        ''' Plain Integer, always sent, 0 unless set.
        ''' </summary>
        Private transitRadiusField As Integer
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Address() As Address
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Coordinate() As Coordinate
            Get
                Return Me.coordinateField
            End Get
            Set
                Me.coordinateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property ViaPointProperties() As CalculateRouteRequestViaPointProperty()
            Get
                Return Me.viaPointPropertiesField
            End Get
            Set
                Me.viaPointPropertiesField = value
            End Set
        End Property
        
        Public Property TransitRadius() As Integer
            Get
                Return Me.transitRadiusField
            End Get
            Set
                Me.transitRadiusField = value
            End Set
        End Property
    End Class
    
    <System.Xml.Serialization.SoapTypeAttribute(Namespace:="urn:Map24Routing"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class Bounds
        
        ''' <summary>
        ''' Rectangle given by its north-west and south-east corners. In the shown code it is used
        ''' only as ReRouteRequest.ViewBounds, and nothing checks the corner order.
        ''' </summary>
        Private northWestField As Coordinate
        
        Private southEastField As Coordinate
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property NorthWest() As Coordinate
            Get
                Return Me.northWestField
            End Get
            Set
                Me.northWestField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property SouthEast() As Coordinate
            Get
                Return Me.southEastField
            End Get
            Set
                Me.southEastField = value
            End Set
        End Property
    End Class
    
    <System.Xml.Serialization.SoapTypeAttribute(Namespace:="urn:Map24Routing"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class ReRouteRequest
        
        ''' <summary>
        ''' Request for reRoute, naming a route by its RouteID string.
        ''' </summary>
        Private routeIDField As String
        
        ''' <summary>
        ''' Start and destination are bare Coordinates here, unlike CalculateRouteRequest, which
        ''' takes CoordinateAndAddress with an optional address.
        ''' </summary>
        Private startField As Coordinate
        
        Private destinationField As Coordinate
        
        ''' <summary>
        ''' Uses the same via-point type as CalculateRouteRequest, so via points can be passed over
        ''' from one request to the other.
        ''' </summary>
        Private viaPointsField() As CalculateRouteRequestViaPoint
        
        ''' <summary>
        ''' View rectangle, sent as nil when Nothing.
        ''' </summary>
        Private viewBoundsField As Bounds
        
        ''' <summary>
        ''' Optional canvas width as a nullable Integer, written only while CanvasWidthSpecified is
        ''' True. The class allows setting width and height independently.
        ''' </summary>
        Private canvasWidthField As System.Nullable(Of Integer)
        
        Private canvasWidthFieldSpecified As Boolean
        
        ''' <summary>
        ''' Optional canvas height, handled like the width through its own flag.
        ''' </summary>
        Private canvasHeightField As System.Nullable(Of Integer)
        
        Private canvasHeightFieldSpecified As Boolean
        
        ''' <summary>
        ''' Optional choice between the two ReRouteRequestShapeType names, written only while
        ''' ShapeTypeSpecified is True.
        ''' </summary>
        Private shapeTypeField As System.Nullable(Of ReRouteRequestShapeType)
        
        Private shapeTypeFieldSpecified As Boolean
        
        ''' <summary>
        ''' Routing service selector for the re-route.
        ''' </summary>
        Private routingServiceIDField As String
        
        ''' <summary>
        ''' Extra key/value properties for the request.
        ''' </summary>
        Private requestPropertiesField() As [Property]
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property RouteID() As String
            Get
                Return Me.routeIDField
            End Get
            Set
                Me.routeIDField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Start() As Coordinate
            Get
                Return Me.startField
            End Get
            Set
                Me.startField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Destination() As Coordinate
            Get
                Return Me.destinationField
            End Get
            Set
                Me.destinationField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property ViaPoints() As CalculateRouteRequestViaPoint()
            Get
                Return Me.viaPointsField
            End Get
            Set
                Me.viaPointsField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property ViewBounds() As Bounds
            Get
                Return Me.viewBoundsField
            End Get
            Set
                Me.viewBoundsField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property CanvasWidth() As System.Nullable(Of Integer)
            Get
                Return Me.canvasWidthField
            End Get
            Set
                Me.canvasWidthField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property CanvasWidthSpecified() As Boolean
            Get
                Return Me.canvasWidthFieldSpecified
            End Get
            Set
                Me.canvasWidthFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property CanvasHeight() As System.Nullable(Of Integer)
            Get
                Return Me.canvasHeightField
            End Get
            Set
                Me.canvasHeightField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property CanvasHeightSpecified() As Boolean
            Get
                Return Me.canvasHeightFieldSpecified
            End Get
            Set
                Me.canvasHeightFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property ShapeType() As System.Nullable(Of ReRouteRequestShapeType)
            Get
                Return Me.shapeTypeField
            End Get
            Set
                Me.shapeTypeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property ShapeTypeSpecified() As Boolean
            Get
                Return Me.shapeTypeFieldSpecified
            End Get
            Set
                Me.shapeTypeFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property RoutingServiceID() As String
            Get
                Return Me.routingServiceIDField
            End Get
            Set
                Me.routingServiceIDField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property RequestProperties() As [Property]()
            Get
                Return Me.requestPropertiesField
            End Get
            Set
                Me.requestPropertiesField = value
            End Set
        End Property
    End Class
    
    <System.Xml.Serialization.SoapTypeAttribute(Namespace:="urn:Map24Routing", TypeName:="LinkInfoResponse.MatchingPoint"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class LinkInfoResponseMatchingPoint
        
        ''' <summary>
        ''' Point returned in a LinkInfoResponse, with wire type name
        ''' LinkInfoResponse.MatchingPoint. Its Double members have no presence flags and read as 0
        ''' when absent.
        ''' </summary>
        Private longitudeField As Double
        
        Private latitudeField As Double
        
        ''' <summary>
        ''' Unit text that goes with Distance; the class does no unit conversion.
        ''' </summary>
        Private unitField As String
        
        ''' <summary>
        ''' Distance as a Double, 0 when the element is missing.
        ''' </summary>
        Private distanceField As Double
        
        ''' <summary>
        ''' Shape of the match as CoordinatesArray strings.
        ''' </summary>
        Private shapeField As CoordinatesArray
        
        Public Property Longitude() As Double
            Get
                Return Me.longitudeField
            End Get
            Set
                Me.longitudeField = value
            End Set
        End Property
        
        Public Property Latitude() As Double
            Get
                Return Me.latitudeField
            End Get
            Set
                Me.latitudeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Unit() As String
            Get
                Return Me.unitField
            End Get
            Set
                Me.unitField = value
            End Set
        End Property
        
        Public Property Distance() As Double
            Get
                Return Me.distanceField
            End Get
            Set
                Me.distanceField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Shape() As CoordinatesArray
            Get
                Return Me.shapeField
            End Get
            Set
                Me.shapeField = value
            End Set
        End Property
    End Class
    
    <System.Xml.Serialization.SoapTypeAttribute(Namespace:="urn:Map24Routing", TypeName:="LinkInfoResponse.SpeedCategory"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class LinkInfoResponseSpeedCategory
        
        ''' <summary>
        ''' Unit text plus MaxSpeed. LinkInfoResponse uses this type twice, for SpeedCategory and
        ''' for SpeedLimit.
        ''' </summary>
        Private unitField As String
        
        ''' <summary>
        ''' A Double with no presence flag; a missing value reads as 0.
        ''' </summary>
        Private maxSpeedField As Double
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Unit() As String
            Get
                Return Me.unitField
            End Get
            Set
                Me.unitField = value
            End Set
        End Property
        
        Public Property MaxSpeed() As Double
            Get
                Return Me.maxSpeedField
            End Get
            Set
                Me.maxSpeedField = value
            End Set
        End Property
    End Class
    
    <System.Xml.Serialization.SoapTypeAttribute(Namespace:="urn:Map24Routing"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class LinkInfoResponse
        
        ''' <summary>
        ''' First member of the linkInfo result, which describes one link and, unlike most
        ''' responses, has no ResponseHeader. Status is returned as free text.
        ''' </summary>
        Private statusField As String
        
        Private linkIDField As String
        
        ''' <summary>
        ''' Road type as a plain Integer, 0 if the element is absent.
        ''' </summary>
        Private roadTypeField As Integer
        
        ''' <summary>
        ''' Speed category object, which may be Nothing.
        ''' </summary>
        Private speedCategoryField As LinkInfoResponseSpeedCategory
        
        ''' <summary>
        ''' Speed limit, using the same unit-plus-value type as SpeedCategory; it may be Nothing.
        ''' </summary>
        Private speedLimitField As LinkInfoResponseSpeedCategory
        
        ''' <summary>
        ''' The Boolean members of this class (MultiCarriage, Toll, InsideBuildup, Tunnel, Bridge,
        ''' ResidentsOnly, PedestriansOnly) have no presence flags, so False can mean either false
        ''' or not sent.
        ''' </summary>
        Private multiCarriageField As Boolean
        
        Private tollField As Boolean
        
        ''' <summary>
        ''' Matched point with its distance and shape; Nothing if the reply leaves it out.
        ''' </summary>
        Private matchingPointField As LinkInfoResponseMatchingPoint
        
        Private countryField As String
        
        Private roadNameField As String
        
        Private roadNumberField As String
        
        Private alternateNameField As String
        
        Private city1Field As String
        
        Private city2Field As String
        
        ''' <summary>
        ''' InsideBuildup is a Boolean, while Buildup just below is a separate string member.
        ''' </summary>
        Private insideBuildupField As Boolean
        
        Private buildupField As String
        
        Private junctionField As String
        
        Private tMCCodeField As String
        
        Private signPostField As String
        
        Private touristField As String
        
        Private tunnelField As Boolean
        
        Private tunnelNameField As String
        
        Private bridgeField As Boolean
        
        Private bridgeNameField As String
        
        Private residentsOnlyField As Boolean
        
        Private pedestriansOnlyField As Boolean
        
        ''' <summary>
        ''' Extra link properties as key/value pairs, in the order received.
        ''' </summary>
        Private linkPropertiesField() As [Property]
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property LinkID() As String
            Get
                Return Me.linkIDField
            End Get
            Set
                Me.linkIDField = value
            End Set
        End Property
        
        Public Property RoadType() As Integer
            Get
                Return Me.roadTypeField
            End Get
            Set
                Me.roadTypeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property SpeedCategory() As LinkInfoResponseSpeedCategory
            Get
                Return Me.speedCategoryField
            End Get
            Set
                Me.speedCategoryField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property SpeedLimit() As LinkInfoResponseSpeedCategory
            Get
                Return Me.speedLimitField
            End Get
            Set
                Me.speedLimitField = value
            End Set
        End Property
        
        Public Property MultiCarriage() As Boolean
            Get
                Return Me.multiCarriageField
            End Get
            Set
                Me.multiCarriageField = value
            End Set
        End Property
        
        Public Property Toll() As Boolean
            Get
                Return Me.tollField
            End Get
            Set
                Me.tollField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property MatchingPoint() As LinkInfoResponseMatchingPoint
            Get
                Return Me.matchingPointField
            End Get
            Set
                Me.matchingPointField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property RoadName() As String
            Get
                Return Me.roadNameField
            End Get
            Set
                Me.roadNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property RoadNumber() As String
            Get
                Return Me.roadNumberField
            End Get
            Set
                Me.roadNumberField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property AlternateName() As String
            Get
                Return Me.alternateNameField
            End Get
            Set
                Me.alternateNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property City1() As String
            Get
                Return Me.city1Field
            End Get
            Set
                Me.city1Field = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property City2() As String
            Get
                Return Me.city2Field
            End Get
            Set
                Me.city2Field = value
            End Set
        End Property
        
        Public Property InsideBuildup() As Boolean
            Get
                Return Me.insideBuildupField
            End Get
            Set
                Me.insideBuildupField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Buildup() As String
            Get
                Return Me.buildupField
            End Get
            Set
                Me.buildupField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Junction() As String
            Get
                Return Me.junctionField
            End Get
            Set
                Me.junctionField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property TMCCode() As String
            Get
                Return Me.tMCCodeField
            End Get
            Set
                Me.tMCCodeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property SignPost() As String
            Get
                Return Me.signPostField
            End Get
            Set
                Me.signPostField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Tourist() As String
            Get
                Return Me.touristField
            End Get
            Set
                Me.touristField = value
            End Set
        End Property
        
        Public Property Tunnel() As Boolean
            Get
                Return Me.tunnelField
            End Get
            Set
                Me.tunnelField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property TunnelName() As String
            Get
                Return Me.tunnelNameField
            End Get
            Set
                Me.tunnelNameField = value
            End Set
        End Property
        
        Public Property Bridge() As Boolean
            Get
                Return Me.bridgeField
            End Get
            Set
                Me.bridgeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property BridgeName() As String
            Get
                Return Me.bridgeNameField
            End Get
            Set
                Me.bridgeNameField = value
            End Set
        End Property
        
        Public Property ResidentsOnly() As Boolean
            Get
                Return Me.residentsOnlyField
            End Get
            Set
                Me.residentsOnlyField = value
            End Set
        End Property
        
        Public Property PedestriansOnly() As Boolean
            Get
                Return Me.pedestriansOnlyField
            End Get
            Set
                Me.pedestriansOnlyField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property LinkProperties() As [Property]()
            Get
                Return Me.linkPropertiesField
            End Get
            Set
                Me.linkPropertiesField = value
            End Set
        End Property
    End Class
End Namespace

Namespace NavTeqRouting
    
    <System.Xml.Serialization.SoapTypeAttribute(Namespace:="urn:Map24Routing"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class LinkInfoRequest
        
        ''' <summary>
        ''' Request for linkInfo: the coordinate to look up, sent as nil when Nothing.
        ''' </summary>
        Private coordinateField As Coordinate
        
        ''' <summary>
        ''' Optional road-type limit as a nullable Integer, written only while MaxRoadTypeSpecified
        ''' is True.
        ''' </summary>
        Private maxRoadTypeField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Presence flag for MaxRoadType.
        ''' </summary>
        Private maxRoadTypeFieldSpecified As Boolean
        
        ''' <summary>
        ''' Extra key/value properties for the request.
        ''' </summary>
        Private requestPropertiesField() As [Property]
        
        Private routingServiceIDField As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Coordinate() As Coordinate
            Get
                Return Me.coordinateField
            End Get
            Set
                Me.coordinateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property MaxRoadType() As System.Nullable(Of Integer)
            Get
                Return Me.maxRoadTypeField
            End Get
            Set
                Me.maxRoadTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property MaxRoadTypeSpecified() As Boolean
            Get
                Return Me.maxRoadTypeFieldSpecified
            End Get
            Set
                Me.maxRoadTypeFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property RequestProperties() As [Property]()
            Get
                Return Me.requestPropertiesField
            End Get
            Set
                Me.requestPropertiesField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property RoutingServiceID() As String
            Get
                Return Me.routingServiceIDField
            End Get
            Set
                Me.routingServiceIDField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.SoapTypeAttribute(Namespace:="urn:Map24Routing"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class CalculateRoutesIsolineResponse
        
        ''' <summary>
        ''' First member of the isoline result, holding the reply's ResponseHeader.
        ''' </summary>
        Private responseHeaderField As ResponseHeader
        
        ''' <summary>
        ''' Start coordinate of the isoline as returned by the server.
        ''' </summary>
        Private startField As Coordinate
        
        ''' <summary>
        ''' Nullable travel time with presence flag, set from the reply only when the element was
        ''' present.
        ''' </summary>
        Private travelTimeField As System.Nullable(Of Integer)
        
        Private travelTimeFieldSpecified As Boolean
        
        ''' <summary>
        ''' Nullable travel distance, handled like TravelTime.
        ''' </summary>
        Private travelDistanceField As System.Nullable(Of Integer)
        
        Private travelDistanceFieldSpecified As Boolean
        
        ''' <summary>
        ''' Isoline outline as CoordinatesArray strings.
        ''' </summary>
        Private isolineField As CoordinatesArray
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property ResponseHeader() As ResponseHeader
            Get
                Return Me.responseHeaderField
            End Get
            Set
                Me.responseHeaderField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Start() As Coordinate
            Get
                Return Me.startField
            End Get
            Set
                Me.startField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property TravelTime() As System.Nullable(Of Integer)
            Get
                Return Me.travelTimeField
            End Get
            Set
                Me.travelTimeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property TravelTimeSpecified() As Boolean
            Get
                Return Me.travelTimeFieldSpecified
            End Get
            Set
                Me.travelTimeFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property TravelDistance() As System.Nullable(Of Integer)
            Get
                Return Me.travelDistanceField
            End Get
            Set
                Me.travelDistanceField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property TravelDistanceSpecified() As Boolean
            Get
                Return Me.travelDistanceFieldSpecified
            End Get
            Set
                Me.travelDistanceFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Isoline() As CoordinatesArray
            Get
                Return Me.isolineField
            End Get
            Set
                Me.isolineField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.SoapTypeAttribute(Namespace:="urn:Map24Routing"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class CalculateRoutesIsolineRequest
        
        ''' <summary>
        ''' Request for calculateRoutesIsoline: a start coordinate and a travel time and/or
        ''' distance, each optional and flagged. The class does not require at least one of the two.
        ''' </summary>
        Private startField As Coordinate
        
        ''' <summary>
        ''' Travel time, sent only while TravelTimeSpecified is True.
        ''' </summary>
        Private travelTimeField As System.Nullable(Of Integer)
        
        Private travelTimeFieldSpecified As Boolean
        
        ''' <summary>
        ''' Travel distance, sent only while TravelDistanceSpecified is True.
        ''' </summary>
        Private travelDistanceField As System.Nullable(Of Integer)
        
        Private travelDistanceFieldSpecified As Boolean
        
        ''' <summary>
        ''' Extra key/value properties for the request.
        ''' </summary>
        Private propertiesField() As [Property]
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Start() As Coordinate
            Get
                Return Me.startField
            End Get
            Set
                Me.startField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property TravelTime() As System.Nullable(Of Integer)
            Get
                Return Me.travelTimeField
            End Get
            Set
                Me.travelTimeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property TravelTimeSpecified() As Boolean
            Get
                Return Me.travelTimeFieldSpecified
            End Get
            Set
                Me.travelTimeFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property TravelDistance() As System.Nullable(Of Integer)
            Get
                Return Me.travelDistanceField
            End Get
            Set
                Me.travelDistanceField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property TravelDistanceSpecified() As Boolean
            Get
                Return Me.travelDistanceFieldSpecified
            End Get
            Set
                Me.travelDistanceFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Properties() As [Property]()
            Get
                Return Me.propertiesField
            End Get
            Set
                Me.propertiesField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.SoapTypeAttribute(Namespace:="urn:Map24Routing"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class FetchRouteShapeResponse
        
        ''' <summary>
        ''' First member of the fetchRouteShape result. The result carries a route ID and the shape
        ''' in both CoordinatesArray and MapCoordinatesArray form; FetchRouteLinksResponse has
        ''' exactly the same members.
        ''' </summary>
        Private responseHeaderField As ResponseHeader
        
        Private routeIDField As String
        
        ''' <summary>
        ''' Geographic shape strings, Nothing when absent.
        ''' </summary>
        Private coordinatesField As CoordinatesArray
        
        ''' <summary>
        ''' Map-coordinate shape strings, Nothing when absent.
        ''' </summary>
        Private mapCoordinatesField As MapCoordinatesArray
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property ResponseHeader() As ResponseHeader
            Get
                Return Me.responseHeaderField
            End Get
            Set
                Me.responseHeaderField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property RouteID() As String
            Get
                Return Me.routeIDField
            End Get
            Set
                Me.routeIDField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Coordinates() As CoordinatesArray
            Get
                Return Me.coordinatesField
            End Get
            Set
                Me.coordinatesField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property MapCoordinates() As MapCoordinatesArray
            Get
                Return Me.mapCoordinatesField
            End Get
            Set
                Me.mapCoordinatesField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.SoapTypeAttribute(Namespace:="urn:Map24Routing"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class FetchRouteShapeRequest
        
        ''' <summary>
        ''' Request for fetchRouteShape: a RouteID plus optional service ID and properties, the same
        ''' members as FetchRouteLinksRequest.
        ''' </summary>
        Private routeIDField As String
        
        Private routingServiceIDField As String
        
        Private requestPropertiesField() As [Property]
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property RouteID() As String
            Get
                Return Me.routeIDField
            End Get
            Set
                Me.routeIDField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property RoutingServiceID() As String
            Get
                Return Me.routingServiceIDField
            End Get
            Set
                Me.routingServiceIDField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property RequestProperties() As [Property]()
            Get
                Return Me.requestPropertiesField
            End Get
            Set
                Me.requestPropertiesField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.SoapTypeAttribute(Namespace:="urn:Map24Routing"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class FetchRouteLinksResponse
        
        ''' <summary>
        ''' First member of the fetchRouteLinks result. The layout matches FetchRouteShapeResponse,
        ''' but the wire type differs, so the two classes are not interchangeable.
        ''' </summary>
        Private responseHeaderField As ResponseHeader
        
        Private routeIDField As String
        
        Private coordinatesField As CoordinatesArray
        
        Private mapCoordinatesField As MapCoordinatesArray
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property ResponseHeader() As ResponseHeader
            Get
                Return Me.responseHeaderField
            End Get
            Set
                Me.responseHeaderField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property RouteID() As String
            Get
                Return Me.routeIDField
            End Get
            Set
                Me.routeIDField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Coordinates() As CoordinatesArray
            Get
                Return Me.coordinatesField
            End Get
            Set
                Me.coordinatesField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property MapCoordinates() As MapCoordinatesArray
            Get
                Return Me.mapCoordinatesField
            End Get
            Set
                Me.mapCoordinatesField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.SoapTypeAttribute(Namespace:="urn:Map24Routing"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class FetchRouteLinksRequest
        
        ''' <summary>
        ''' Request for fetchRouteLinks, with the same members as FetchRouteShapeRequest.
        ''' </summary>
        Private routeIDField As String
        
        Private routingServiceIDField As String
        
        Private requestPropertiesField() As [Property]
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property RouteID() As String
            Get
                Return Me.routeIDField
            End Get
            Set
                Me.routeIDField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property RoutingServiceID() As String
            Get
                Return Me.routingServiceIDField
            End Get
            Set
                Me.routingServiceIDField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property RequestProperties() As [Property]()
            Get
                Return Me.requestPropertiesField
            End Get
            Set
                Me.requestPropertiesField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.SoapTypeAttribute(Namespace:="urn:Map24Routing"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class FetchRouteResponse
        
        ''' <summary>
        ''' First member of the fetchRoute result, holding the reply's ResponseHeader.
        ''' </summary>
        Private responseHeaderField As ResponseHeader
        
        ''' <summary>
        ''' The fetched Route, of the same Route type that CalculateRouteResponse returns.
        ''' </summary>
        Private routeField As Route
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property ResponseHeader() As ResponseHeader
            Get
                Return Me.responseHeaderField
            End Get
            Set
                Me.responseHeaderField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Route() As Route
            Get
                Return Me.routeField
            End Get
            Set
                Me.routeField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.SoapTypeAttribute(Namespace:="urn:Map24Routing"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class Route
        
        ''' <summary>
        ''' Route result: start coordinate, via points, destination and ordered segments.
        ''' </summary>
        Private startField As Coordinate
        
        ''' <summary>
        ''' Via points as returned, each a RouteViaPoint with coordinates and street name.
        ''' </summary>
        Private viasField() As RouteViaPoint
        
        Private destinationField As Coordinate
        
        ''' <summary>
        ''' Segments, kept in the order the reply lists them.
        ''' </summary>
        Private segmentsField() As RouteSegment
        
        ''' <summary>
        ''' Route ID string. The requests for fetchRoute, fetchRouteLinks, fetchRouteShape and
        ''' reRoute each carry a RouteID string as well.
        ''' </summary>
        Private routeIDField As String
        
        ''' <summary>
        ''' The totals are plain Integers, 0 when absent; the class does not derive them from its
        ''' segments.
        ''' </summary>
        Private totalLengthField As Integer
        
        Private totalTimeField As Integer
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Start() As Coordinate
            Get
                Return Me.startField
            End Get
            Set
                Me.startField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Vias() As RouteViaPoint()
            Get
                Return Me.viasField
            End Get
            Set
                Me.viasField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Destination() As Coordinate
            Get
                Return Me.destinationField
            End Get
            Set
                Me.destinationField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Segments() As RouteSegment()
            Get
                Return Me.segmentsField
            End Get
            Set
                Me.segmentsField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property RouteID() As String
            Get
                Return Me.routeIDField
            End Get
            Set
                Me.routeIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TotalLength() As Integer
            Get
                Return Me.totalLengthField
            End Get
            Set
                Me.totalLengthField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property TotalTime() As Integer
            Get
                Return Me.totalTimeField
            End Get
            Set
                Me.totalTimeField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.SoapTypeAttribute(Namespace:="urn:Map24Routing"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class RouteViaPoint
        
        ''' <summary>
        ''' A via point as reported in a Route: two Doubles, which read 0 when absent, and a street
        ''' name.
        ''' </summary>
        Private longitudeField As Double
        
        Private latitudeField As Double
        
        Private streetField As String
        
        '''<remarks/>
        Public Property Longitude() As Double
            Get
                Return Me.longitudeField
            End Get
            Set
                Me.longitudeField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Latitude() As Double
            Get
                Return Me.latitudeField
            End Get
            Set
                Me.latitudeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Street() As String
            Get
                Return Me.streetField
            End Get
            Set
                Me.streetField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.SoapTypeAttribute(Namespace:="urn:Map24Routing"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class RouteSegment
        
        ''' <summary>
        ''' One step of a Route, starting at a coordinate, with lengths, street data, descriptions,
        ''' traffic hints and shape.
        ''' </summary>
        Private startField As Coordinate
        
        ''' <summary>
        ''' SegmentLength and Time are plain Integers, 0 when missing.
        ''' </summary>
        Private segmentLengthField As Integer
        
        Private timeField As Integer
        
        ''' <summary>
        ''' The direction is a small object of hint text and an integer value, not an enum.
        ''' </summary>
        Private directionField As RouteSegmentDirectionHint
        
        Private streetNameField As String
        
        Private streetNumberField As String
        
        ''' <summary>
        ''' Nullable street class, set from the reply only when the element was present, as
        ''' StreetClassSpecified records.
        ''' </summary>
        Private streetClassField As System.Nullable(Of RouteSegmentStreetClass)
        
        Private streetClassFieldSpecified As Boolean
        
        Private cityField As String
        
        Private cityDistrictField As String
        
        Private countryField As String
        
        Private signPostField As String
        
        Private freewayExitField As String
        
        ''' <summary>
        ''' ExitNumber and RoundaboutExitNumber are nullable with presence flags; FreewayExit is
        ''' free text.
        ''' </summary>
        Private exitNumberField As System.Nullable(Of Integer)
        
        Private exitNumberFieldSpecified As Boolean
        
        ''' <summary>
        ''' Description entries, each with text and an optional coordinate.
        ''' </summary>
        Private descriptionsField() As RouteSegmentDescription
        
        ''' <summary>
        ''' Via is a plain Boolean, False when the element is absent.
        ''' </summary>
        Private viaField As Boolean
        
        ''' <summary>
        ''' Segment shape as CoordinatesArray strings.
        ''' </summary>
        Private coordinatesField As CoordinatesArray
        
        ''' <summary>
        ''' Roundabout exit number, present only when the reply includes it.
        ''' </summary>
        Private roundaboutExitNumberField As System.Nullable(Of Integer)
        
        Private roundaboutExitNumberFieldSpecified As Boolean
        
        ''' <summary>
        ''' Traffic hint entries, each with a length and a code.
        ''' </summary>
        Private tMCHintsField() As RouteSegmentTMCHint
        
        Private propertiesField() As [Property]
        
        ''' <summary>
        ''' Map-coordinate shape of the segment.
        ''' </summary>
        Private mapCoordinatesField As MapCoordinatesArray
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Start() As Coordinate
            Get
                Return Me.startField
            End Get
            Set
                Me.startField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property SegmentLength() As Integer
            Get
                Return Me.segmentLengthField
            End Get
            Set
                Me.segmentLengthField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Time() As Integer
            Get
                Return Me.timeField
            End Get
            Set
                Me.timeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Direction() As RouteSegmentDirectionHint
            Get
                Return Me.directionField
            End Get
            Set
                Me.directionField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property StreetName() As String
            Get
                Return Me.streetNameField
            End Get
            Set
                Me.streetNameField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property StreetNumber() As String
            Get
                Return Me.streetNumberField
            End Get
            Set
                Me.streetNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property StreetClass() As System.Nullable(Of RouteSegmentStreetClass)
            Get
                Return Me.streetClassField
            End Get
            Set
                Me.streetClassField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property StreetClassSpecified() As Boolean
            Get
                Return Me.streetClassFieldSpecified
            End Get
            Set
                Me.streetClassFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property City() As String
            Get
                Return Me.cityField
            End Get
            Set
                Me.cityField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property CityDistrict() As String
            Get
                Return Me.cityDistrictField
            End Get
            Set
                Me.cityDistrictField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property SignPost() As String
            Get
                Return Me.signPostField
            End Get
            Set
                Me.signPostField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property FreewayExit() As String
            Get
                Return Me.freewayExitField
            End Get
            Set
                Me.freewayExitField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property ExitNumber() As System.Nullable(Of Integer)
            Get
                Return Me.exitNumberField
            End Get
            Set
                Me.exitNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property ExitNumberSpecified() As Boolean
            Get
                Return Me.exitNumberFieldSpecified
            End Get
            Set
                Me.exitNumberFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Descriptions() As RouteSegmentDescription()
            Get
                Return Me.descriptionsField
            End Get
            Set
                Me.descriptionsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Via() As Boolean
            Get
                Return Me.viaField
            End Get
            Set
                Me.viaField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Coordinates() As CoordinatesArray
            Get
                Return Me.coordinatesField
            End Get
            Set
                Me.coordinatesField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property RoundaboutExitNumber() As System.Nullable(Of Integer)
            Get
                Return Me.roundaboutExitNumberField
            End Get
            Set
                Me.roundaboutExitNumberField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property RoundaboutExitNumberSpecified() As Boolean
            Get
                Return Me.roundaboutExitNumberFieldSpecified
            End Get
            Set
                Me.roundaboutExitNumberFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property TMCHints() As RouteSegmentTMCHint()
            Get
                Return Me.tMCHintsField
            End Get
            Set
                Me.tMCHintsField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Properties() As [Property]()
            Get
                Return Me.propertiesField
            End Get
            Set
                Me.propertiesField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property MapCoordinates() As MapCoordinatesArray
            Get
                Return Me.mapCoordinatesField
            End Get
            Set
                Me.mapCoordinatesField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.SoapTypeAttribute(Namespace:="urn:Map24Routing"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class RouteSegmentDirectionHint
        
        ''' <summary>
        ''' Hint text paired with an integer value; neither is interpreted here.
        ''' </summary>
        Private hintField As String
        
        ''' <summary>
        ''' A plain Integer, 0 when absent.
        ''' </summary>
        Private valueField As Integer
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Hint() As String
            Get
                Return Me.hintField
            End Get
            Set
                Me.hintField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Value() As Integer
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.SoapTypeAttribute(Namespace:="urn:Map24Routing"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class RouteSegmentDescription
        
        ''' <summary>
        ''' Text of one segment description plus an optional coordinate.
        ''' </summary>
        Private textField As String
        
        Private coordinateField As Coordinate
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Text() As String
            Get
                Return Me.textField
            End Get
            Set
                Me.textField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Coordinate() As Coordinate
            Get
                Return Me.coordinateField
            End Get
            Set
                Me.coordinateField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.SoapTypeAttribute(Namespace:="urn:Map24Routing"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class RouteSegmentTMCHint
        
        ''' <summary>
        ''' One traffic hint: an Integer length, 0 when absent, and a code string.
        ''' </summary>
        Private lengthField As Integer
        
        Private codeField As String
        
        '''<remarks/>
        Public Property Length() As Integer
            Get
                Return Me.lengthField
            End Get
            Set
                Me.lengthField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Code() As String
            Get
                Return Me.codeField
            End Get
            Set
                Me.codeField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.SoapTypeAttribute(Namespace:="urn:Map24Routing"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class FetchRouteRequest
        
        ''' <summary>
        ''' Request for fetchRoute, naming a route by RouteID with speed, waypoint, TMC and language
        ''' options.
        ''' </summary>
        Private routeIDField As String
        
        ''' <summary>
        ''' The same speed class type as in CalculateRouteRequest, sent as nil when Nothing.
        ''' </summary>
        Private speedClassificationField As RoutingRequestSpeedClassification
        
        ''' <summary>
        ''' IgnoreWaypoints and LoadTMCs have no presence flags, so both are always sent, False
        ''' unless set.
        ''' </summary>
        Private ignoreWaypointsField As Boolean
        
        Private loadTMCsField As Boolean
        
        Private descriptionLanguageField As String
        
        Private routingServiceIDField As String
        
        Private propertiesField() As [Property]
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property RouteID() As String
            Get
                Return Me.routeIDField
            End Get
            Set
                Me.routeIDField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property SpeedClassification() As RoutingRequestSpeedClassification
            Get
                Return Me.speedClassificationField
            End Get
            Set
                Me.speedClassificationField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property IgnoreWaypoints() As Boolean
            Get
                Return Me.ignoreWaypointsField
            End Get
            Set
                Me.ignoreWaypointsField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LoadTMCs() As Boolean
            Get
                Return Me.loadTMCsField
            End Get
            Set
                Me.loadTMCsField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property DescriptionLanguage() As String
            Get
                Return Me.descriptionLanguageField
            End Get
            Set
                Me.descriptionLanguageField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property RoutingServiceID() As String
            Get
                Return Me.routingServiceIDField
            End Get
            Set
                Me.routingServiceIDField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Properties() As [Property]()
            Get
                Return Me.propertiesField
            End Get
            Set
                Me.propertiesField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.SoapTypeAttribute(TypeName:="GeocodedAddress.Alternative", Namespace:="urn:Map24Routing"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GeocodedAddressAlternative
        
        ''' <summary>
        ''' One candidate match for a geocoded address, with wire type name
        ''' GeocodedAddress.Alternative, repeating the nine Address fields.
        ''' </summary>
        Private idField As String
        
        Private houseNoField As String
        
        Private streetField As String
        
        Private zIPField As String
        
        Private cityField As String
        
        Private districtField As String
        
        Private countyField As String
        
        Private stateField As String
        
        Private countryField As String
        
        ''' <summary>
        ''' Nullable quality of this candidate, set from the reply only when present.
        ''' </summary>
        Private qualityField As System.Nullable(Of GeocodedAddressQuality)
        
        Private qualityFieldSpecified As Boolean
        
        ''' <summary>
        ''' A Single with no presence flag; a missing similarity reads as 0.
        ''' </summary>
        Private similarityField As Single
        
        ''' <summary>
        ''' Coordinate of the candidate, Nothing when absent.
        ''' </summary>
        Private coordinateField As Coordinate
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property ID() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property HouseNo() As String
            Get
                Return Me.houseNoField
            End Get
            Set
                Me.houseNoField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Street() As String
            Get
                Return Me.streetField
            End Get
            Set
                Me.streetField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property ZIP() As String
            Get
                Return Me.zIPField
            End Get
            Set
                Me.zIPField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property City() As String
            Get
                Return Me.cityField
            End Get
            Set
                Me.cityField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property District() As String
            Get
                Return Me.districtField
            End Get
            Set
                Me.districtField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property County() As String
            Get
                Return Me.countyField
            End Get
            Set
                Me.countyField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property State() As String
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Quality() As System.Nullable(Of GeocodedAddressQuality)
            Get
                Return Me.qualityField
            End Get
            Set
                Me.qualityField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property QualitySpecified() As Boolean
            Get
                Return Me.qualityFieldSpecified
            End Get
            Set
                Me.qualityFieldSpecified = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Similarity() As Single
            Get
                Return Me.similarityField
            End Get
            Set
                Me.similarityField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Coordinate() As Coordinate
            Get
                Return Me.coordinateField
            End Get
            Set
                Me.coordinateField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.SoapTypeAttribute(Namespace:="urn:Map24Routing"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GeocodedAddress
        
        ''' <summary>
        ''' Geocoded address in a CalculateRouteResponse, used for the start, the destination and
        ''' each via point.
        ''' </summary>
        Private idField As String
        
        Private houseNoField As String
        
        Private streetField As String
        
        Private zIPField As String
        
        Private cityField As String
        
        Private districtField As String
        
        Private countyField As String
        
        Private stateField As String
        
        Private countryField As String
        
        ''' <summary>
        ''' Alternative candidates, Nothing when the reply has none.
        ''' </summary>
        Private alternativesField() As GeocodedAddressAlternative
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property ID() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property HouseNo() As String
            Get
                Return Me.houseNoField
            End Get
            Set
                Me.houseNoField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Street() As String
            Get
                Return Me.streetField
            End Get
            Set
                Me.streetField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property ZIP() As String
            Get
                Return Me.zIPField
            End Get
            Set
                Me.zIPField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property City() As String
            Get
                Return Me.cityField
            End Get
            Set
                Me.cityField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property District() As String
            Get
                Return Me.districtField
            End Get
            Set
                Me.districtField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property County() As String
            Get
                Return Me.countyField
            End Get
            Set
                Me.countyField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property State() As String
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Alternatives() As GeocodedAddressAlternative()
            Get
                Return Me.alternativesField
            End Get
            Set
                Me.alternativesField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.Xml.Serialization.SoapTypeAttribute(Namespace:="urn:Map24Routing"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class CalculateRouteResponse
        
        ''' <summary>
        ''' First member of the calculateRoute result, holding the reply's ResponseHeader.
        ''' </summary>
        Private responseHeaderField As ResponseHeader
        
        ''' <summary>
        ''' Geocoded start address with its alternatives.
        ''' </summary>
        Private startAddressField As GeocodedAddress
        
        Private destinationAddressField As GeocodedAddress
        
        ''' <summary>
        ''' Geocoded via addresses as an array, in the order of the reply.
        ''' </summary>
        Private viaAddressesField() As GeocodedAddress
        
        ''' <summary>
        ''' The calculated Route, Nothing if the reply leaves it out.
        ''' </summary>
        Private routeField As Route
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property ResponseHeader() As ResponseHeader
            Get
                Return Me.responseHeaderField
            End Get
            Set
                Me.responseHeaderField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property StartAddress() As GeocodedAddress
            Get
                Return Me.startAddressField
            End Get
            Set
                Me.startAddressField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property DestinationAddress() As GeocodedAddress
            Get
                Return Me.destinationAddressField
            End Get
            Set
                Me.destinationAddressField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property ViaAddresses() As GeocodedAddress()
            Get
                Return Me.viaAddressesField
            End Get
            Set
                Me.viaAddressesField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Route() As Route
            Get
                Return Me.routeField
            End Get
            Set
                Me.routeField = value
            End Set
        End Property
    End Class
End Namespace

Namespace NavTeqRouting
    
    ''' <summary>
    ''' Typed completion arguments for calculateRouteAsync. AsyncCompletedEventArgs supplies Error,
    ''' Cancelled and UserState, and this subclass adds the raw results array.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class calculateRouteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw result array from the base completion; kept private so it is reached only through
        ''' Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend constructor, so only code in this assembly, here the completion handlers, creates
        ''' these arguments.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class stores the error, the cancel flag and the user state, which
            ' RaiseExceptionIfNecessary reads.
            MyBase.New(exception, cancelled, userState)
            ' Keeps the array by reference without copying it.
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As CalculateRouteResponse
            Get
                ' Throws before the cast if the call failed, as a TargetInvocationException
                ' wrapping Error, or was cancelled, as an InvalidOperationException. Handlers
                ' should check Error and Cancelled first or read Result inside a Try.
                Me.RaiseExceptionIfNecessary
                ' Slot 0 holds the response, just as in the blocking method.
                Return CType(Me.results(0),CalculateRouteResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class calculateRoutesIsolineCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw results of an isoline call, read only through Result.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As CalculateRoutesIsolineResponse
            Get
                ' Rethrows a failure or a cancellation before any cast is attempted.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),CalculateRoutesIsolineResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class fetchRouteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw results of a fetchRoute call.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As FetchRouteResponse
            Get
                ' Same guard as the other Result properties: failed or cancelled calls throw here.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),FetchRouteResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class fetchRouteLinksCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw results of a fetchRouteLinks call.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As FetchRouteLinksResponse
            Get
                ' Guard before reading slot 0 as FetchRouteLinksResponse.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),FetchRouteLinksResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class fetchRouteShapeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw results of a fetchRouteShape call.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As FetchRouteShapeResponse
            Get
                ' Guard before reading slot 0 as FetchRouteShapeResponse.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),FetchRouteShapeResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class linkInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw results of a linkInfo call.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As LinkInfoResponse
            Get
                ' Guard before reading slot 0 as LinkInfoResponse.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),LinkInfoResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class reRouteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw results of a reRoute call.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ReRouteResponse
            Get
                ' Guard before reading slot 0 as ReRouteResponse.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),ReRouteResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class calculateRouteTimeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw results of a calculateRouteTime call.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As CalculateRouteTimeResponse
            Get
                ' Guard before reading slot 0 as CalculateRouteTimeResponse.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),CalculateRouteTimeResponse)
            End Get
        End Property
    End Class
End Namespace

Namespace NavTeqRouting
    
    ''' <summary>
    ''' Flags for a via point. XmlSerializer writes enum members by name, so these upper-case names
    ''' are what the server sees, and renaming a member changes the wire value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([TypeName]:="CalculateRouteRequest.ViaPointProperty", [Namespace]:="urn:Map24Routing")>  _
    Public Enum CalculateRouteRequestViaPointProperty
        
        ''' <summary>
        ''' TRANSIT has numeric value 0 and EXACT has 1, from declaration order; only the names are
        ''' serialized.
        ''' </summary>
        TRANSIT
        
        EXACT
    End Enum
    
    ''' <summary>
    ''' Quality levels, with wire type name GeocodedAddress.Quality. Their numeric values run from
    ''' Mismatch = 0 to Country = 7 in declaration order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([TypeName]:="GeocodedAddress.Quality", [Namespace]:="urn:Map24Routing")>  _
    Public Enum GeocodedAddressQuality
        
        ''' <summary>
        ''' Mismatch is the zero value, which a plain non-nullable variable of this enum would hold
        ''' by default; the members that use it here are nullable.
        ''' </summary>
        Mismatch
        
        Exact
        
        Street
        
        ZIP
        
        District
        
        City
        
        State
        
        Country
    End Enum
    
    ''' <summary>
    ''' Two shape kinds, sent in lower case exactly as declared.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([TypeName]:="ReRouteRequest.ShapeType", [Namespace]:="urn:Map24Routing")>  _
    Public Enum ReRouteRequestShapeType
        
        ''' <summary>
        ''' Zero value of the enum; a name the server sends that is not listed here makes
        ''' deserialization fail.
        ''' </summary>
        wgs84
        
        pixel
    End Enum
    
    ''' <summary>
    ''' Mode values for CalculateRouteRequest.CalculationMode: Fastest = 0, Shortest = 1, Matrix =
    ''' 2.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Map24Routing")>  _
    Public Enum RouteCalculationMode
        
        ''' <summary>
        ''' Zero value, so CalculationMode is nullable and flagged to keep "not chosen" apart from
        ''' Fastest.
        ''' </summary>
        Fastest
        
        Shortest
        
        Matrix
    End Enum
    
    ''' <summary>
    ''' Street classes numbered from Freeway = 0 to TrainFerry = 11 in declaration order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Map24Routing")>  _
    Public Enum RouteSegmentStreetClass
        
        ''' <summary>
        ''' An unknown street class name in a reply makes deserialization fail rather than yield a
        ''' default.
        ''' </summary>
        Freeway
        
        FederalRoad1
        
        FederalRoad2
        
        FederalRoad3
        
        LocalRoad1
        
        LocalRoad2
        
        LocalRoad3
        
        LocalRoad4
        
        LocalRoad5
        
        OtherRoad
        
        Ferry
        
        TrainFerry
    End Enum
    
    ''' <summary>
    ''' Vehicle types for CalculateRouteRequest.VehicleType.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Map24Routing")>  _
    Public Enum RoutingRequestVehicleType
        
        ''' <summary>
        ''' Truck is 0, which is why the request uses a nullable of this enum plus a Specified flag.
        ''' </summary>
        Truck
        
        Car
        
        Pedestrian
    End Enum
    
    ''' <summary>
    ''' Handler signature for calculateRouteCompleted; sender is the client instance that raised the
    ''' event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub calculateRouteCompletedEventHandler(ByVal sender As Object, ByVal e As calculateRouteCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for calculateRouteTimeCompleted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub calculateRouteTimeCompletedEventHandler(ByVal sender As Object, ByVal e As calculateRouteTimeCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for calculateRoutesIsolineCompleted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub calculateRoutesIsolineCompletedEventHandler(ByVal sender As Object, ByVal e As calculateRoutesIsolineCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for fetchRouteCompleted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub fetchRouteCompletedEventHandler(ByVal sender As Object, ByVal e As fetchRouteCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for fetchRouteLinksCompleted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub fetchRouteLinksCompletedEventHandler(ByVal sender As Object, ByVal e As fetchRouteLinksCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for fetchRouteShapeCompleted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub fetchRouteShapeCompletedEventHandler(ByVal sender As Object, ByVal e As fetchRouteShapeCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for linkInfoCompleted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub linkInfoCompletedEventHandler(ByVal sender As Object, ByVal e As linkInfoCompletedEventArgs)
    
    ''' <summary>
    ''' Handler signature for reRouteCompleted; e.Result gives the ReRouteResponse or rethrows the
    ''' call's failure.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub reRouteCompletedEventHandler(ByVal sender As Object, ByVal e As reRouteCompletedEventArgs)
    
End Namespace
