' Calls a remote vehicle data SOAP service and holds the XML-serializable types and completion
' plumbing its operations use. Each synchronous method passes its arguments to Invoke by operation
' name and casts the first returned element to the expected type. Each asynchronous method creates
' its SendOrPostCallback once, starts InvokeAsync, and on completion wraps the
' InvokeCompletedEventArgs in a typed args class. That class is raised through the matching event
' only if someone has subscribed. The endpoint comes from application settings, and the shadowed
' Url and UseDefaultCredentials properties track whether credentials were chosen explicitly so
' that leaving a localhost endpoint can drop them.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsInsight
    
    ''' <summary>
    ''' Client proxy for the service; callers either block on the plain methods or subscribe to an
    ''' event and use the Async variants.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="VehicleDataSoap", [Namespace]:="http://webservice.insightmobiledata.com/VehicleData.asmx")>  _
    Public Class VehicleData
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Bound lazily on the first asynchronous call and then reused, so repeated calls share one
        ''' delegate instead of allocating a new one each time.
        ''' </summary>
        Private GetVehiclesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SendJobOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetMessagesOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while the constructor itself switched on default credentials for a localhost
        ''' endpoint; any caller assignment or a non-local starting URL makes it true.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Example: a configured URL on host localhost with port 8080 turns default credentials on.
        ''' The flag is then reset to false, and that reset must come after the assignment because
        ''' the shadowed setter has just set it to true.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Goes through the shadowed Url setter, so the credential check below runs with the
            ' configured address.
            Me.Url = My.MySettings.Default.BeaconGps_wsInsight_VehicleData
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base property so that changing the endpoint can undo credentials the
        ''' constructor chose on its own.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Example: starting at a localhost URL on port 8080 with nobody having touched
                ' UseDefaultCredentials, then pointing at a remote host, turns default credentials
                ' off. If the caller had set them, or the new URL is still local, they stay as
                ' they were.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                ' The address is stored whatever the outcome of the credential check.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Any assignment, even of the current value, marks the choice as explicit, so later Url
        ''' changes no longer alter credentials.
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
        
        ''' <summary>
        ''' Raised from the completion callbacks below. With no handler attached, an asynchronous
        ''' result is silently dropped.
        ''' </summary>
        Public Event GetVehiclesCompleted As GetVehiclesCompletedEventHandler
        
        Public Event SendJobCompleted As SendJobCompletedEventHandler
        
        Public Event GetMessagesCompleted As GetMessagesCompletedEventHandler
        
        ''' <summary>
        ''' Document/literal wrapped call. The company id travels as the single child element of the
        ''' request, and a SOAP fault or transport error surfaces as an exception from Invoke.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.insightmobiledata.com/VehicleData.asmx/GetVehicles", RequestNamespace:="http://webservice.insightmobiledata.com/VehicleData.asmx", ResponseNamespace:="http://webservice.insightmobiledata.com/VehicleData.asmx", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVehicles(ByVal companyId As String) As GPSVehicle()
            Dim results() As Object = Me.Invoke("GetVehicles", New Object() {companyId})
            ' The response's only return value is the vehicle array, so element 0 is the whole
            ' result.
            Return CType(results(0),GPSVehicle())
        End Function
        
        ''' <summary>
        ''' Convenience overload with no user state. With no distinct state, the call cannot be
        ''' singled out later through CancelAsync.
        ''' </summary>
        Public Overloads Sub GetVehiclesAsync(ByVal companyId As String)
            Me.GetVehiclesAsync(companyId, Nothing)
        End Sub
        
        ''' <summary>
        ''' InvokeAsync returns at once. The response later reaches OnGetVehiclesOperationCompleted
        ''' through the shared callback, along with the userState given here.
        ''' </summary>
        Public Overloads Sub GetVehiclesAsync(ByVal companyId As String, ByVal userState As Object)
            If (Me.GetVehiclesOperationCompleted Is Nothing) Then
                Me.GetVehiclesOperationCompleted = AddressOf Me.OnGetVehiclesOperationCompleted
            End If
            Me.InvokeAsync("GetVehicles", New Object() {companyId}, Me.GetVehiclesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' GetVehiclesCompletedEvent is the backing delegate Visual Basic creates for the event, so
        ''' the check skips the wrapping work when nobody listens.
        ''' </summary>
        Private Sub OnGetVehiclesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetVehiclesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Errors and cancellation are not thrown here; they ride inside the args and only
                ' surface when a handler reads Result.
                RaiseEvent GetVehiclesCompleted(Me, New GetVehiclesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a job, with its nested waypoint array, to one vehicle of a company. The three
        ''' arguments are serialized in this order as children of the request element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.insightmobiledata.com/VehicleData.asmx/SendJob", RequestNamespace:="http://webservice.insightmobiledata.com/VehicleData.asmx", ResponseNamespace:="http://webservice.insightmobiledata.com/VehicleData.asmx", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SendJob(ByVal companyId As String, ByVal vehicleId As String, ByVal job As GPSJob) As String
            Dim results() As Object = Me.Invoke("SendJob", New Object() {companyId, vehicleId, job})
            ' The service answers with a single string, returned as is; a missing value comes back
            ' as Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Overload without user state; it forwards Nothing as the state.
        ''' </summary>
        Public Overloads Sub SendJobAsync(ByVal companyId As String, ByVal vehicleId As String, ByVal job As GPSJob)
            Me.SendJobAsync(companyId, vehicleId, job, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy callback setup as the other operations. Each operation has its own delegate,
        ''' so completions of different operations never cross.
        ''' </summary>
        Public Overloads Sub SendJobAsync(ByVal companyId As String, ByVal vehicleId As String, ByVal job As GPSJob, ByVal userState As Object)
            If (Me.SendJobOperationCompleted Is Nothing) Then
                Me.SendJobOperationCompleted = AddressOf Me.OnSendJobOperationCompleted
            End If
            Me.InvokeAsync("SendJob", New Object() {companyId, vehicleId, job}, Me.SendJobOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the completion in SendJobCompletedEventArgs; the string result stays unread until
        ''' a handler asks for it.
        ''' </summary>
        Private Sub OnSendJobOperationCompleted(ByVal arg As Object)
            If (Not (Me.SendJobCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SendJobCompleted(Me, New SendJobCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fetches messages for a company. The previous message id is passed to the service
        ''' unchanged; any filtering it implies happens remotely.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.insightmobiledata.com/VehicleData.asmx/GetMessages", RequestNamespace:="http://webservice.insightmobiledata.com/VehicleData.asmx", ResponseNamespace:="http://webservice.insightmobiledata.com/VehicleData.asmx", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetMessages(ByVal companyId As String, ByVal previousMessageId As String) As GPSMessage()
            Dim results() As Object = Me.Invoke("GetMessages", New Object() {companyId, previousMessageId})
            ' An empty or absent message list deserializes according to the XML serializer's rules
            ' and is passed back without any check.
            Return CType(results(0),GPSMessage())
        End Function
        
        ''' <summary>
        ''' Overload without user state, forwarding Nothing.
        ''' </summary>
        Public Overloads Sub GetMessagesAsync(ByVal companyId As String, ByVal previousMessageId As String)
            Me.GetMessagesAsync(companyId, previousMessageId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the message fetch without blocking; the shared callback is bound on first use.
        ''' </summary>
        Public Overloads Sub GetMessagesAsync(ByVal companyId As String, ByVal previousMessageId As String, ByVal userState As Object)
            If (Me.GetMessagesOperationCompleted Is Nothing) Then
                Me.GetMessagesOperationCompleted = AddressOf Me.OnGetMessagesOperationCompleted
            End If
            Me.InvokeAsync("GetMessages", New Object() {companyId, previousMessageId}, Me.GetMessagesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises GetMessagesCompleted only when a handler is attached; otherwise the fetched
        ''' messages are discarded.
        ''' </summary>
        Private Sub OnGetMessagesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetMessagesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetMessagesCompleted(Me, New GetMessagesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending asynchronous call that was started with this user state. That call
        ''' still completes through its callback with Cancelled set, and reading Result then throws.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Treats a URL as local only when its host is literally "localhost", in any letter case,
        ''' and its port is 1024 or higher. For example, localhost:8080 gives true, while plain
        ''' localhost on the default port 80 gives false.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing yields false before parsing; otherwise a relative or malformed string makes
            ' the Uri constructor throw.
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
    
    ''' <summary>
    ''' Vehicle position record read from GetVehicles responses. The XML serializer fills each
    ''' public read/write property from the matching element in the service namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://webservice.insightmobiledata.com/VehicleData.asmx")>  _
    Public Class GPSVehicle
        
        Private companyIdField As String
        
        Private vehicleIdField As String
        
        ''' <summary>
        ''' A Date cannot be Nothing, so a missing element leaves the type's default value.
        ''' </summary>
        Private locationTimeField As Date
        
        ''' <summary>
        ''' Stored exactly as received, with no range check on either coordinate.
        ''' </summary>
        Private latitudeField As Double
        
        Private longitudeField As Double
        
        ''' <summary>
        ''' Plain integers with no unit conversion; the values are whatever the service sent.
        ''' </summary>
        Private speedField As Integer
        
        Private directionField As Integer
        
        Public Property CompanyId() As String
            Get
                Return Me.companyIdField
            End Get
            Set
                Me.companyIdField = value
            End Set
        End Property
        
        Public Property VehicleId() As String
            Get
                Return Me.vehicleIdField
            End Get
            Set
                Me.vehicleIdField = value
            End Set
        End Property
        
        Public Property LocationTime() As Date
            Get
                Return Me.locationTimeField
            End Get
            Set
                Me.locationTimeField = value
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
        
        Public Property Longitude() As Double
            Get
                Return Me.longitudeField
            End Get
            Set
                Me.longitudeField = value
            End Set
        End Property
        
        Public Property Speed() As Integer
            Get
                Return Me.speedField
            End Get
            Set
                Me.speedField = value
            End Set
        End Property
        
        Public Property Direction() As Integer
            Get
                Return Me.directionField
            End Get
            Set
                Me.directionField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Message record returned by GetMessages, tying a vehicle to a job and its status at a point
    ''' in time.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://webservice.insightmobiledata.com/VehicleData.asmx")>  _
    Public Class GPSMessage
        
        Private companyIdField As String
        
        ''' <summary>
        ''' Kept as a string, so ids are compared or passed on as text, never as numbers.
        ''' </summary>
        Private messageIDField As String
        
        Private messageTimeField As Date
        
        Private vehicleIdField As String
        
        ''' <summary>
        ''' Status codes arrive as Short values, and nothing in this code maps them to names.
        ''' </summary>
        Private vehicleStatusField As Short
        
        Private jobIDField As String
        
        Private jobStatusField As Short
        
        ''' <summary>
        ''' Like MessageTime, a value type, so an absent ETA element yields the Date default rather
        ''' than Nothing.
        ''' </summary>
        Private eTAField As Date
        
        Private speedField As Integer
        
        Private directionField As Integer
        
        ''' <summary>
        ''' Free text from the service, passed through unchanged.
        ''' </summary>
        Private statusMessageField As String
        
        Public Property CompanyId() As String
            Get
                Return Me.companyIdField
            End Get
            Set
                Me.companyIdField = value
            End Set
        End Property
        
        Public Property MessageID() As String
            Get
                Return Me.messageIDField
            End Get
            Set
                Me.messageIDField = value
            End Set
        End Property
        
        Public Property MessageTime() As Date
            Get
                Return Me.messageTimeField
            End Get
            Set
                Me.messageTimeField = value
            End Set
        End Property
        
        Public Property VehicleId() As String
            Get
                Return Me.vehicleIdField
            End Get
            Set
                Me.vehicleIdField = value
            End Set
        End Property
        
        Public Property VehicleStatus() As Short
            Get
                Return Me.vehicleStatusField
            End Get
            Set
                Me.vehicleStatusField = value
            End Set
        End Property
        
        Public Property JobID() As String
            Get
                Return Me.jobIDField
            End Get
            Set
                Me.jobIDField = value
            End Set
        End Property
        
        Public Property JobStatus() As Short
            Get
                Return Me.jobStatusField
            End Get
            Set
                Me.jobStatusField = value
            End Set
        End Property
        
        Public Property ETA() As Date
            Get
                Return Me.eTAField
            End Get
            Set
                Me.eTAField = value
            End Set
        End Property
        
        Public Property Speed() As Integer
            Get
                Return Me.speedField
            End Get
            Set
                Me.speedField = value
            End Set
        End Property
        
        Public Property Direction() As Integer
            Get
                Return Me.directionField
            End Get
            Set
                Me.directionField = value
            End Set
        End Property
        
        Public Property StatusMessage() As String
            Get
                Return Me.statusMessageField
            End Get
            Set
                Me.statusMessageField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One named coordinate pair inside a job; serialized as part of the GPSJob waypoint array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://webservice.insightmobiledata.com/VehicleData.asmx")>  _
    Public Class gpsWaypoint
        
        Private waypointNameField As String
        
        Private latitudeField As Double
        
        Private longitudeField As Double
        
        Public Property WaypointName() As String
            Get
                Return Me.waypointNameField
            End Get
            Set
                Me.waypointNameField = value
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
        
        Public Property Longitude() As Double
            Get
                Return Me.longitudeField
            End Get
            Set
                Me.longitudeField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Job description sent by SendJob. All of it is serialized into the request, including the
    ''' waypoint list and address parts.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4927"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://webservice.insightmobiledata.com/VehicleData.asmx")>  _
    Public Class GPSJob
        
        Private jobIDField As String
        
        Private jobDescriptionField As String
        
        Private contactField As String
        
        Private contactPhoneField As String
        
        ''' <summary>
        ''' Array of waypoints; the setter stores the caller's array reference, so later changes to
        ''' that array show up in what is sent.
        ''' </summary>
        Private waypointsField() As gpsWaypoint
        
        Private addressField As String
        
        Private suiteField As String
        
        Private cityField As String
        
        ''' <summary>
        ''' Address parts are separate strings and are sent as given; none is validated here.
        ''' </summary>
        Private stateField As String
        
        Private postalCodeField As String
        
        Private countryField As String
        
        Public Property JobID() As String
            Get
                Return Me.jobIDField
            End Get
            Set
                Me.jobIDField = value
            End Set
        End Property
        
        Public Property JobDescription() As String
            Get
                Return Me.jobDescriptionField
            End Get
            Set
                Me.jobDescriptionField = value
            End Set
        End Property
        
        Public Property Contact() As String
            Get
                Return Me.contactField
            End Get
            Set
                Me.contactField = value
            End Set
        End Property
        
        Public Property ContactPhone() As String
            Get
                Return Me.contactPhoneField
            End Get
            Set
                Me.contactPhoneField = value
            End Set
        End Property
        
        Public Property Waypoints() As gpsWaypoint()
            Get
                Return Me.waypointsField
            End Get
            Set
                Me.waypointsField = value
            End Set
        End Property
        
        Public Property Address() As String
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
            End Set
        End Property
        
        Public Property Suite() As String
            Get
                Return Me.suiteField
            End Get
            Set
                Me.suiteField = value
            End Set
        End Property
        
        Public Property City() As String
            Get
                Return Me.cityField
            End Get
            Set
                Me.cityField = value
            End Set
        End Property
        
        Public Property State() As String
            Get
                Return Me.stateField
            End Get
            Set
                Me.stateField = value
            End Set
        End Property
        
        Public Property PostalCode() As String
            Get
                Return Me.postalCodeField
            End Get
            Set
                Me.postalCodeField = value
            End Set
        End Property
        
        Public Property Country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Typed completion data for GetVehiclesAsync, created only by this assembly's completion
    ''' callback.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Class GetVehiclesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw return values from InvokeCompletedEventArgs; element 0 holds the vehicle array.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As GPSVehicle()
            Get
                ' Throws if the call failed or was cancelled, so Result is only readable after a
                ' success.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),GPSVehicle())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for SendJobAsync; Result is the service's string reply.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Class SendJobCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Reached only after the error and cancellation checks pass; the reply is then
                ' cast to String.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion data for GetMessagesAsync, built the same way as the other two.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Class GetMessagesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As GPSMessage()
            Get
                ' Reading Result on a failed call rethrows the stored error wrapped in
                ' TargetInvocationException.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),GPSMessage())
            End Get
        End Property
    End Class
    
End Namespace

Namespace wsInsight
    
    ''' <summary>
    ''' Handler signatures for the three completion events; sender is the VehicleData instance that
    ''' ran the call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetMessagesCompletedEventHandler(ByVal sender As Object, ByVal e As GetMessagesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetVehiclesCompletedEventHandler(ByVal sender As Object, ByVal e As GetVehiclesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub SendJobCompletedEventHandler(ByVal sender As Object, ByVal e As SendJobCompletedEventArgs)
    
End Namespace
