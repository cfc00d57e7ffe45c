' Acts as the client proxy for a remote SOAP find service. Each public operation packs its
' arguments into a document-literal request, posts it over HTTP to the address in Url, and casts
' the first element of the reply to a typed result. Every operation has a blocking form and a pair
' of Async overloads; these route completion through a lazily created callback field per
' operation, which raises the matching Completed event. The two header properties are state shared
' by all calls: whatever they hold when a call is made is what is sent. Url and
' UseDefaultCredentials cooperate through a private flag, so default credentials enabled for a
' local address are dropped when the address moves elsewhere, unless the caller set them.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace MapPointv4
    
    ''' <summary>
    ''' The base class does the HTTP transport, XML serialization and asynchronous bookkeeping; this
    ''' class only supplies operation names, argument arrays and result casts. The XmlInclude
    ''' attributes register the FindResult array type and MapPointConstants with the serializer, so
    ''' values of those types can be written or read where a declared member type does not name
    ''' them. DebuggerStepThrough makes the debugger step over these members instead of into them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="FindServiceSoap", [Namespace]:="http://s.mappoint.net/mappoint-30/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(false),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(FindResult())),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(MapPointConstants))>  _
    Public Class FindServiceSoap
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Backing store for the customer header; SoapHeaderAttribute on every operation below
        ''' names the public property over it, so its current value rides along on each request from
        ''' this instance.
        ''' </summary>
        Private customerInfoFindHeaderValueField As CustomerInfoFindHeader
        
        ''' <summary>
        ''' Backing store for the user header; like the customer header it is instance-wide, so
        ''' changing it affects every later call, synchronous or asynchronous, made through this
        ''' proxy.
        ''' </summary>
        Private userInfoFindHeaderValueField As UserInfoFindHeader
        
        ''' <summary>
        ''' Completion callbacks, one per operation, stay Nothing until that operation's first
        ''' asynchronous call creates one; the same delegate is then reused for every later call.
        ''' </summary>
        Private FindOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FindAddressOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ParseAddressOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetLocationInfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FindNearbyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FindByPropertyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FindByIDOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FindNearRouteOperationCompleted As System.Threading.SendOrPostCallback
        
        Private FindPolygonOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the caller assigns UseDefaultCredentials, or when construction starts on a
        ''' non-local URL; while it is False the Url setter may switch default credentials off
        ''' again.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' The order matters: Url is assigned first so that the local-address test below inspects
        ''' the final address.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Assigning through Me.Url runs this class's setter rather than the base one, so the
            ' credential check there also runs during construction.
            Me.Url = "http://findv3.mappoint.net/Find-30/FindService.asmx"
            ' A local address (see IsLocalFileSystemWebService) gets Windows default credentials
            ' automatically, but the flag is left False to mark that choice as implicit and
            ' reversible; any other address marks the flag True, so later Url changes never touch
            ' credentials.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Read by the SOAP layer at send time through the name given in SoapHeaderAttribute;
        ''' renaming this property would break every operation's header binding.
        ''' </summary>
        Public Property CustomerInfoFindHeaderValue() As CustomerInfoFindHeader
            Get
                Return Me.customerInfoFindHeaderValueField
            End Get
            Set
                Me.customerInfoFindHeaderValueField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Bound by name, like the customer header property; both headers are attached to every
        ''' operation in this class.
        ''' </summary>
        Public Property UserInfoFindHeaderValue() As UserInfoFindHeader
            Get
                Return Me.userInfoFindHeaderValueField
            End Get
            Set
                Me.userInfoFindHeaderValueField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Wraps the base Url so that moving away from a local address can undo credentials that
        ''' the constructor enabled implicitly.
        ''' </summary>
        Public Overloads Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions are needed. Example: the constructor turned credentials on
                ' for a local address on port 8080, the caller never set them, and Url now changes
                ' to a remote host on port 80; the test is true, so credentials are cleared. If
                ' the caller had set UseDefaultCredentials themselves, the flag is True and their
                ' choice survives.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes to MyBase directly so the explicit flag stays False; going through
                    ' this class's property would mark the reset as a caller decision.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The new address is stored only after the old one has been tested; reversing
                ' these steps would compare the new URL against itself.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Wraps the base property only to record that the caller made a choice, which shields it
        ''' from the Url setter's automatic reset.
        ''' </summary>
        Public Overloads Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Set even when the value is False, because any assignment, not just enabling,
                ' counts as an explicit decision.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Raised only from the matching On...OperationCompleted handler; the other Completed
        ''' events below follow the same pattern, one per operation.
        ''' </summary>
        Public Event FindCompleted As FindCompletedEventHandler
        
        Public Event FindAddressCompleted As FindAddressCompletedEventHandler
        
        Public Event ParseAddressCompleted As ParseAddressCompletedEventHandler
        
        Public Event GetLocationInfoCompleted As GetLocationInfoCompletedEventHandler
        
        Public Event FindNearbyCompleted As FindNearbyCompletedEventHandler
        
        Public Event FindByPropertyCompleted As FindByPropertyCompletedEventHandler
        
        Public Event FindByIDCompleted As FindByIDCompletedEventHandler
        
        Public Event FindNearRouteCompleted As FindNearRouteCompletedEventHandler
        
        Public Event FindPolygonCompleted As FindPolygonCompletedEventHandler
        
        ''' <summary>
        ''' The header attributes name the properties whose values are sent with this call; the
        ''' method attribute fixes the SOAPAction, the request and response namespaces, and wrapped
        ''' literal encoding, so the method name becomes the body's wrapper element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("CustomerInfoFindHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://s.mappoint.net/mappoint-30/Find", RequestNamespace:="http://s.mappoint.net/mappoint-30/", ResponseNamespace:="http://s.mappoint.net/mappoint-30/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("UserInfoFindHeaderValue")>  _
        Public Function Find(ByVal specification As FindSpecification) As FindResults
            ' Blocks until the reply arrives. The base Invoke serializes the argument array in
            ' order and throws a SoapException if the server returns a fault, so no result is
            ' produced in that case.
            Dim results() As Object = Me.Invoke("Find", New Object() {specification})
            ' The return value is the first element of the deserialized reply; a missing element
            ' yields Nothing rather than an exception.
            Return CType(results(0),FindResults)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so this call cannot be told apart from other calls that
        ''' also pass Nothing when CancelAsync is used.
        ''' </summary>
        Public Overloads Sub FindAsync(ByVal specification As FindSpecification)
            Me.FindAsync(specification, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns at once; the result later arrives through FindCompleted, and userState is handed
        ''' back unchanged in the event arguments and is the key that CancelAsync looks up.
        ''' </summary>
        Public Overloads Sub FindAsync(ByVal specification As FindSpecification, ByVal userState As Object)
            ' Lazy creation means the delegate is built once per proxy instance and shared by
            ' every asynchronous Find call on it.
            If (Me.FindOperationCompleted Is Nothing) Then
                Me.FindOperationCompleted = AddressOf Me.OnFindOperationCompleted
            End If
            ' The base class calls the callback when the request completes, fails or is cancelled;
            ' errors do not throw here but come back in the event arguments.
            Me.InvokeAsync("Find", New Object() {specification}, Me.FindOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the base class's completion object and translates it into this operation's
        ''' typed event arguments.
        ''' </summary>
        Private Sub OnFindOperationCompleted(ByVal arg As Object)
            ' FindCompletedEvent is the implicit backing field of the event; when no handler is
            ' attached, the outcome, including any error, is dropped without notice.
            If (Not (Me.FindCompletedEvent) Is Nothing) Then
                ' The cast holds because the base class always passes InvokeCompletedEventArgs to
                ' this callback; Results, Error, Cancelled and UserState are forwarded unchanged.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent FindCompleted(Me, New FindCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same request shape as Find, but takes an address specification; header attribute order
        ''' differs from Find, which has no effect on which headers are sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("UserInfoFindHeaderValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("CustomerInfoFindHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://s.mappoint.net/mappoint-30/FindAddress", RequestNamespace:="http://s.mappoint.net/mappoint-30/", ResponseNamespace:="http://s.mappoint.net/mappoint-30/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FindAddress(ByVal specification As FindAddressSpecification) As FindResults
            Dim results() As Object = Me.Invoke("FindAddress", New Object() {specification})
            Return CType(results(0),FindResults)
        End Function
        
        Public Overloads Sub FindAddressAsync(ByVal specification As FindAddressSpecification)
            Me.FindAddressAsync(specification, Nothing)
        End Sub
        
        Public Overloads Sub FindAddressAsync(ByVal specification As FindAddressSpecification, ByVal userState As Object)
            If (Me.FindAddressOperationCompleted Is Nothing) Then
                Me.FindAddressOperationCompleted = AddressOf Me.OnFindAddressOperationCompleted
            End If
            Me.InvokeAsync("FindAddress", New Object() {specification}, Me.FindAddressOperationCompleted, userState)
        End Sub
        
        Private Sub OnFindAddressOperationCompleted(ByVal arg As Object)
            If (Not (Me.FindAddressCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent FindAddressCompleted(Me, New FindAddressCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only operation taking plain strings: both are sent as separate wrapped child
        ''' elements in the order given.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("CustomerInfoFindHeaderValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("UserInfoFindHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://s.mappoint.net/mappoint-30/ParseAddress", RequestNamespace:="http://s.mappoint.net/mappoint-30/", ResponseNamespace:="http://s.mappoint.net/mappoint-30/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ParseAddress(ByVal inputAddress As String, ByVal countryRegion As String) As Address
            ' The argument order in this array must match the parameter order declared by the
            ' service, because elements are serialized by position.
            Dim results() As Object = Me.Invoke("ParseAddress", New Object() {inputAddress, countryRegion})
            Return CType(results(0),Address)
        End Function
        
        Public Overloads Sub ParseAddressAsync(ByVal inputAddress As String, ByVal countryRegion As String)
            Me.ParseAddressAsync(inputAddress, countryRegion, Nothing)
        End Sub
        
        Public Overloads Sub ParseAddressAsync(ByVal inputAddress As String, ByVal countryRegion As String, ByVal userState As Object)
            If (Me.ParseAddressOperationCompleted Is Nothing) Then
                Me.ParseAddressOperationCompleted = AddressOf Me.OnParseAddressOperationCompleted
            End If
            Me.InvokeAsync("ParseAddress", New Object() {inputAddress, countryRegion}, Me.ParseAddressOperationCompleted, userState)
        End Sub
        
        Private Sub OnParseAddressOperationCompleted(ByVal arg As Object)
            If (Not (Me.ParseAddressCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ParseAddressCompleted(Me, New ParseAddressCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a coordinate, a data source name and options, and gets back an array of locations
        ''' rather than a FindResults.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("CustomerInfoFindHeaderValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("UserInfoFindHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://s.mappoint.net/mappoint-30/GetLocationInfo", RequestNamespace:="http://s.mappoint.net/mappoint-30/", ResponseNamespace:="http://s.mappoint.net/mappoint-30/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLocationInfo(ByVal location As LatLong, ByVal dataSourceName As String, ByVal options As GetInfoOptions) As Location()
            ' A dataSourceName or options value of Nothing is still placed in the array; how the
            ' service treats a missing element is decided on its side.
            Dim results() As Object = Me.Invoke("GetLocationInfo", New Object() {location, dataSourceName, options})
            ' The array cast returns Nothing when the reply carries no result element, so callers
            ' should test for Nothing before reading the array.
            Return CType(results(0),Location())
        End Function
        
        Public Overloads Sub GetLocationInfoAsync(ByVal location As LatLong, ByVal dataSourceName As String, ByVal options As GetInfoOptions)
            Me.GetLocationInfoAsync(location, dataSourceName, options, Nothing)
        End Sub
        
        Public Overloads Sub GetLocationInfoAsync(ByVal location As LatLong, ByVal dataSourceName As String, ByVal options As GetInfoOptions, ByVal userState As Object)
            If (Me.GetLocationInfoOperationCompleted Is Nothing) Then
                Me.GetLocationInfoOperationCompleted = AddressOf Me.OnGetLocationInfoOperationCompleted
            End If
            Me.InvokeAsync("GetLocationInfo", New Object() {location, dataSourceName, options}, Me.GetLocationInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLocationInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetLocationInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetLocationInfoCompleted(Me, New GetLocationInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Follows the Find pattern with a nearby-search specification; its async pair and
        ''' completion handler below mirror those of Find step for step.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("CustomerInfoFindHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://s.mappoint.net/mappoint-30/FindNearby", RequestNamespace:="http://s.mappoint.net/mappoint-30/", ResponseNamespace:="http://s.mappoint.net/mappoint-30/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("UserInfoFindHeaderValue")>  _
        Public Function FindNearby(ByVal specification As FindNearbySpecification) As FindResults
            Dim results() As Object = Me.Invoke("FindNearby", New Object() {specification})
            Return CType(results(0),FindResults)
        End Function
        
        Public Overloads Sub FindNearbyAsync(ByVal specification As FindNearbySpecification)
            Me.FindNearbyAsync(specification, Nothing)
        End Sub
        
        Public Overloads Sub FindNearbyAsync(ByVal specification As FindNearbySpecification, ByVal userState As Object)
            If (Me.FindNearbyOperationCompleted Is Nothing) Then
                Me.FindNearbyOperationCompleted = AddressOf Me.OnFindNearbyOperationCompleted
            End If
            Me.InvokeAsync("FindNearby", New Object() {specification}, Me.FindNearbyOperationCompleted, userState)
        End Sub
        
        Private Sub OnFindNearbyOperationCompleted(ByVal arg As Object)
            If (Not (Me.FindNearbyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent FindNearbyCompleted(Me, New FindNearbyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Follows the same pattern with a property-based specification; both headers are sent even
        ''' though the method attribute comes first here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://s.mappoint.net/mappoint-30/FindByProperty", RequestNamespace:="http://s.mappoint.net/mappoint-30/", ResponseNamespace:="http://s.mappoint.net/mappoint-30/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("CustomerInfoFindHeaderValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("UserInfoFindHeaderValue")>  _
        Public Function FindByProperty(ByVal specification As FindByPropertySpecification) As FindResults
            Dim results() As Object = Me.Invoke("FindByProperty", New Object() {specification})
            Return CType(results(0),FindResults)
        End Function
        
        Public Overloads Sub FindByPropertyAsync(ByVal specification As FindByPropertySpecification)
            Me.FindByPropertyAsync(specification, Nothing)
        End Sub
        
        Public Overloads Sub FindByPropertyAsync(ByVal specification As FindByPropertySpecification, ByVal userState As Object)
            If (Me.FindByPropertyOperationCompleted Is Nothing) Then
                Me.FindByPropertyOperationCompleted = AddressOf Me.OnFindByPropertyOperationCompleted
            End If
            Me.InvokeAsync("FindByProperty", New Object() {specification}, Me.FindByPropertyOperationCompleted, userState)
        End Sub
        
        Private Sub OnFindByPropertyOperationCompleted(ByVal arg As Object)
            If (Not (Me.FindByPropertyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent FindByPropertyCompleted(Me, New FindByPropertyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Follows the same pattern with an ID-based specification; the reply is cast to
        ''' FindResults as for Find.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("UserInfoFindHeaderValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("CustomerInfoFindHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://s.mappoint.net/mappoint-30/FindByID", RequestNamespace:="http://s.mappoint.net/mappoint-30/", ResponseNamespace:="http://s.mappoint.net/mappoint-30/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FindByID(ByVal specification As FindByIDSpecification) As FindResults
            Dim results() As Object = Me.Invoke("FindByID", New Object() {specification})
            Return CType(results(0),FindResults)
        End Function
        
        Public Overloads Sub FindByIDAsync(ByVal specification As FindByIDSpecification)
            Me.FindByIDAsync(specification, Nothing)
        End Sub
        
        Public Overloads Sub FindByIDAsync(ByVal specification As FindByIDSpecification, ByVal userState As Object)
            If (Me.FindByIDOperationCompleted Is Nothing) Then
                Me.FindByIDOperationCompleted = AddressOf Me.OnFindByIDOperationCompleted
            End If
            Me.InvokeAsync("FindByID", New Object() {specification}, Me.FindByIDOperationCompleted, userState)
        End Sub
        
        Private Sub OnFindByIDOperationCompleted(ByVal arg As Object)
            If (Not (Me.FindByIDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent FindByIDCompleted(Me, New FindByIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Follows the same pattern with a near-route specification; its completion handler
        ''' likewise stays silent when FindNearRouteCompleted has no subscribers.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("CustomerInfoFindHeaderValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("UserInfoFindHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://s.mappoint.net/mappoint-30/FindNearRoute", RequestNamespace:="http://s.mappoint.net/mappoint-30/", ResponseNamespace:="http://s.mappoint.net/mappoint-30/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FindNearRoute(ByVal specification As FindNearRouteSpecification) As FindResults
            Dim results() As Object = Me.Invoke("FindNearRoute", New Object() {specification})
            Return CType(results(0),FindResults)
        End Function
        
        Public Overloads Sub FindNearRouteAsync(ByVal specification As FindNearRouteSpecification)
            Me.FindNearRouteAsync(specification, Nothing)
        End Sub
        
        Public Overloads Sub FindNearRouteAsync(ByVal specification As FindNearRouteSpecification, ByVal userState As Object)
            If (Me.FindNearRouteOperationCompleted Is Nothing) Then
                Me.FindNearRouteOperationCompleted = AddressOf Me.OnFindNearRouteOperationCompleted
            End If
            Me.InvokeAsync("FindNearRoute", New Object() {specification}, Me.FindNearRouteOperationCompleted, userState)
        End Sub
        
        Private Sub OnFindNearRouteOperationCompleted(ByVal arg As Object)
            If (Not (Me.FindNearRouteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent FindNearRouteCompleted(Me, New FindNearRouteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Follows the same pattern with a polygon specification; this is the last operation, so
        ''' its callback field is the last of the lazily created set.
        ''' </summary>
        <System.Web.Services.Protocols.SoapHeaderAttribute("CustomerInfoFindHeaderValue"),  _
         System.Web.Services.Protocols.SoapHeaderAttribute("UserInfoFindHeaderValue"),  _
         System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://s.mappoint.net/mappoint-30/FindPolygon", RequestNamespace:="http://s.mappoint.net/mappoint-30/", ResponseNamespace:="http://s.mappoint.net/mappoint-30/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FindPolygon(ByVal specification As FindPolygonSpecification) As FindResults
            Dim results() As Object = Me.Invoke("FindPolygon", New Object() {specification})
            Return CType(results(0),FindResults)
        End Function
        
        Public Overloads Sub FindPolygonAsync(ByVal specification As FindPolygonSpecification)
            Me.FindPolygonAsync(specification, Nothing)
        End Sub
        
        Public Overloads Sub FindPolygonAsync(ByVal specification As FindPolygonSpecification, ByVal userState As Object)
            If (Me.FindPolygonOperationCompleted Is Nothing) Then
                Me.FindPolygonOperationCompleted = AddressOf Me.OnFindPolygonOperationCompleted
            End If
            Me.InvokeAsync("FindPolygon", New Object() {specification}, Me.FindPolygonOperationCompleted, userState)
        End Sub
        
        Private Sub OnFindPolygonOperationCompleted(ByVal arg As Object)
            If (Not (Me.FindPolygonCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent FindPolygonCompleted(Me, New FindPolygonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base method only to expose it on this type; it cancels the pending
        ''' asynchronous call whose userState matches the argument, and the operation's Completed
        ''' event then reports Cancelled.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether a URL points at a local development server; the constructor and the Url
        ''' setter both depend on it for the default-credential rule.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing and the shared empty-string instance count as non-local, so the Uri
            ' constructor below is never reached for them.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Parsing requires an absolute URL; a relative or malformed string makes the Uri
            ' constructor throw, and that exception reaches the constructor or the Url setter that
            ' called this.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Both conditions are needed: the host must equal localhost in any letter case, and
            ' the port must be 1024 or above. Example: localhost on port 8080 returns True, while
            ' localhost on port 80, or any other host, returns False.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
