' Provides SOAP client classes for a remote routing service and a remote map rendering service,
' along with the XML-serializable header, data and enumeration types they exchange. Each client
' derives from SoapHttpClientProtocol. A synchronous call packs its arguments into an object
' array, passes it to Invoke under the operation name, and casts the first result. Each
' asynchronous overload passes the same array to InvokeAsync with a cached SendOrPostCallback, and
' that callback re-raises the outcome as a typed Completed event. The user and customer header
' properties must be filled before a call, because the SoapHeader attributes read them when each
' request is built. The shadowed Url and UseDefaultCredentials properties share one flag, which
' records whether default credentials were switched on automatically for a localhost address.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace MapPointv4
    
    ''' <summary>
    ''' Client for the route binding. The XmlInclude entries register MapPointConstants and
    ''' FindResult arrays with the serializer ahead of time, so instances of them can be written
    ''' where a more general type is declared.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="RouteServiceSoap", [Namespace]:="http://s.mappoint.net/mappoint-30/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(MapPointConstants)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(FindResult())),  _
     System.Runtime.InteropServices.ComVisibleAttribute(false)>  _
    Public Class RouteServiceSoap
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Backs CustomerInfoRouteHeaderValue. Both route operations name that property in a
        ''' SoapHeader attribute, so whatever this holds at call time goes out with the request.
        ''' </summary>
        Private customerInfoRouteHeaderValueField As CustomerInfoRouteHeader
        
        ''' <summary>
        ''' Backs UserInfoRouteHeaderValue, which both route operations also list as a SoapHeader.
        ''' </summary>
        Private userInfoRouteHeaderValueField As UserInfoRouteHeader
        
        ''' <summary>
        ''' Completion callback for CalculateSimpleRouteAsync. It stays Nothing until the first
        ''' asynchronous call creates it, and later calls reuse the same delegate.
        ''' </summary>
        Private CalculateSimpleRouteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CalculateRouteOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only when the constructor itself enabled default credentials for a localhost URL.
        ''' It becomes True when the initial URL is not local or when a caller assigns
        ''' UseDefaultCredentials, and from then on the Url setter leaves credentials alone.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' The assignment goes through the shadowed Url setter below, so the local-address
            ' check also runs during construction.
            Me.Url = "http://routev3.mappoint.net/Route-30/RouteService.asmx"
            ' The fixed address gives no port, so Uri.Port reports the http default of 80, which
            ' is below 1024. This test is therefore False for it, and the Else branch runs.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Assigning through the shadowed property also sets the flag to True, which is why
                ' the next line must run afterwards to mark the choice as automatic.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' The SoapHeader attributes refer to this property by its exact name, so renaming it
        ''' breaks header attachment for both operations.
        ''' </summary>
        Public Property CustomerInfoRouteHeaderValue() As CustomerInfoRouteHeader
            Get
                Return Me.customerInfoRouteHeaderValueField
            End Get
            Set
                Me.customerInfoRouteHeaderValueField = value
            End Set
        End Property
        
        Public Property UserInfoRouteHeaderValue() As UserInfoRouteHeader
            Get
                Return Me.userInfoRouteHeaderValueField
            End Get
            Set
                Me.userInfoRouteHeaderValueField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base Url so that leaving a localhost address can undo credentials that were
        ''' enabled automatically. For example, if the old Url is localhost on port 8080, the flag
        ''' is False, and the new Url names another host, default credentials are turned off before
        ''' the switch. If a caller had set UseDefaultCredentials, the flag is True and nothing
        ''' changes.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Both the current value and the new value go through IsLocalFileSystemWebService.
                ' A non-empty string that System.Uri cannot parse therefore throws
                ' UriFormatException here, before the base Url is changed.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly, so the flag stays False. A later return
                    ' to a localhost address does not switch credentials back on.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property only to record that the caller chose a value, which stops the
        ''' Url setter from overriding that choice.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any assignment counts as explicit, even one that sets the value the property
                ' already had.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event CalculateSimpleRouteCompleted As CalculateSimpleRouteCompletedEventHandler
        
        '''<remarks/>
        Public Event CalculateRouteCompleted As CalculateRouteCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("UserInfoRouteHeaderValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("CustomerInfoRouteHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://s.mappoint.net/mappoint-30/CalculateSimpleRoute", RequestNamespace:="http://s.mappoint.net/mappoint-30/", ResponseNamespace:="http://s.mappoint.net/mappoint-30/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CalculateSimpleRoute(ByVal latLongs() As LatLong, ByVal dataSourceName As String, ByVal preference As SegmentPreference) As Route
            ' The array order must match the parameter order in the signature, because the wrapped
            ' document-literal request serializes the arguments in that order. A SOAP fault from
            ' the service surfaces as an exception thrown by Invoke.
            Dim results() As Object = Me.Invoke("CalculateSimpleRoute", New Object() {latLongs, dataSourceName, preference})
            ' The first element of Invoke's result array holds the response's return value. A
            ' missing route comes back as Nothing, and a value of another type throws
            ' InvalidCastException.
            Return CType(results(0),Route)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CalculateSimpleRouteAsync(ByVal latLongs() As LatLong, ByVal dataSourceName As String, ByVal preference As SegmentPreference)
            ' Passes Nothing as userState, so this overload starts a call with no state object
            ' attached.
            Me.CalculateSimpleRouteAsync(latLongs, dataSourceName, preference, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CalculateSimpleRouteAsync(ByVal latLongs() As LatLong, ByVal dataSourceName As String, ByVal preference As SegmentPreference, ByVal userState As Object)
            ' The delegate is built only once and then kept, so repeated asynchronous calls do not
            ' allocate a new callback each time.
            If (Me.CalculateSimpleRouteOperationCompleted Is Nothing) Then
                Me.CalculateSimpleRouteOperationCompleted = AddressOf Me.OnCalculateSimpleRouteOperationCompleted
            End If
            ' InvokeAsync returns at once, and the service response later arrives at
            ' OnCalculateSimpleRouteOperationCompleted through the cached callback. A non-null
            ' userState is what CancelAsync uses to pick out this call, and it must differ from
            ' the state of any call still pending.
            Me.InvokeAsync("CalculateSimpleRoute", New Object() {latLongs, dataSourceName, preference}, Me.CalculateSimpleRouteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the InvokeCompletedEventArgs produced by the base class. If nothing handles
        ''' CalculateSimpleRouteCompleted, the result is dropped, and so is any error.
        ''' </summary>
        Private Sub OnCalculateSimpleRouteOperationCompleted(ByVal arg As Object)
            ' CalculateSimpleRouteCompletedEvent is the hidden delegate field that Visual Basic
            ' creates for the event. Testing it for Nothing is how the code checks for
            ' subscribers.
            If (Not (Me.CalculateSimpleRouteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes on the raw results array, the error, the cancellation flag and the
                ' caller's state unchanged, so handlers receive exactly what InvokeAsync reported.
                RaiseEvent CalculateSimpleRouteCompleted(Me, New CalculateSimpleRouteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("UserInfoRouteHeaderValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("CustomerInfoRouteHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://s.mappoint.net/mappoint-30/CalculateRoute", RequestNamespace:="http://s.mappoint.net/mappoint-30/", ResponseNamespace:="http://s.mappoint.net/mappoint-30/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CalculateRoute(ByVal specification As RouteSpecification) As Route
            ' Unlike the simple route call, everything about the request travels in one
            ' specification object, sent as the only argument.
            Dim results() As Object = Me.Invoke("CalculateRoute", New Object() {specification})
            ' Returns the same Route type as CalculateSimpleRoute, cast from the first result
            ' slot.
            Return CType(results(0),Route)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CalculateRouteAsync(ByVal specification As RouteSpecification)
            ' Calls the two-argument overload with Nothing as userState.
            Me.CalculateRouteAsync(specification, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CalculateRouteAsync(ByVal specification As RouteSpecification, ByVal userState As Object)
            If (Me.CalculateRouteOperationCompleted Is Nothing) Then
                Me.CalculateRouteOperationCompleted = AddressOf Me.OnCalculateRouteOperationCompleted
            End If
            ' Completion comes back through OnCalculateRouteOperationCompleted, which is created
            ' lazily just above.
            Me.InvokeAsync("CalculateRoute", New Object() {specification}, Me.CalculateRouteOperationCompleted, userState)
        End Sub
        
        Private Sub OnCalculateRouteOperationCompleted(ByVal arg As Object)
            ' Without a subscriber to CalculateRouteCompleted, the finished call produces no
            ' visible effect.
            If (Not (Me.CalculateRouteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CalculateRouteCompleted(Me, New CalculateRouteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Forwards to the base class. Only calls started with the same userState object are
            ' affected, and a cancelled call completes with Cancelled set in its event arguments.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Treats a URL as local only when its host equals "localhost", ignoring case, and its port
        ''' is 1024 or higher. For example, localhost on port 8080 gives True. Localhost with no
        ''' port uses 80 and gives False, and a numeric loopback address gives False because its
        ''' host text differs.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Parsing here throws UriFormatException for a relative or malformed string, and that
            ' exception reaches the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="RenderServiceSoap", [Namespace]:="http://s.mappoint.net/mappoint-30/"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(MapPointConstants)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(FindResult())),  _
     System.Runtime.InteropServices.ComVisibleAttribute(false)>  _
    Public Class RenderServiceSoap
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Backs CustomerInfoRenderHeaderValue. All five render operations list that property as a
        ''' SOAP header, so it is read on every request.
        ''' </summary>
        Private customerInfoRenderHeaderValueField As CustomerInfoRenderHeader
        
        Private userInfoRenderHeaderValueField As UserInfoRenderHeader
        
        ''' <summary>
        ''' One cached completion delegate exists per render operation. Each follows the same lazy
        ''' create-then-reuse pattern as in the route client.
        ''' </summary>
        Private GetMapOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConvertToPointOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ConvertToLatLongOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetBestMapViewOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetLineDriveMapOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Same meaning as the flag in the route client. The two clients keep separate flags, so
        ''' credentials set on one have no effect on the other.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' As in the route client, this default address carries no explicit port, so the check
            ' below sees port 80 and leaves default credentials off.
            Me.Url = "http://renderv3.mappoint.net/Render-30/RenderService.asmx"
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Setting the property marks the choice as explicit, so the following line must
                ' come after it to restore False.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Property CustomerInfoRenderHeaderValue() As CustomerInfoRenderHeader
            Get
                Return Me.customerInfoRenderHeaderValueField
            End Get
            Set
                Me.customerInfoRenderHeaderValueField = value
            End Set
        End Property
        
        Public Property UserInfoRenderHeaderValue() As UserInfoRenderHeader
            Get
                Return Me.userInfoRenderHeaderValueField
            End Get
            Set
                Me.userInfoRenderHeaderValueField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Changing the address drops automatically enabled default credentials only when moving
        ''' from a localhost high port to a non-local URL and the caller never set credentials.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any caller assignment here freezes the credential choice against later Url changes.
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
        Public Event GetMapCompleted As GetMapCompletedEventHandler
        
        '''<remarks/>
        Public Event ConvertToPointCompleted As ConvertToPointCompletedEventHandler
        
        '''<remarks/>
        Public Event ConvertToLatLongCompleted As ConvertToLatLongCompletedEventHandler
        
        '''<remarks/>
        Public Event GetBestMapViewCompleted As GetBestMapViewCompletedEventHandler
        
        '''<remarks/>
        Public Event GetLineDriveMapCompleted As GetLineDriveMapCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("CustomerInfoRenderHeaderValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("UserInfoRenderHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://s.mappoint.net/mappoint-30/GetMap", RequestNamespace:="http://s.mappoint.net/mappoint-30/", ResponseNamespace:="http://s.mappoint.net/mappoint-30/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMap(ByVal specification As MapSpecification) As MapImage()
            ' The single specification object carries all the map parameters.
            Dim results() As Object = Me.Invoke("GetMap", New Object() {specification})
            ' The response is an array of images, not a single image, and the whole array is cast
            ' from the first result slot.
            Return CType(results(0),MapImage())
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetMapAsync(ByVal specification As MapSpecification)
            Me.GetMapAsync(specification, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetMapAsync(ByVal specification As MapSpecification, ByVal userState As Object)
            If (Me.GetMapOperationCompleted Is Nothing) Then
                Me.GetMapOperationCompleted = AddressOf Me.OnGetMapOperationCompleted
            End If
            ' Results reach OnGetMapOperationCompleted, which raises GetMapCompleted only when
            ' something has subscribed.
            Me.InvokeAsync("GetMap", New Object() {specification}, Me.GetMapOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetMapOperationCompleted(ByVal arg As Object)
            ' Checks the hidden event delegate, so a call with no listener completes silently.
            If (Not (Me.GetMapCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetMapCompleted(Me, New GetMapCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("UserInfoRenderHeaderValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("CustomerInfoRenderHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://s.mappoint.net/mappoint-30/ConvertToPoint", RequestNamespace:="http://s.mappoint.net/mappoint-30/", ResponseNamespace:="http://s.mappoint.net/mappoint-30/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConvertToPoint(ByVal latLong() As LatLong, ByVal view As MapView, ByVal width As Integer, ByVal height As Integer) As PixelCoord()
            ' Width and height are boxed into the argument array in the same order as the
            ' parameters. They are sent as plain integers with no local range checks, so any
            ' validation happens on the service side.
            Dim results() As Object = Me.Invoke("ConvertToPoint", New Object() {latLong, view, width, height})
            ' The result is cast as a whole PixelCoord array.
            Return CType(results(0),PixelCoord())
        End Function
        
        '''<remarks/>
        Public Overloads Sub ConvertToPointAsync(ByVal latLong() As LatLong, ByVal view As MapView, ByVal width As Integer, ByVal height As Integer)
            Me.ConvertToPointAsync(latLong, view, width, height, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ConvertToPointAsync(ByVal latLong() As LatLong, ByVal view As MapView, ByVal width As Integer, ByVal height As Integer, ByVal userState As Object)
            If (Me.ConvertToPointOperationCompleted Is Nothing) Then
                Me.ConvertToPointOperationCompleted = AddressOf Me.OnConvertToPointOperationCompleted
            End If
            ' Packs the same four values in the same order as the synchronous ConvertToPoint, so
            ' both paths send identical requests.
            Me.InvokeAsync("ConvertToPoint", New Object() {latLong, view, width, height}, Me.ConvertToPointOperationCompleted, userState)
        End Sub
        
        Private Sub OnConvertToPointOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConvertToPointCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ConvertToPointCompleted(Me, New ConvertToPointCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://s.mappoint.net/mappoint-30/ConvertToLatLong", RequestNamespace:="http://s.mappoint.net/mappoint-30/", ResponseNamespace:="http://s.mappoint.net/mappoint-30/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("CustomerInfoRenderHeaderValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("UserInfoRenderHeaderValue")>  _
        Public Function ConvertToLatLong(ByVal pixels() As PixelCoord, ByVal view As MapView, ByVal width As Integer, ByVal height As Integer) As LatLong()
            ' The inverse of ConvertToPoint, taking pixel coordinates plus the same view and image
            ' size. Here the method attribute is listed before the header attributes, and that
            ' ordering has no effect on the request.
            Dim results() As Object = Me.Invoke("ConvertToLatLong", New Object() {pixels, view, width, height})
            Return CType(results(0),LatLong())
        End Function
        
        '''<remarks/>
        Public Overloads Sub ConvertToLatLongAsync(ByVal pixels() As PixelCoord, ByVal view As MapView, ByVal width As Integer, ByVal height As Integer)
            ' Calls the five-argument overload with Nothing as userState.
            Me.ConvertToLatLongAsync(pixels, view, width, height, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ConvertToLatLongAsync(ByVal pixels() As PixelCoord, ByVal view As MapView, ByVal width As Integer, ByVal height As Integer, ByVal userState As Object)
            If (Me.ConvertToLatLongOperationCompleted Is Nothing) Then
                Me.ConvertToLatLongOperationCompleted = AddressOf Me.OnConvertToLatLongOperationCompleted
            End If
            ' The completion callback is created on first use, then reused for every later
            ' ConvertToLatLongAsync call on this instance.
            Me.InvokeAsync("ConvertToLatLong", New Object() {pixels, view, width, height}, Me.ConvertToLatLongOperationCompleted, userState)
        End Sub
        
        Private Sub OnConvertToLatLongOperationCompleted(ByVal arg As Object)
            If (Not (Me.ConvertToLatLongCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ConvertToLatLongCompleted(Me, New ConvertToLatLongCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapHeaderAttribute("UserInfoRenderHeaderValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("CustomerInfoRenderHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://s.mappoint.net/mappoint-30/GetBestMapView", RequestNamespace:="http://s.mappoint.net/mappoint-30/", ResponseNamespace:="http://s.mappoint.net/mappoint-30/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetBestMapView(ByVal locations() As Location, ByVal dataSourceName As String) As MapViewRepresentations
            ' The locations array and the data source name are sent in this order. An empty or
            ' Nothing array is passed on as given, with no local check.
            Dim results() As Object = Me.Invoke("GetBestMapView", New Object() {locations, dataSourceName})
            ' Casts the first result slot to a single MapViewRepresentations object.
            Return CType(results(0),MapViewRepresentations)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetBestMapViewAsync(ByVal locations() As Location, ByVal dataSourceName As String)
            Me.GetBestMapViewAsync(locations, dataSourceName, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetBestMapViewAsync(ByVal locations() As Location, ByVal dataSourceName As String, ByVal userState As Object)
            If (Me.GetBestMapViewOperationCompleted Is Nothing) Then
                Me.GetBestMapViewOperationCompleted = AddressOf Me.OnGetBestMapViewOperationCompleted
            End If
            ' A non-null userState must not match one already in use by a pending call on this
            ' client.
            Me.InvokeAsync("GetBestMapView", New Object() {locations, dataSourceName}, Me.GetBestMapViewOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetBestMapViewOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetBestMapViewCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetBestMapViewCompleted(Me, New GetBestMapViewCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://s.mappoint.net/mappoint-30/GetLineDriveMap", RequestNamespace:="http://s.mappoint.net/mappoint-30/", ResponseNamespace:="http://s.mappoint.net/mappoint-30/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("UserInfoRenderHeaderValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("CustomerInfoRenderHeaderValue")>  _
        Public Function GetLineDriveMap(ByVal specification As LineDriveMapSpecification) As LineDriveMapImage()
            ' Returns an array of LineDriveMapImage, so one specification can yield several
            ' images.
            Dim results() As Object = Me.Invoke("GetLineDriveMap", New Object() {specification})
            Return CType(results(0),LineDriveMapImage())
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetLineDriveMapAsync(ByVal specification As LineDriveMapSpecification)
            Me.GetLineDriveMapAsync(specification, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetLineDriveMapAsync(ByVal specification As LineDriveMapSpecification, ByVal userState As Object)
            If (Me.GetLineDriveMapOperationCompleted Is Nothing) Then
                Me.GetLineDriveMapOperationCompleted = AddressOf Me.OnGetLineDriveMapOperationCompleted
            End If
            ' Completion is routed through OnGetLineDriveMapOperationCompleted, which wraps the
            ' base arguments in GetLineDriveMapCompletedEventArgs.
            Me.InvokeAsync("GetLineDriveMap", New Object() {specification}, Me.GetLineDriveMapOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLineDriveMapOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetLineDriveMapCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetLineDriveMapCompleted(Me, New GetLineDriveMapCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels whichever pending render call was started with this userState object. Calls
            ' started through the overloads without a state object pass Nothing.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Same logic as in the route client: True only for a localhost host on port 1024 or above.
        ''' </summary>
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
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/", IsNullable:=false),  _
     System.Runtime.InteropServices.ComVisibleAttribute(false)>  _
    Public Class UserInfoRouteHeader
        Inherits UserInfoHeader
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/"),  _
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/", IsNullable:=false),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(UserInfoRouteHeader)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(UserInfoRenderHeader)),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(UserInfoFindHeader)),  _
     System.Runtime.InteropServices.ComVisibleAttribute(false)>  _
    Public Class UserInfoHeader
        Inherits System.Web.Services.Protocols.SoapHeader
        
        ''' <summary>
        ''' This type resolves to the CultureInfo class declared in this namespace, not
        ''' System.Globalization.CultureInfo, because System.Globalization is not imported.
        ''' </summary>
        Private cultureField As CultureInfo
        
        ''' <summary>
        ''' If never set, this holds the enum default of 0, which is Kilometer. That unit is what
        ''' gets serialized into the header.
        ''' </summary>
        Private defaultDistanceUnitField As DistanceUnit
        
        ''' <summary>
        ''' Stays Nothing until assigned.
        ''' </summary>
        Private contextField As CountryRegionContext
        
        '''<remarks/>
        Public Property Culture() As CultureInfo
            Get
                Return Me.cultureField
            End Get
            Set
                Me.cultureField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property DefaultDistanceUnit() As DistanceUnit
            Get
                Return Me.defaultDistanceUnitField
            End Get
            Set
                Me.defaultDistanceUnitField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Context() As CountryRegionContext
            Get
                Return Me.contextField
            End Get
            Set
                Me.contextField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(false)>  _
    Public Class CultureInfo
        
        ''' <summary>
        ''' Sent as the Name element. If it is left as Nothing, the serializer writes no element for
        ''' it.
        ''' </summary>
        Private nameField As String
        
        ''' <summary>
        ''' If unset, this stays 0 and is still serialized as 0, because Integer is a value type.
        ''' </summary>
        Private lcidField As Integer
        
        '''<remarks/>
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Lcid() As Integer
            Get
                Return Me.lcidField
            End Get
            Set
                Me.lcidField = value
            End Set
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(false)>  _
    Public Class LineDriveMapImage
        
        ''' <summary>
        ''' Holds the image content returned inline. Url is a separate member, and the shown code
        ''' does not decide which of the two the service fills.
        ''' </summary>
        Private mimeDataField As MimeData
        
        Private urlField As String
        
        ''' <summary>
        ''' The map view returned alongside the image, typed as MapViewRepresentations like the
        ''' result of GetBestMapView.
        ''' </summary>
        Private viewField As MapViewRepresentations
        
        ''' <summary>
        ''' If the response omits this element, it keeps the Integer default of 0.
        ''' </summary>
        Private firstDirectionIDField As Integer
        
        ''' <summary>
        ''' Like FirstDirectionID, it stays 0 when the response omits it.
        ''' </summary>
        Private lastDirectionIDField As Integer
        
        '''<remarks/>
        Public Property MimeData() As MimeData
            Get
                Return Me.mimeDataField
            End Get
            Set
                Me.mimeDataField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property Url() As String
            Get
                Return Me.urlField
            End Get
            Set
                Me.urlField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property View() As MapViewRepresentations
            Get
                Return Me.viewField
            End Get
            Set
                Me.viewField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property FirstDirectionID() As Integer
            Get
                Return Me.firstDirectionIDField
            End Get
            Set
                Me.firstDirectionIDField = value
            End Set
        End Property
        
        '''<remarks/>
        Public Property LastDirectionID() As Integer
            Get
                Return Me.lastDirectionIDField
            End Get
            Set
                Me.lastDirectionIDField = value
            End Set
        End Property
    End Class
    
End Namespace

Namespace MapPointv4
    
    ''' <summary>
    ''' Reopens the same namespace, so these enums are in the same scope as the classes above. The
    ''' XML serializer writes enum member names, not numbers, so renaming a member changes what is
    ''' sent and what can be read back.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
     System.SerializableAttribute(),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/")>  _
    Public Enum DirectionType
        
        ''' <summary>
        ''' As the first member without an explicit value, Driving is 0 and becomes the default for
        ''' unset fields of this type.
        ''' </summary>
        Driving
        
        Border
        
        StartOfDay
        
        EndOfDay
        
        Warning
        
        Waypoint
    End Enum
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
     System.SerializableAttribute(),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/")>  _
    Public Enum DistanceUnit
        
        ''' <summary>
        ''' Kilometer is 0, so any DistanceUnit field or property left unassigned serializes as
        ''' Kilometer.
        ''' </summary>
        Kilometer
        
        Mile
    End Enum
    
    ''' <summary>
    ''' Marked Flags, so values can be combined, and the XML serializer writes a combination as
    ''' space-separated member names. For example, LatLongFlag Or AddressFlag is 1 + 4 = 5 and is
    ''' written as both names.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
     System.SerializableAttribute(),  _
     System.Flags(),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/")>  _
    Public Enum FindResultMask
        
        ''' <summary>
        ''' Each flag is a distinct power of two, so no two flags overlap. All six together equal
        ''' 63.
        ''' </summary>
        LatLongFlag = 1
        
        EntityFlag = 2
        
        AddressFlag = 4
        
        BestMapViewFlag = 8
        
        MatchDetailsFlag = 16
        
        ''' <summary>
        ''' A new flag would need the next free power of two, 64, to stay separable from the
        ''' existing ones.
        ''' </summary>
        RooftopFlag = 32
    End Enum
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
     System.SerializableAttribute(),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/")>  _
    Public Enum MapFontSize
        
        ''' <summary>
        ''' Implicit values run from 0 for Smallest up to 4 for Largest, so the numeric order
        ''' matches the size order.
        ''' </summary>
        Smallest
        
        Smaller
        
        Medium
        
        Larger
        
        Largest
    End Enum
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
     System.SerializableAttribute(),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/")>  _
    Public Enum MapReturnType
        
        ''' <summary>
        ''' Default member, value 0.
        ''' </summary>
        ReturnImage
        
        ReturnUrl
        
        ReturnSecureUrl
    End Enum
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
     System.SerializableAttribute(),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/")>  _
    Public Enum MapStyle
        
        ''' <summary>
        ''' DefaultStyle is 0. Members added or reordered would change the numeric values but not
        ''' the names that are sent.
        ''' </summary>
        DefaultStyle
        
        Locator
        
        Terrain
        
        Road
        
        Political
        
        Small
        
        LocatorBW
        
        TerrainBW
        
        RoadBW
        
        PoliticalBW
        
        SmallBW
        
        Comprehensive
        
        PhysicalFeatures
        
        Tectonic
        
        EarthByDay
        
        EarthByNight
        
        Ecoregions
        
        Climate
        
        TemperatureJanuary
        
        TemperatureJuly
        
        PrecipitationJanuary
        
        PrecipitationJuly
        
        PrecipitationAnnual
        
        Languages
        
        Religions
        
        PopulationDensity
        
        Parks
        
        TimeZones
        
        Outline
        
        Phone
        
        PhoneBW
        
        Night
        
        Europe
    End Enum
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
     System.SerializableAttribute(),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/")>  _
    Public Enum PaletteType
        
        ''' <summary>
        ''' Color is 0 and is therefore the value an unset palette field serializes as.
        ''' </summary>
        Color
        
        GrayScale
        
        Monochrome
    End Enum
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
     System.SerializableAttribute(),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/")>  _
    Public Enum RouteHighlightColor
        
        ''' <summary>
        ''' DefaultColor is 0, the value used when a highlight color is never assigned.
        ''' </summary>
        DefaultColor
        
        Green
        
        Yellow
        
        Cyan
        
        Red
    End Enum
    
    ''' <summary>
    ''' Marked Flags, so both parts can be requested at once: Itinerary Or
    ''' CalculatedRouteRepresentation = 3, written by the serializer as both names.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
     System.SerializableAttribute(),  _
     System.Flags(),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/")>  _
    Public Enum RouteResultMask
        
        Itinerary = 1
        
        CalculatedRouteRepresentation = 2
    End Enum
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
     System.SerializableAttribute(),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/")>  _
    Public Enum SegmentPreference
        
        ''' <summary>
        ''' Quickest is 0, the value an unassigned preference passed to CalculateSimpleRoute
        ''' carries.
        ''' </summary>
        Quickest
        
        Shortest
        
        PreferredRoads
    End Enum
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
     System.SerializableAttribute(),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/")>  _
    Public Enum SnapType
        
        ''' <summary>
        ''' Normal is 0 and is the default for unset fields of this type.
        ''' </summary>
        Normal
        
        City
        
        NearestRoad
    End Enum
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
     System.SerializableAttribute(),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/")>  _
    Public Enum SpatialRelation
        
        ''' <summary>
        ''' WithinArea is 0, and TouchesArea follows as 1.
        ''' </summary>
        WithinArea
        
        TouchesArea
    End Enum
    
End Namespace
