' Acts as a SOAP client for a remote geocoding and map-search service. Each blocking function
' packs its arguments into an RPC-style SOAP request, posts it over HTTP to Url, and casts the
' first returned value to its response type. Every remote operation also has an Async sub that
' returns at once and a private handler that turns the framework's completion data into the
' matching Completed event. Search and geocoding calls have a job form: the _async_ call returns
' an AsyncResponse, which the caller then passes to the status, abort or retrieve calls. Shared
' state is the endpoint address, a credentials flag and the cached completion delegates.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace NavTeqGeocoder
    
    ''' <summary>
    ''' The SoapInclude list tells the XML serializer about types that may appear where a parameter
    ''' or field is declared as a base type or Object, so they can be written and read with an
    ''' xsi:type marker. Removing one makes serializing such a value fail. The binding namespace
    ''' must match the RequestNamespace and ResponseNamespace used on every method below, or the
    ''' request elements are placed in the wrong namespace. DebuggerStepThrough makes the debugger
    ''' step over these members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(GeocodedIntersection)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(MapSearchAlternativeHousenumber)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(MapSearchAlternativeCrossing)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(Address)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(RequestHeaderCustomerKeyValuePair)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(MapSearchAlternative)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(GeocodedAddress)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(IntersectionPoint)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(GeocodedAddressAlternative)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(Intersection)),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType([Property])),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Map24Geocoder51Binding", [Namespace]:="urn:Map24Geocoder51")>  _
    Public Class Map24Geocoder51
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback for searchFreeAsync. It stays Nothing until the first async call
        ''' creates it, and that one delegate is then reused for every later call of the same
        ''' operation.
        ''' </summary>
        Private searchFreeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Completion callback for the job-submitting form of searchFree; like the other cached
        ''' callbacks, it is built on first use and then reused.
        ''' </summary>
        Private _async_searchFreeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for status polling. One status operation serves jobs from every _async_ submit
        ''' call, because it takes only the AsyncResponse handle and not the kind of job.
        ''' </summary>
        Private _async_job_statusOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for aborting a job. As with status, one abort operation covers every job kind
        ''' and is keyed only by the AsyncResponse handle.
        ''' </summary>
        Private _async_job_abortOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for fetching the finished result of a searchFree job. The result has the same
        ''' MapSearchResponse type as the blocking searchFree.
        ''' </summary>
        Private _async_job_retrieve_searchFreeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private searchQualifiedOperationCompleted As System.Threading.SendOrPostCallback
        
        Private _async_searchQualifiedOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for fetching a finished searchQualified job, which also yields
        ''' MapSearchResponse.
        ''' </summary>
        Private _async_job_retrieve_searchQualifiedOperationCompleted As System.Threading.SendOrPostCallback
        
        Private geocodeAddressesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private _async_geocodeAddressesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for fetching a finished geocodeAddresses job, which yields
        ''' GeocodeAddressesResponse.
        ''' </summary>
        Private _async_job_retrieve_geocodeAddressesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private reverseGeocodeAddressesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private _async_reverseGeocodeAddressesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for fetching a finished reverse-geocoding job. It yields
        ''' GeocodeAddressesResponse, the same type as forward geocoding.
        ''' </summary>
        Private _async_job_retrieve_reverseGeocodeAddressesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' getConfiguration has only a direct call and an Async form, so it needs no job-related
        ''' callback fields.
        ''' </summary>
        Private getConfigurationOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' geocodeIntersections likewise has only direct and Async forms, with no job variants.
        ''' </summary>
        Private geocodeIntersectionsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Records whether UseDefaultCredentials has been decided deliberately. While it is False,
        ''' the Url setter may switch default credentials off when the address moves from a local
        ''' host to a remote one. It becomes True the moment anything assigns UseDefaultCredentials
        ''' through this class.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            ' The base constructor must run first, because the Url and credential setters below
            ' write into base-class state.
            MyBase.New
            ' Goes through the shadowed Url setter, so the credential check runs here too. The
            ' flag still holds its default False at this point. A relative or malformed address in
            ' settings makes System.Uri throw inside IsLocalFileSystemWebService, so construction
            ' fails.
            Me.Url = My.MySettings.Default.BeaconGeocode_NavTeqGeocoder_Map24Geocoder51
            ' A local address is a host named localhost on port 1024 or above. For such an
            ' endpoint, default Windows credentials are sent automatically.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This assignment uses the shadowed setter, which sets the flag to True as a side
                ' effect.
                Me.UseDefaultCredentials = true
                ' Must come after the line above: it undoes that side effect, so the credential
                ' choice still counts as automatic. A later move to a remote Url can then switch
                ' it off again.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a remote endpoint nothing is changed. The flag is set so that later Url
                ' changes never touch UseDefaultCredentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base property so that assignments made through a reference of this class run
        ''' the credential check. An assignment through a SoapHttpClientProtocol-typed reference
        ''' reaches the base property directly and skips the check.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the current address is local, the credential
                ' choice was automatic, and the new address is not local. For example, moving from
                ' host localhost port 8080 to a remote host on port 80 turns credentials off.
                ' Moving from localhost 8080 to localhost 9090 leaves them on. If the caller ever
                ' assigned UseDefaultCredentials, they are never changed.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property rather than Me.UseDefaultCredentials, so the flag
                    ' stays False and the switch remains automatic for later moves.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The address is stored only after the check, because the check has to read the
                ' old address from MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadowed so that any assignment through this class marks the choice as deliberate,
        ''' whatever value is assigned.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Once this is True, the Url setter never changes credentials again, even when the
                ' value assigned was False.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event searchFreeCompleted As searchFreeCompletedEventHandler
        
        '''<remarks/>
        Public Event _async_searchFreeCompleted As _async_searchFreeCompletedEventHandler
        
        '''<remarks/>
        Public Event _async_job_statusCompleted As _async_job_statusCompletedEventHandler
        
        '''<remarks/>
        Public Event _async_job_abortCompleted As _async_job_abortCompletedEventHandler
        
        '''<remarks/>
        Public Event _async_job_retrieve_searchFreeCompleted As _async_job_retrieve_searchFreeCompletedEventHandler
        
        '''<remarks/>
        Public Event searchQualifiedCompleted As searchQualifiedCompletedEventHandler
        
        '''<remarks/>
        Public Event _async_searchQualifiedCompleted As _async_searchQualifiedCompletedEventHandler
        
        '''<remarks/>
        Public Event _async_job_retrieve_searchQualifiedCompleted As _async_job_retrieve_searchQualifiedCompletedEventHandler
        
        '''<remarks/>
        Public Event geocodeAddressesCompleted As geocodeAddressesCompletedEventHandler
        
        '''<remarks/>
        Public Event _async_geocodeAddressesCompleted As _async_geocodeAddressesCompletedEventHandler
        
        '''<remarks/>
        Public Event _async_job_retrieve_geocodeAddressesCompleted As _async_job_retrieve_geocodeAddressesCompletedEventHandler
        
        '''<remarks/>
        Public Event reverseGeocodeAddressesCompleted As reverseGeocodeAddressesCompletedEventHandler
        
        '''<remarks/>
        Public Event _async_reverseGeocodeAddressesCompleted As _async_reverseGeocodeAddressesCompletedEventHandler
        
        '''<remarks/>
        Public Event _async_job_retrieve_reverseGeocodeAddressesCompleted As _async_job_retrieve_reverseGeocodeAddressesCompletedEventHandler
        
        '''<remarks/>
        Public Event getConfigurationCompleted As getConfigurationCompletedEventHandler
        
        '''<remarks/>
        Public Event geocodeIntersectionsCompleted As geocodeIntersectionsCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:Map24Geocoder51#searchFree", RequestNamespace:="urn:Map24Geocoder51", ResponseNamespace:="urn:Map24Geocoder51")>  _
        Public Function searchFree(ByVal RequestHeader As RequestHeader, ByVal MapSearchFreeRequest As MapSearchFreeRequest) As <System.Xml.Serialization.SoapElementAttribute("MapSearchResponse")> MapSearchResponse
            ' The name passed to Invoke must equal this method's name. The framework looks up the
            ' method's SOAP attributes by that name and serializes the array elements in declared
            ' parameter order. A SOAP fault is raised as SoapException and transport errors as
            ' WebException. Element 0 holds the MapSearchResponse, and a Nothing result stays
            ' Nothing after CType.
            Dim results() As Object = Me.Invoke("searchFree", New Object() {RequestHeader, MapSearchFreeRequest})
            Return CType(results(0),MapSearchResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub searchFreeAsync(ByVal RequestHeader As RequestHeader, ByVal MapSearchFreeRequest As MapSearchFreeRequest)
            ' Passing Nothing as userState means no token is available for CancelAsync. While one
            ' such call is outstanding, starting a second one with a Nothing state makes the
            ' framework reject it.
            Me.searchFreeAsync(RequestHeader, MapSearchFreeRequest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub searchFreeAsync(ByVal RequestHeader As RequestHeader, ByVal MapSearchFreeRequest As MapSearchFreeRequest, ByVal userState As Object)
            ' Builds the delegate once per proxy instance and reuses it for every later call.
            If (Me.searchFreeOperationCompleted Is Nothing) Then
                Me.searchFreeOperationCompleted = AddressOf Me.OnsearchFreeOperationCompleted
            End If
            ' Returns immediately. The framework sends the request in the background and later
            ' posts the callback through the synchronization context that was current here, so the
            ' Completed event is raised on the caller's context, such as a UI thread. Concurrent
            ' calls need distinct userState objects.
            Me.InvokeAsync("searchFree", New Object() {RequestHeader, MapSearchFreeRequest}, Me.searchFreeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per finished searchFreeAsync call, whether it succeeded, failed or was
        ''' cancelled.
        ''' </summary>
        Private Sub OnsearchFreeOperationCompleted(ByVal arg As Object)
            ' The hidden searchFreeCompletedEvent field is Nothing when no handler is attached. In
            ' that case the result, including any error, is silently dropped.
            If (Not (Me.searchFreeCompletedEvent) Is Nothing) Then
                ' The framework always hands this callback an InvokeCompletedEventArgs, so the
                ' cast matches what InvokeAsync delivers.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied into the typed event args.
                ' Reading the result there is expected to rethrow Error when the call failed or
                ' was cancelled.
                RaiseEvent searchFreeCompleted(Me, New searchFreeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:Map24Geocoder51#_async_searchFree", RequestNamespace:="urn:Map24Geocoder51", ResponseNamespace:="urn:Map24Geocoder51")>  _
        Public Function _async_searchFree(ByVal RequestHeader As RequestHeader, ByVal MapSearchFreeRequest As MapSearchFreeRequest) As <System.Xml.Serialization.SoapElementAttribute("AsyncResponse")> AsyncResponse
            ' Submits the same request as searchFree but returns at once with an AsyncResponse job
            ' handle instead of the search result. That handle is the only input the status, abort
            ' and retrieve operations accept.
            Dim results() As Object = Me.Invoke("_async_searchFree", New Object() {RequestHeader, MapSearchFreeRequest})
            Return CType(results(0),AsyncResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub _async_searchFreeAsync(ByVal RequestHeader As RequestHeader, ByVal MapSearchFreeRequest As MapSearchFreeRequest)
            ' Same convenience overload pattern as the others: the call cannot be singled out by
            ' CancelAsync.
            Me._async_searchFreeAsync(RequestHeader, MapSearchFreeRequest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub _async_searchFreeAsync(ByVal RequestHeader As RequestHeader, ByVal MapSearchFreeRequest As MapSearchFreeRequest, ByVal userState As Object)
            If (Me._async_searchFreeOperationCompleted Is Nothing) Then
                Me._async_searchFreeOperationCompleted = AddressOf Me.On_async_searchFreeOperationCompleted
            End If
            ' Completion of this local async call only means the job was submitted. The Completed
            ' event carries the AsyncResponse, not search data.
            Me.InvokeAsync("_async_searchFree", New Object() {RequestHeader, MapSearchFreeRequest}, Me._async_searchFreeOperationCompleted, userState)
        End Sub
        
        Private Sub On_async_searchFreeOperationCompleted(ByVal arg As Object)
            ' Without a handler the job handle is lost, and the submitted job can then no longer
            ' be polled, aborted or retrieved through this class.
            If (Not (Me._async_searchFreeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _async_searchFreeCompleted(Me, New _async_searchFreeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:Map24Geocoder51#_async_job_status", RequestNamespace:="urn:Map24Geocoder51", ResponseNamespace:="urn:Map24Geocoder51")>  _
        Public Function _async_job_status(ByVal AsyncResponse As AsyncResponse) As <System.Xml.Serialization.SoapElementAttribute("JobStatus")> JobStatus
            ' Takes the AsyncResponse from any _async_ submit call and returns a JobStatus. It can
            ' be called repeatedly before deciding to retrieve or abort.
            Dim results() As Object = Me.Invoke("_async_job_status", New Object() {AsyncResponse})
            Return CType(results(0),JobStatus)
        End Function
        
        '''<remarks/>
        Public Overloads Sub _async_job_statusAsync(ByVal AsyncResponse As AsyncResponse)
            Me._async_job_statusAsync(AsyncResponse, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub _async_job_statusAsync(ByVal AsyncResponse As AsyncResponse, ByVal userState As Object)
            If (Me._async_job_statusOperationCompleted Is Nothing) Then
                Me._async_job_statusOperationCompleted = AddressOf Me.On_async_job_statusOperationCompleted
            End If
            ' Each status request is a separate HTTP call. Polling in a loop with the Async form
            ' needs a different userState for each overlapping request.
            Me.InvokeAsync("_async_job_status", New Object() {AsyncResponse}, Me._async_job_statusOperationCompleted, userState)
        End Sub
        
        Private Sub On_async_job_statusOperationCompleted(ByVal arg As Object)
            If (Not (Me._async_job_statusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args expose the JobStatus produced by this poll.
                RaiseEvent _async_job_statusCompleted(Me, New _async_job_statusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:Map24Geocoder51#_async_job_abort", RequestNamespace:="urn:Map24Geocoder51", ResponseNamespace:="urn:Map24Geocoder51")>  _
        Public Function _async_job_abort(ByVal AsyncResponse As AsyncResponse) As <System.Xml.Serialization.SoapElementAttribute("JobStatus")> JobStatus
            ' Sends the same kind of handle as the status call and also answers with a JobStatus,
            ' which reflects the job after the abort request.
            Dim results() As Object = Me.Invoke("_async_job_abort", New Object() {AsyncResponse})
            Return CType(results(0),JobStatus)
        End Function
        
        '''<remarks/>
        Public Overloads Sub _async_job_abortAsync(ByVal AsyncResponse As AsyncResponse)
            Me._async_job_abortAsync(AsyncResponse, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub _async_job_abortAsync(ByVal AsyncResponse As AsyncResponse, ByVal userState As Object)
            If (Me._async_job_abortOperationCompleted Is Nothing) Then
                Me._async_job_abortOperationCompleted = AddressOf Me.On_async_job_abortOperationCompleted
            End If
            ' Uses a separate callback from the status call, so abort and status completions
            ' always reach their own events.
            Me.InvokeAsync("_async_job_abort", New Object() {AsyncResponse}, Me._async_job_abortOperationCompleted, userState)
        End Sub
        
        Private Sub On_async_job_abortOperationCompleted(ByVal arg As Object)
            If (Not (Me._async_job_abortCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised even when the remote abort fails; the failure then appears in the Error
                ' of the args.
                RaiseEvent _async_job_abortCompleted(Me, New _async_job_abortCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:Map24Geocoder51#_async_job_retrieve_searchFree", RequestNamespace:="urn:Map24Geocoder51", ResponseNamespace:="urn:Map24Geocoder51")>  _
        Public Function _async_job_retrieve_searchFree(ByVal AsyncResponse As AsyncResponse) As <System.Xml.Serialization.SoapElementAttribute("MapSearchResponse")> MapSearchResponse
            ' The handle passed here should come from _async_searchFree. Handles from other submit
            ' calls have their own retrieve operations with different result types.
            Dim results() As Object = Me.Invoke("_async_job_retrieve_searchFree", New Object() {AsyncResponse})
            Return CType(results(0),MapSearchResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub _async_job_retrieve_searchFreeAsync(ByVal AsyncResponse As AsyncResponse)
            Me._async_job_retrieve_searchFreeAsync(AsyncResponse, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub _async_job_retrieve_searchFreeAsync(ByVal AsyncResponse As AsyncResponse, ByVal userState As Object)
            If (Me._async_job_retrieve_searchFreeOperationCompleted Is Nothing) Then
                Me._async_job_retrieve_searchFreeOperationCompleted = AddressOf Me.On_async_job_retrieve_searchFreeOperationCompleted
            End If
            ' The Completed event of this call delivers the same MapSearchResponse as a blocking
            ' searchFree.
            Me.InvokeAsync("_async_job_retrieve_searchFree", New Object() {AsyncResponse}, Me._async_job_retrieve_searchFreeOperationCompleted, userState)
        End Sub
        
        Private Sub On_async_job_retrieve_searchFreeOperationCompleted(ByVal arg As Object)
            If (Not (Me._async_job_retrieve_searchFreeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Event args are typed for MapSearchResponse, matching the retrieve result.
                RaiseEvent _async_job_retrieve_searchFreeCompleted(Me, New _async_job_retrieve_searchFreeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:Map24Geocoder51#searchQualified", RequestNamespace:="urn:Map24Geocoder51", ResponseNamespace:="urn:Map24Geocoder51")>  _
        Public Function searchQualified(ByVal RequestHeader As RequestHeader, ByVal MapSearchQualifiedRequest As MapSearchQualifiedRequest) As <System.Xml.Serialization.SoapElementAttribute("MapSearchResponse")> MapSearchResponse
            ' Differs from searchFree only in the request type. The response type is the same
            ' MapSearchResponse, so callers can handle results from both searches with one
            ' routine.
            Dim results() As Object = Me.Invoke("searchQualified", New Object() {RequestHeader, MapSearchQualifiedRequest})
            Return CType(results(0),MapSearchResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub searchQualifiedAsync(ByVal RequestHeader As RequestHeader, ByVal MapSearchQualifiedRequest As MapSearchQualifiedRequest)
            Me.searchQualifiedAsync(RequestHeader, MapSearchQualifiedRequest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub searchQualifiedAsync(ByVal RequestHeader As RequestHeader, ByVal MapSearchQualifiedRequest As MapSearchQualifiedRequest, ByVal userState As Object)
            If (Me.searchQualifiedOperationCompleted Is Nothing) Then
                Me.searchQualifiedOperationCompleted = AddressOf Me.OnsearchQualifiedOperationCompleted
            End If
            ' Follows the same lazy delegate setup and context posting as searchFreeAsync.
            Me.InvokeAsync("searchQualified", New Object() {RequestHeader, MapSearchQualifiedRequest}, Me.searchQualifiedOperationCompleted, userState)
        End Sub
        
        Private Sub OnsearchQualifiedOperationCompleted(ByVal arg As Object)
            If (Not (Me.searchQualifiedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised once per finished call, provided a handler is attached.
                RaiseEvent searchQualifiedCompleted(Me, New searchQualifiedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:Map24Geocoder51#_async_searchQualified", RequestNamespace:="urn:Map24Geocoder51", ResponseNamespace:="urn:Map24Geocoder51")>  _
        Public Function _async_searchQualified(ByVal RequestHeader As RequestHeader, ByVal MapSearchQualifiedRequest As MapSearchQualifiedRequest) As <System.Xml.Serialization.SoapElementAttribute("AsyncResponse")> AsyncResponse
            ' Job form of searchQualified: the returned AsyncResponse is later passed to the
            ' shared status and abort calls or to the searchQualified retrieve call.
            Dim results() As Object = Me.Invoke("_async_searchQualified", New Object() {RequestHeader, MapSearchQualifiedRequest})
            Return CType(results(0),AsyncResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub _async_searchQualifiedAsync(ByVal RequestHeader As RequestHeader, ByVal MapSearchQualifiedRequest As MapSearchQualifiedRequest)
            Me._async_searchQualifiedAsync(RequestHeader, MapSearchQualifiedRequest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub _async_searchQualifiedAsync(ByVal RequestHeader As RequestHeader, ByVal MapSearchQualifiedRequest As MapSearchQualifiedRequest, ByVal userState As Object)
            If (Me._async_searchQualifiedOperationCompleted Is Nothing) Then
                Me._async_searchQualifiedOperationCompleted = AddressOf Me.On_async_searchQualifiedOperationCompleted
            End If
            ' Completion delivers the job handle only, not search data.
            Me.InvokeAsync("_async_searchQualified", New Object() {RequestHeader, MapSearchQualifiedRequest}, Me._async_searchQualifiedOperationCompleted, userState)
        End Sub
        
        Private Sub On_async_searchQualifiedOperationCompleted(ByVal arg As Object)
            If (Not (Me._async_searchQualifiedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _async_searchQualifiedCompleted(Me, New _async_searchQualifiedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:Map24Geocoder51#_async_job_retrieve_searchQualified", RequestNamespace:="urn:Map24Geocoder51", ResponseNamespace:="urn:Map24Geocoder51")>  _
        Public Function _async_job_retrieve_searchQualified(ByVal AsyncResponse As AsyncResponse) As <System.Xml.Serialization.SoapElementAttribute("MapSearchResponse")> MapSearchResponse
            ' Expects a handle from _async_searchQualified and returns MapSearchResponse.
            Dim results() As Object = Me.Invoke("_async_job_retrieve_searchQualified", New Object() {AsyncResponse})
            Return CType(results(0),MapSearchResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub _async_job_retrieve_searchQualifiedAsync(ByVal AsyncResponse As AsyncResponse)
            Me._async_job_retrieve_searchQualifiedAsync(AsyncResponse, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub _async_job_retrieve_searchQualifiedAsync(ByVal AsyncResponse As AsyncResponse, ByVal userState As Object)
            If (Me._async_job_retrieve_searchQualifiedOperationCompleted Is Nothing) Then
                Me._async_job_retrieve_searchQualifiedOperationCompleted = AddressOf Me.On_async_job_retrieve_searchQualifiedOperationCompleted
            End If
            ' Result is delivered through the searchQualified retrieve event, which is kept
            ' separate from the searchFree retrieve event.
            Me.InvokeAsync("_async_job_retrieve_searchQualified", New Object() {AsyncResponse}, Me._async_job_retrieve_searchQualifiedOperationCompleted, userState)
        End Sub
        
        Private Sub On_async_job_retrieve_searchQualifiedOperationCompleted(ByVal arg As Object)
            If (Not (Me._async_job_retrieve_searchQualifiedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _async_job_retrieve_searchQualifiedCompleted(Me, New _async_job_retrieve_searchQualifiedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:Map24Geocoder51#geocodeAddresses", RequestNamespace:="urn:Map24Geocoder51", ResponseNamespace:="urn:Map24Geocoder51")>  _
        Public Function geocodeAddresses(ByVal RequestHeader As RequestHeader, ByVal GeocodeAddressesRequest As GeocodeAddressesRequest) As <System.Xml.Serialization.SoapElementAttribute("GeocodeAddressesResponse")> GeocodeAddressesResponse
            ' Sends a GeocodeAddressesRequest and receives GeocodeAddressesResponse.
            Dim results() As Object = Me.Invoke("geocodeAddresses", New Object() {RequestHeader, GeocodeAddressesRequest})
            Return CType(results(0),GeocodeAddressesResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub geocodeAddressesAsync(ByVal RequestHeader As RequestHeader, ByVal GeocodeAddressesRequest As GeocodeAddressesRequest)
            Me.geocodeAddressesAsync(RequestHeader, GeocodeAddressesRequest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub geocodeAddressesAsync(ByVal RequestHeader As RequestHeader, ByVal GeocodeAddressesRequest As GeocodeAddressesRequest, ByVal userState As Object)
            If (Me.geocodeAddressesOperationCompleted Is Nothing) Then
                Me.geocodeAddressesOperationCompleted = AddressOf Me.OngeocodeAddressesOperationCompleted
            End If
            ' Uses the same background call and context posting as the other Async subs.
            Me.InvokeAsync("geocodeAddresses", New Object() {RequestHeader, GeocodeAddressesRequest}, Me.geocodeAddressesOperationCompleted, userState)
        End Sub
        
        Private Sub OngeocodeAddressesOperationCompleted(ByVal arg As Object)
            If (Not (Me.geocodeAddressesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Typed args expose the GeocodeAddressesResponse of this call.
                RaiseEvent geocodeAddressesCompleted(Me, New geocodeAddressesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:Map24Geocoder51#_async_geocodeAddresses", RequestNamespace:="urn:Map24Geocoder51", ResponseNamespace:="urn:Map24Geocoder51")>  _
        Public Function _async_geocodeAddresses(ByVal RequestHeader As RequestHeader, ByVal GeocodeAddressesRequest As GeocodeAddressesRequest) As <System.Xml.Serialization.SoapElementAttribute("AsyncResponse")> AsyncResponse
            ' Submits address geocoding as a job and returns its AsyncResponse handle.
            Dim results() As Object = Me.Invoke("_async_geocodeAddresses", New Object() {RequestHeader, GeocodeAddressesRequest})
            Return CType(results(0),AsyncResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub _async_geocodeAddressesAsync(ByVal RequestHeader As RequestHeader, ByVal GeocodeAddressesRequest As GeocodeAddressesRequest)
            Me._async_geocodeAddressesAsync(RequestHeader, GeocodeAddressesRequest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub _async_geocodeAddressesAsync(ByVal RequestHeader As RequestHeader, ByVal GeocodeAddressesRequest As GeocodeAddressesRequest, ByVal userState As Object)
            If (Me._async_geocodeAddressesOperationCompleted Is Nothing) Then
                Me._async_geocodeAddressesOperationCompleted = AddressOf Me.On_async_geocodeAddressesOperationCompleted
            End If
            ' The resulting event carries the handle, which must be kept to fetch the geocoding
            ' result later.
            Me.InvokeAsync("_async_geocodeAddresses", New Object() {RequestHeader, GeocodeAddressesRequest}, Me._async_geocodeAddressesOperationCompleted, userState)
        End Sub
        
        Private Sub On_async_geocodeAddressesOperationCompleted(ByVal arg As Object)
            If (Not (Me._async_geocodeAddressesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _async_geocodeAddressesCompleted(Me, New _async_geocodeAddressesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:Map24Geocoder51#_async_job_retrieve_geocodeAddresses", RequestNamespace:="urn:Map24Geocoder51", ResponseNamespace:="urn:Map24Geocoder51")>  _
        Public Function _async_job_retrieve_geocodeAddresses(ByVal AsyncResponse As AsyncResponse) As <System.Xml.Serialization.SoapElementAttribute("GeocodeAddressesResponse")> GeocodeAddressesResponse
            ' Pair with a handle from _async_geocodeAddresses. The result type matches the
            ' blocking geocodeAddresses.
            Dim results() As Object = Me.Invoke("_async_job_retrieve_geocodeAddresses", New Object() {AsyncResponse})
            Return CType(results(0),GeocodeAddressesResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub _async_job_retrieve_geocodeAddressesAsync(ByVal AsyncResponse As AsyncResponse)
            Me._async_job_retrieve_geocodeAddressesAsync(AsyncResponse, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub _async_job_retrieve_geocodeAddressesAsync(ByVal AsyncResponse As AsyncResponse, ByVal userState As Object)
            If (Me._async_job_retrieve_geocodeAddressesOperationCompleted Is Nothing) Then
                Me._async_job_retrieve_geocodeAddressesOperationCompleted = AddressOf Me.On_async_job_retrieve_geocodeAddressesOperationCompleted
            End If
            ' Completion is reported on the dedicated retrieve-geocodeAddresses event.
            Me.InvokeAsync("_async_job_retrieve_geocodeAddresses", New Object() {AsyncResponse}, Me._async_job_retrieve_geocodeAddressesOperationCompleted, userState)
        End Sub
        
        Private Sub On_async_job_retrieve_geocodeAddressesOperationCompleted(ByVal arg As Object)
            If (Not (Me._async_job_retrieve_geocodeAddressesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _async_job_retrieve_geocodeAddressesCompleted(Me, New _async_job_retrieve_geocodeAddressesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:Map24Geocoder51#reverseGeocodeAddresses", RequestNamespace:="urn:Map24Geocoder51", ResponseNamespace:="urn:Map24Geocoder51")>  _
        Public Function reverseGeocodeAddresses(ByVal RequestHeader As RequestHeader, ByVal ReverseGeocodeAddressesRequest As ReverseGeocodeAddressesRequest) As <System.Xml.Serialization.SoapElementAttribute("GeocodeAddressesResponse")> GeocodeAddressesResponse
            ' Reverse lookup takes a ReverseGeocodeAddressesRequest but returns the same
            ' GeocodeAddressesResponse type as forward geocoding.
            Dim results() As Object = Me.Invoke("reverseGeocodeAddresses", New Object() {RequestHeader, ReverseGeocodeAddressesRequest})
            Return CType(results(0),GeocodeAddressesResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub reverseGeocodeAddressesAsync(ByVal RequestHeader As RequestHeader, ByVal ReverseGeocodeAddressesRequest As ReverseGeocodeAddressesRequest)
            Me.reverseGeocodeAddressesAsync(RequestHeader, ReverseGeocodeAddressesRequest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub reverseGeocodeAddressesAsync(ByVal RequestHeader As RequestHeader, ByVal ReverseGeocodeAddressesRequest As ReverseGeocodeAddressesRequest, ByVal userState As Object)
            If (Me.reverseGeocodeAddressesOperationCompleted Is Nothing) Then
                Me.reverseGeocodeAddressesOperationCompleted = AddressOf Me.OnreverseGeocodeAddressesOperationCompleted
            End If
            ' Reported through its own event, even though the result type is shared with forward
            ' geocoding.
            Me.InvokeAsync("reverseGeocodeAddresses", New Object() {RequestHeader, ReverseGeocodeAddressesRequest}, Me.reverseGeocodeAddressesOperationCompleted, userState)
        End Sub
        
        Private Sub OnreverseGeocodeAddressesOperationCompleted(ByVal arg As Object)
            If (Not (Me.reverseGeocodeAddressesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent reverseGeocodeAddressesCompleted(Me, New reverseGeocodeAddressesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:Map24Geocoder51#_async_reverseGeocodeAddresses", RequestNamespace:="urn:Map24Geocoder51", ResponseNamespace:="urn:Map24Geocoder51")>  _
        Public Function _async_reverseGeocodeAddresses(ByVal RequestHeader As RequestHeader, ByVal ReverseGeocodeAddressesRequest As ReverseGeocodeAddressesRequest) As <System.Xml.Serialization.SoapElementAttribute("AsyncResponse")> AsyncResponse
            ' Job form of reverse geocoding, returning an AsyncResponse handle.
            Dim results() As Object = Me.Invoke("_async_reverseGeocodeAddresses", New Object() {RequestHeader, ReverseGeocodeAddressesRequest})
            Return CType(results(0),AsyncResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub _async_reverseGeocodeAddressesAsync(ByVal RequestHeader As RequestHeader, ByVal ReverseGeocodeAddressesRequest As ReverseGeocodeAddressesRequest)
            Me._async_reverseGeocodeAddressesAsync(RequestHeader, ReverseGeocodeAddressesRequest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub _async_reverseGeocodeAddressesAsync(ByVal RequestHeader As RequestHeader, ByVal ReverseGeocodeAddressesRequest As ReverseGeocodeAddressesRequest, ByVal userState As Object)
            If (Me._async_reverseGeocodeAddressesOperationCompleted Is Nothing) Then
                Me._async_reverseGeocodeAddressesOperationCompleted = AddressOf Me.On_async_reverseGeocodeAddressesOperationCompleted
            End If
            ' The Completed event gives only the handle; the addresses come later from the
            ' matching retrieve call.
            Me.InvokeAsync("_async_reverseGeocodeAddresses", New Object() {RequestHeader, ReverseGeocodeAddressesRequest}, Me._async_reverseGeocodeAddressesOperationCompleted, userState)
        End Sub
        
        Private Sub On_async_reverseGeocodeAddressesOperationCompleted(ByVal arg As Object)
            If (Not (Me._async_reverseGeocodeAddressesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _async_reverseGeocodeAddressesCompleted(Me, New _async_reverseGeocodeAddressesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:Map24Geocoder51#_async_job_retrieve_reverseGeocodeAddresses", RequestNamespace:="urn:Map24Geocoder51", ResponseNamespace:="urn:Map24Geocoder51")>  _
        Public Function _async_job_retrieve_reverseGeocodeAddresses(ByVal AsyncResponse As AsyncResponse) As <System.Xml.Serialization.SoapElementAttribute("GeocodeAddressesResponse")> GeocodeAddressesResponse
            ' Expects a handle from _async_reverseGeocodeAddresses and returns
            ' GeocodeAddressesResponse.
            Dim results() As Object = Me.Invoke("_async_job_retrieve_reverseGeocodeAddresses", New Object() {AsyncResponse})
            Return CType(results(0),GeocodeAddressesResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub _async_job_retrieve_reverseGeocodeAddressesAsync(ByVal AsyncResponse As AsyncResponse)
            Me._async_job_retrieve_reverseGeocodeAddressesAsync(AsyncResponse, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub _async_job_retrieve_reverseGeocodeAddressesAsync(ByVal AsyncResponse As AsyncResponse, ByVal userState As Object)
            If (Me._async_job_retrieve_reverseGeocodeAddressesOperationCompleted Is Nothing) Then
                Me._async_job_retrieve_reverseGeocodeAddressesOperationCompleted = AddressOf Me.On_async_job_retrieve_reverseGeocodeAddressesOperationCompleted
            End If
            ' Uses its own callback field, separate from forward geocoding retrieval, so the two
            ' never share an event.
            Me.InvokeAsync("_async_job_retrieve_reverseGeocodeAddresses", New Object() {AsyncResponse}, Me._async_job_retrieve_reverseGeocodeAddressesOperationCompleted, userState)
        End Sub
        
        Private Sub On_async_job_retrieve_reverseGeocodeAddressesOperationCompleted(ByVal arg As Object)
            If (Not (Me._async_job_retrieve_reverseGeocodeAddressesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent _async_job_retrieve_reverseGeocodeAddressesCompleted(Me, New _async_job_retrieve_reverseGeocodeAddressesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:Map24Geocoder51#getConfiguration", RequestNamespace:="urn:Map24Geocoder51", ResponseNamespace:="urn:Map24Geocoder51")>  _
        Public Function getConfiguration(ByVal RequestHeader As RequestHeader, ByVal ConfigurationRequest As ConfigurationRequest) As <System.Xml.Serialization.SoapElementAttribute("ConfigurationResponse")> ConfigurationResponse
            ' Sends a ConfigurationRequest with the usual RequestHeader and casts element 0 to
            ' ConfigurationResponse.
            Dim results() As Object = Me.Invoke("getConfiguration", New Object() {RequestHeader, ConfigurationRequest})
            Return CType(results(0),ConfigurationResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getConfigurationAsync(ByVal RequestHeader As RequestHeader, ByVal ConfigurationRequest As ConfigurationRequest)
            Me.getConfigurationAsync(RequestHeader, ConfigurationRequest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getConfigurationAsync(ByVal RequestHeader As RequestHeader, ByVal ConfigurationRequest As ConfigurationRequest, ByVal userState As Object)
            If (Me.getConfigurationOperationCompleted Is Nothing) Then
                Me.getConfigurationOperationCompleted = AddressOf Me.OngetConfigurationOperationCompleted
            End If
            ' No job form exists for this operation, so the Async form is the only non-blocking
            ' option.
            Me.InvokeAsync("getConfiguration", New Object() {RequestHeader, ConfigurationRequest}, Me.getConfigurationOperationCompleted, userState)
        End Sub
        
        Private Sub OngetConfigurationOperationCompleted(ByVal arg As Object)
            If (Not (Me.getConfigurationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getConfigurationCompleted(Me, New getConfigurationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:Map24Geocoder51#geocodeIntersections", RequestNamespace:="urn:Map24Geocoder51", ResponseNamespace:="urn:Map24Geocoder51")>  _
        Public Function geocodeIntersections(ByVal RequestHeader As RequestHeader, ByVal GeocodeIntersectionsRequest As GeocodeIntersectionsRequest) As <System.Xml.Serialization.SoapElementAttribute("GeocodeIntersectionsResponse")> GeocodeIntersectionsResponse
            ' Geocodes intersections and returns GeocodeIntersectionsResponse. Like
            ' getConfiguration, it has no submit, status or retrieve job variants.
            Dim results() As Object = Me.Invoke("geocodeIntersections", New Object() {RequestHeader, GeocodeIntersectionsRequest})
            Return CType(results(0),GeocodeIntersectionsResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub geocodeIntersectionsAsync(ByVal RequestHeader As RequestHeader, ByVal GeocodeIntersectionsRequest As GeocodeIntersectionsRequest)
            Me.geocodeIntersectionsAsync(RequestHeader, GeocodeIntersectionsRequest, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub geocodeIntersectionsAsync(ByVal RequestHeader As RequestHeader, ByVal GeocodeIntersectionsRequest As GeocodeIntersectionsRequest, ByVal userState As Object)
            If (Me.geocodeIntersectionsOperationCompleted Is Nothing) Then
                Me.geocodeIntersectionsOperationCompleted = AddressOf Me.OngeocodeIntersectionsOperationCompleted
            End If
            ' Follows the same background call and completion posting as every other Async sub.
            Me.InvokeAsync("geocodeIntersections", New Object() {RequestHeader, GeocodeIntersectionsRequest}, Me.geocodeIntersectionsOperationCompleted, userState)
        End Sub
        
        Private Sub OngeocodeIntersectionsOperationCompleted(ByVal arg As Object)
            If (Not (Me.geocodeIntersectionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent geocodeIntersectionsCompleted(Me, New geocodeIntersectionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels the outstanding Async call started with this same userState object. Its
            ' Completed event is then still raised, with Cancelled set. Calls started with a
            ' Nothing userState cannot be picked out this way.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Returns True only for an absolute URL whose host is localhost, in any letter case, on
        ''' port 1024 or above. For example, host LOCALHOST with port 8080 gives True. Plain
        ''' localhost on http has port 80 and gives False, and an address given as a numeric
        ''' loopback IP also gives False because only the host name is compared.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing is checked first because the Uri constructor below rejects a null string. An
            ' unset address simply counts as not local.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Uri parsing throws UriFormatException for relative or malformed text. That exception
            ' reaches the caller of the constructor or of the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Uri.Port already reflects the scheme's default when no port is written, so the 1024
            ' limit applies to the effective port.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
