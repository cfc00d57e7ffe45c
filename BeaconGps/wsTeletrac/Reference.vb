' Defines XML-serializable record types for a gateway response, plus completion-event argument
' classes that hand a deserialized response to event handlers. TResponse is the root record: it
' holds six optional arrays of child records, and each array maps to a repeated element in the
' namespace given by the XmlType attributes. TLandmarks, TVehicles and TMessageEvents extend
' TAddress, so their serialized form also carries whatever TAddress declares. Every
' CompletedEventArgs class follows one pattern: a Friend constructor stores the results array with
' the error, cancellation flag and user state, and Result checks for error or cancellation before
' casting the first result to TResponse. The record classes hold no logic, so any parsing or
' checking of their string fields falls to the code that reads them.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsTeletrac
    
    ''' <summary>
    ''' Root response record. XmlSerializer reads and writes it through its public read-write
    ''' properties. Each array property fixes its element name with XmlElement, so the property
    ''' names could change without affecting the XML, but the attribute strings could not.
    ''' Serializable also lets the object pass through runtime serialization, which works on the
    ''' private fields.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://xmlgateway.teletrac.net/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(false)>  _
    Public Class TResponse
        
        ''' <summary>
        ''' None of the six backing arrays is initialised, so on a new TResponse every collection is
        ''' Nothing; a handler that iterates, for example, Vehicle must test for Nothing first.
        ''' </summary>
        Private landmarkField() As TLandmarks
        
        Private vehicleField() As TVehicles
        
        Private statusField() As TStatus
        
        Private cannedMessageField() As TCannedMessages
        
        Private serverAckField() As TServerAck
        
        Private messageEventsField() As TMessageEvents
        
        ''' <summary>
        ''' XmlElement on an array, with no XmlArray wrapper, means the items appear as repeated
        ''' Landmark elements directly under the response; three landmarks become three consecutive
        ''' Landmark siblings, and the serializer builds this array from them.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Landmark")>  _
        Public Property Landmark() As TLandmarks()
            Get
                ' Returns the stored array itself, so a caller that replaces an element changes
                ' the response held here as well.
                Return Me.landmarkField
            End Get
            Set
                ' Keeps the caller's array reference; later edits to that array show through this
                ' property.
                Me.landmarkField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Repeated Vehicle elements map to this array of TVehicles, with the same flat layout as
        ''' Landmark.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Vehicle")>  _
        Public Property Vehicle() As TVehicles()
            Get
                Return Me.vehicleField
            End Get
            Set
                Me.vehicleField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing here ties these entries to the StatusAbbr values on TVehicles or TMessageEvents;
        ''' those are independent strings.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Status")>  _
        Public Property Status() As TStatus()
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The element name is singular and the type name plural, so only this attribute string
        ''' decides which elements fill the array.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("CannedMessage")>  _
        Public Property CannedMessage() As TCannedMessages()
            Get
                Return Me.cannedMessageField
            End Get
            Set
                Me.cannedMessageField = value
            End Set
        End Property
        
        ''' <summary>
        ''' ServerAck is an array, so a response can carry zero or more acknowledgements; code that
        ''' reads the first one must check that the array is not Nothing and has a length of at
        ''' least 1.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("ServerAck")>  _
        Public Property ServerAck() As TServerAck()
            Get
                Return Me.serverAckField
            End Get
            Set
                Me.serverAckField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Here the element name is plural, MessageEvents, unlike the singular names on the other
        ''' arrays; the XML must use it exactly as written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("MessageEvents")>  _
        Public Property MessageEvents() As TMessageEvents()
            Get
                Return Me.messageEventsField
            End Get
            Set
                Me.messageEventsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Landmark record. Its own properties carry no XmlElement attribute, so each is serialized as
    ''' an element named exactly after the property, in the namespace set on the class; renaming a
    ''' property therefore changes the XML it reads and writes. Members inherited from TAddress are
    ''' serialized together with these.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://xmlgateway.teletrac.net/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(false)>  _
    Public Class TLandmarks
        Inherits TAddress
        
        ''' <summary>
        ''' String fields stay Nothing, not empty, when their elements are absent from the XML.
        ''' </summary>
        Private landmarkNameField As String
        
        Private landmarkGroupNameField As String
        
        ''' <summary>
        ''' Latitude and Longitude are Double value types, so a landmark whose XML omits them keeps
        ''' 0.0, which cannot be told apart from a real zero coordinate.
        ''' </summary>
        Private latitudeField As Double
        
        Private longitudeField As Double
        
        Private crossStreetNameField As String
        
        Private phoneNumberField As String
        
        ''' <summary>
        ''' Radius is a Double with no unit stated and no range check; zero or negative values are
        ''' stored as given.
        ''' </summary>
        Private radiusField As Double
        
        ''' <summary>
        ''' Integer stored as received; it is 0 when the element is absent.
        ''' </summary>
        Private landmarkIconField As Integer
        
        Public Property LandmarkName() As String
            Get
                Return Me.landmarkNameField
            End Get
            Set
                Me.landmarkNameField = value
            End Set
        End Property
        
        Public Property LandmarkGroupName() As String
            Get
                Return Me.landmarkGroupNameField
            End Get
            Set
                Me.landmarkGroupNameField = value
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
        
        Public Property CrossStreetName() As String
            Get
                Return Me.crossStreetNameField
            End Get
            Set
                Me.crossStreetNameField = value
            End Set
        End Property
        
        Public Property PhoneNumber() As String
            Get
                Return Me.phoneNumberField
            End Get
            Set
                Me.phoneNumberField = value
            End Set
        End Property
        
        Public Property Radius() As Double
            Get
                Return Me.radiusField
            End Get
            Set
                Me.radiusField = value
            End Set
        End Property
        
        Public Property LandmarkIcon() As Integer
            Get
                Return Me.landmarkIconField
            End Get
            Set
                Me.landmarkIconField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Acknowledgement record. All three members are strings, including the success indicator and
    ''' the server time, so deserialization does no parsing and a malformed value cannot make it
    ''' fail; the code that reads the record interprets the values.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://xmlgateway.teletrac.net/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(false)>  _
    Public Class TServerAck
        
        Private ackSuccessField As String
        
        Private ackNameField As String
        
        Private serverDateTimeField As String
        
        ''' <summary>
        ''' AckSuccess is text, not Boolean, and this class does not fix its spelling, so convert or
        ''' compare it deliberately where it is read.
        ''' </summary>
        Public Property AckSuccess() As String
            Get
                Return Me.ackSuccessField
            End Get
            Set
                Me.ackSuccessField = value
            End Set
        End Property
        
        Public Property AckName() As String
            Get
                Return Me.ackNameField
            End Get
            Set
                Me.ackNameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Server time is kept as raw text; turning it into a DateTime needs an explicit format and
        ''' culture at the point of use.
        ''' </summary>
        Public Property ServerDateTime() As String
            Get
                Return Me.serverDateTimeField
            End Get
            Set
                Me.serverDateTimeField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Canned message definition: a command string, an integer identifier and the definition text.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://xmlgateway.teletrac.net/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(false)>  _
    Public Class TCannedMessages
        
        Private messageCommandField As String
        
        ''' <summary>
        ''' MessageId is an Integer, so 0 is both its default when the element is missing and a
        ''' possible real identifier.
        ''' </summary>
        Private messageIdField As Integer
        
        Private messageDefinitionField As String
        
        Public Property MessageCommand() As String
            Get
                Return Me.messageCommandField
            End Get
            Set
                Me.messageCommandField = value
            End Set
        End Property
        
        Public Property MessageId() As Integer
            Get
                Return Me.messageIdField
            End Get
            Set
                Me.messageIdField = value
            End Set
        End Property
        
        Public Property MessageDefinition() As String
            Get
                Return Me.messageDefinitionField
            End Get
            Set
                Me.messageDefinitionField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Status definition that pairs a short abbreviation with its descriptive text; both are
    ''' strings and stay Nothing when absent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://xmlgateway.teletrac.net/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(false)>  _
    Public Class TStatus
        
        Private statusAbbrField As String
        
        Private statusDefinitionField As String
        
        Public Property StatusAbbr() As String
            Get
                Return Me.statusAbbrField
            End Get
            Set
                Me.statusAbbrField = value
            End Set
        End Property
        
        Public Property StatusDefinition() As String
            Get
                Return Me.statusDefinitionField
            End Get
            Set
                Me.statusDefinitionField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Vehicle record built on TAddress, with a name, a status abbreviation, an event time kept as
    ''' text and a coordinate pair.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://xmlgateway.teletrac.net/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(false)>  _
    Public Class TVehicles
        Inherits TAddress
        
        Private vehicleNameField As String
        
        Private statusAbbrField As String
        
        ''' <summary>
        ''' Like ServerDateTime on TServerAck, EventDateTime holds unparsed text from the XML.
        ''' </summary>
        Private eventDateTimeField As String
        
        ''' <summary>
        ''' Coordinates default to 0.0 when their elements are missing.
        ''' </summary>
        Private latitudeField As Double
        
        Private longitudeField As Double
        
        Public Property VehicleName() As String
            Get
                Return Me.vehicleNameField
            End Get
            Set
                Me.vehicleNameField = value
            End Set
        End Property
        
        Public Property StatusAbbr() As String
            Get
                Return Me.statusAbbrField
            End Get
            Set
                Me.statusAbbrField = value
            End Set
        End Property
        
        Public Property EventDateTime() As String
            Get
                Return Me.eventDateTimeField
            End Get
            Set
                Me.eventDateTimeField = value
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
    ''' Message event record, the widest type here, also inheriting TAddress. It repeats the vehicle
    ''' fields (name, status abbreviation, event time, coordinates) and adds message, condition,
    ''' speed and heading details, so each event carries its own location without a lookup in the
    ''' Vehicle array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://xmlgateway.teletrac.net/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(false)>  _
    Public Class TMessageEvents
        Inherits TAddress
        
        Private messageCommandField As String
        
        Private vehicleNameField As String
        
        ''' <summary>
        ''' The property is MessageID with a capital D, while TCannedMessages uses MessageId; XML
        ''' element names are case-sensitive and follow the property names, so the two classes
        ''' expect differently cased elements.
        ''' </summary>
        Private messageIDField As Integer
        
        Private messageDataField As String
        
        ''' <summary>
        ''' ConditionID and ConditionName arrive as separate elements, and nothing here checks that
        ''' they agree.
        ''' </summary>
        Private conditionIDField As Integer
        
        Private conditionNameField As String
        
        Private statusAbbrField As String
        
        Private eventDateTimeField As String
        
        Private latitudeField As Double
        
        Private longitudeField As Double
        
        Private crossStreetNameField As String
        
        ''' <summary>
        ''' Speed is a Double and Heading a String, so a heading may be any text; neither value is
        ''' range-checked.
        ''' </summary>
        Private speedField As Double
        
        Private headingField As String
        
        ''' <summary>
        ''' Integer stored as received; it is 0 when the element is absent.
        ''' </summary>
        Private requestedField As Integer
        
        Public Property MessageCommand() As String
            Get
                Return Me.messageCommandField
            End Get
            Set
                Me.messageCommandField = value
            End Set
        End Property
        
        Public Property VehicleName() As String
            Get
                Return Me.vehicleNameField
            End Get
            Set
                Me.vehicleNameField = value
            End Set
        End Property
        
        Public Property MessageID() As Integer
            Get
                Return Me.messageIDField
            End Get
            Set
                Me.messageIDField = value
            End Set
        End Property
        
        Public Property MessageData() As String
            Get
                Return Me.messageDataField
            End Get
            Set
                Me.messageDataField = value
            End Set
        End Property
        
        Public Property ConditionID() As Integer
            Get
                Return Me.conditionIDField
            End Get
            Set
                Me.conditionIDField = value
            End Set
        End Property
        
        Public Property ConditionName() As String
            Get
                Return Me.conditionNameField
            End Get
            Set
                Me.conditionNameField = value
            End Set
        End Property
        
        Public Property StatusAbbr() As String
            Get
                Return Me.statusAbbrField
            End Get
            Set
                Me.statusAbbrField = value
            End Set
        End Property
        
        Public Property EventDateTime() As String
            Get
                Return Me.eventDateTimeField
            End Get
            Set
                Me.eventDateTimeField = value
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
        
        Public Property CrossStreetName() As String
            Get
                Return Me.crossStreetNameField
            End Get
            Set
                Me.crossStreetNameField = value
            End Set
        End Property
        
        Public Property Speed() As Double
            Get
                Return Me.speedField
            End Get
            Set
                Me.speedField = value
            End Set
        End Property
        
        Public Property Heading() As String
            Get
                Return Me.headingField
            End Get
            Set
                Me.headingField = value
            End Set
        End Property
        
        Public Property Requested() As Integer
            Get
                Return Me.requestedField
            End Get
            Set
                Me.requestedField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries the outcome of an asynchronous landmark-definitions call to its handler. The
    ''' constructor is Friend, so only code in this assembly creates it. Handlers read Error,
    ''' Cancelled and UserState from the base class and the response from Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(false)>  _
    Public Class GetLandmarkDefinitionsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Raw return values of the call; Result reads element 0 as the TResponse.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Passes error, cancellation and caller state to AsyncCompletedEventArgs and keeps a
        ''' reference to the results array.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TResponse
            Get
                ' Throws before touching results when the call failed or was cancelled. The base
                ' method raises a TargetInvocationException wrapping Error if one is set, or an
                ' InvalidOperationException if Cancelled is true. This stops a handler from
                ' treating a missing result as valid.
                Me.RaiseExceptionIfNecessary
                ' CType on element 0: Nothing yields Nothing, and an object of another type throws
                ' InvalidCastException; a Nothing or empty results array throws before the cast.
                Return CType(Me.results(0),TResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same pattern as GetLandmarkDefinitionsCompletedEventArgs, for the add-landmark call; its
    ''' reply is read through the same TResponse root record.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(false)>  _
    Public Class AddLandmarkCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TResponse
            Get
                ' Checks for error or cancellation first, so a failed add surfaces here as an
                ' exception instead of a Nothing result.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for clearing one landmark; the reply is again read as a TResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(false)>  _
    Public Class ClearLandmarkCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TResponse
            Get
                ' The order matters: swapping these two lines would let a failed or cancelled call
                ' reach the cast, turning the real error into a cast or null-reference exception.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for clearing all landmarks, built and read like the other classes here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(false)>  _
    Public Class ClearAllLandmarksCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for a locate request; Result gives the TResponse, and its arrays should
    ''' be tested for Nothing before use.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(false)>  _
    Public Class SendLocateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for sending an outbound message; Result follows the same
    ''' check-then-cast order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(false)>  _
    Public Class SendOutboundMessageCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for fetching message events; Result returns the whole TResponse, not
    ''' just its MessageEvents array, so handlers pick out that array themselves.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(false)>  _
    Public Class GetMessageEventsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same result shape as GetMessageEventsCompletedEventArgs; only the class differs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(false)>  _
    Public Class GetMessageEventsByVehiclesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for a vehicle status change, returning a TResponse like the rest.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(false)>  _
    Public Class ChangeVehicleStatusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for status definitions; the TStatus items from the reply deserialize
    ''' into the Status array of Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(false)>  _
    Public Class GetStatusDefinitionsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for inbound canned message definitions; TCannedMessages items land in
    ''' the CannedMessage array of the TResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(false)>  _
    Public Class GetInboundCannedMessageDefinitionsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Outbound counterpart of the previous class, with the same CannedMessage array holding the
    ''' definitions.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(false)>  _
    Public Class GetOutboundCannedMessageDefinitionsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for the vehicle-names call, again returning the full TResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(false)>  _
    Public Class GetVehicleNamesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion arguments for the vehicles call; vehicle records arrive in the Vehicle array of
    ''' Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(false)>  _
    Public Class GetVehiclesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As TResponse
            Get
                ' These Result implementations are all written out separately and share no base
                ' beyond AsyncCompletedEventArgs, so changing how results are checked or cast
                ' means editing every one of these classes.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),TResponse)
            End Get
        End Property
    End Class
    
End Namespace
