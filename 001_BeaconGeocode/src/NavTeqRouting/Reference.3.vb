Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace NavTeqRouting
    
    <System.Xml.Serialization.SoapTypeAttribute(Namespace:="urn:Map24Routing"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class LinkInfoRequest
        
        ''' <summary>
        ''' Request for information about the road link at one coordinate. Each public property
        ''' becomes a SOAP element named after the property, in the namespace given by SoapType.
        ''' Renaming a property therefore changes what the service receives. Because the class is
        ''' Serializable, runtime serializers can also store the private fields by name, so renaming
        ''' a field breaks data saved that way. DebuggerStepThrough makes step-into pass over these
        ''' accessors.
        ''' </summary>
        Private coordinateField As Coordinate
        
        ''' <summary>
        ''' MaxRoadType is written only when MaxRoadTypeSpecified is True, because XmlSerializer
        ''' checks the Specified member before it writes the value. For example, setting MaxRoadType
        ''' = 3 while the flag stays False leaves the element out of the request entirely.
        ''' </summary>
        Private maxRoadTypeField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' This flag starts False, so a new request sends no road-type limit until a caller sets
        ''' the flag as well as the value.
        ''' </summary>
        Private maxRoadTypeFieldSpecified As Boolean
        
        ''' <summary>
        ''' A Nothing array is written as a nil element, and a zero-length array is written as an
        ''' array with no members. The getter returns the stored array itself, so editing its items
        ''' after assignment changes what is sent.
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
                ' With the flag True and the value Nothing, IsNullable makes the serializer write
                ' a nil element instead of skipping it. So "flag True, value Nothing" and "flag
                ' False" reach the service as two different messages.
                Me.maxRoadTypeField = value
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property MaxRoadTypeSpecified() As Boolean
            Get
                ' SoapIgnore keeps this flag itself off the wire. It only decides whether
                ' MaxRoadType is written. On reading, the serializer sets it only when the element
                ' is present.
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
        ''' Response to a travel-range calculation: the start point, the bound that was used, and
        ''' the boundary shape. Every member is nullable, so any of them can read as Nothing when
        ''' the service sends nil or leaves the element out. Test each one before use.
        ''' </summary>
        Private responseHeaderField As ResponseHeader
        
        Private startField As Coordinate
        
        ''' <summary>
        ''' After reading, check TravelTimeSpecified before trusting TravelTime. The serializer sets
        ''' the flag only when it actually reads the element, so a False flag means the service sent
        ''' no time at all.
        ''' </summary>
        Private travelTimeField As System.Nullable(Of Integer)
        
        Private travelTimeFieldSpecified As Boolean
        
        ''' <summary>
        ''' Like TravelTime, TravelDistance has its own flag. Either, both or neither may be present
        ''' in a given response.
        ''' </summary>
        Private travelDistanceField As System.Nullable(Of Integer)
        
        Private travelDistanceFieldSpecified As Boolean
        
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
        ''' Request for a travel-range calculation from Start. TravelTime and TravelDistance are
        ''' each sent only when their own Specified flag is True. If both flags stay False, no bound
        ''' is transmitted, whatever values the properties hold.
        ''' </summary>
        Private startField As Coordinate
        
        Private travelTimeField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' This flag must be set to True alongside TravelTime, otherwise the time bound is silently
        ''' dropped from the request.
        ''' </summary>
        Private travelTimeFieldSpecified As Boolean
        
        Private travelDistanceField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Setting TravelDistance does not set this flag, so set it to True explicitly for the
        ''' distance to be sent.
        ''' </summary>
        Private travelDistanceFieldSpecified As Boolean
        
        ''' <summary>
        ''' Properties is sent as nil when Nothing. The stored array is returned by reference, not
        ''' copied.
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
        ''' Response carrying the shape of the route named by RouteID. It has the same members as
        ''' FetchRouteLinksResponse but is a separate SOAP type. One cannot be assigned or cast to
        ''' the other, and code handling both must be written for each.
        ''' </summary>
        Private responseHeaderField As ResponseHeader
        
        Private routeIDField As String
        
        ''' <summary>
        ''' Coordinates and MapCoordinates are separate elements, and either can be Nothing
        ''' independently of the other.
        ''' </summary>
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
    Partial Public Class FetchRouteShapeRequest
        
        ''' <summary>
        ''' RouteID is the only route selector in this request. When it is Nothing it goes out as a
        ''' nil element rather than being left out.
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
        ''' Response carrying the links of the route named by RouteID. It matches
        ''' FetchRouteShapeResponse member for member but is a distinct type on the wire and in
        ''' code.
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
        ''' RouteID is sent as nil when Nothing, because of IsNullable on the property.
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
        ''' Route reads as Nothing when the service returns nil, so check it before reaching into
        ''' Segments or Vias.
        ''' </summary>
        Private responseHeaderField As ResponseHeader
        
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
        ''' A calculated route: endpoints, via points, segments and totals. Reference members may
        ''' each be Nothing.
        ''' </summary>
        Private startField As Coordinate
        
        ''' <summary>
        ''' Vias and Segments are returned as the stored arrays, not copies. Each reads as Nothing
        ''' when the element is nil or absent, so test for Nothing before looping over them.
        ''' </summary>
        Private viasField() As RouteViaPoint
        
        Private destinationField As Coordinate
        
        Private segmentsField() As RouteSegment
        
        Private routeIDField As String
        
        ''' <summary>
        ''' TotalLength and TotalTime are plain Integers with no Specified flag, so they are always
        ''' written. On reading, they stay 0 when the element is missing, which means a 0 here
        ''' cannot be told apart from an absent value.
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
        ''' A via point on a route. Longitude and Latitude are Doubles with no Specified flag, so
        ''' they are always serialized. A via point created without coordinates is sent as 0, 0
        ''' rather than being omitted.
        ''' </summary>
        Private longitudeField As Double
        
        Private latitudeField As Double
        
        ''' <summary>
        ''' Street is nullable and goes out as nil when Nothing. The coordinates are written either
        ''' way.
        ''' </summary>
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
        ''' One leg of a route. The plain value members (SegmentLength, Time, Via) are always
        ''' written and default to 0 or False. The nullable members with Specified flags are written
        ''' only when their flag is True.
        ''' </summary>
        Private startField As Coordinate
        
        ''' <summary>
        ''' SegmentLength and Time have no Specified flag. Reading a segment whose element is
        ''' missing leaves them at 0, with nothing to mark them as absent.
        ''' </summary>
        Private segmentLengthField As Integer
        
        Private timeField As Integer
        
        ''' <summary>
        ''' Direction holds a nested object with its own Hint and Value, not a bare number. It reads
        ''' as Nothing when sent as nil.
        ''' </summary>
        Private directionField As RouteSegmentDirectionHint
        
        Private streetNameField As String
        
        Private streetNumberField As String
        
        ''' <summary>
        ''' Use StreetClassSpecified, not just the value, to tell whether the service sent a street
        ''' class. The flag is set only when the element is read.
        ''' </summary>
        Private streetClassField As System.Nullable(Of RouteSegmentStreetClass)
        
        Private streetClassFieldSpecified As Boolean
        
        Private cityField As String
        
        Private cityDistrictField As String
        
        Private countryField As String
        
        Private signPostField As String
        
        Private freewayExitField As String
        
        ''' <summary>
        ''' ExitNumber and RoundaboutExitNumber each have their own flag. Setting one flag does not
        ''' affect whether the other value is written or read.
        ''' </summary>
        Private exitNumberField As System.Nullable(Of Integer)
        
        Private exitNumberFieldSpecified As Boolean
        
        ''' <summary>
        ''' Descriptions, TMCHints and Properties are arrays that read as Nothing when nil or
        ''' absent. The getters return the stored arrays themselves.
        ''' </summary>
        Private descriptionsField() As RouteSegmentDescription
        
        ''' <summary>
        ''' Via is a plain Boolean with no Specified flag. It is always written, and a missing
        ''' element reads back as False.
        ''' </summary>
        Private viaField As Boolean
        
        Private coordinatesField As CoordinatesArray
        
        Private roundaboutExitNumberField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' This flag starts False, so RoundaboutExitNumber is left out of serialized output unless
        ''' the flag is set.
        ''' </summary>
        Private roundaboutExitNumberFieldSpecified As Boolean
        
        Private tMCHintsField() As RouteSegmentTMCHint
        
        Private propertiesField() As [Property]
        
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
        ''' Direction hint for a segment. Value is a plain Integer and is always written, defaulting
        ''' to 0, even when Hint is Nothing. A hint object therefore always carries a number.
        ''' </summary>
        Private hintField As String
        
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
        ''' One description line for a segment. Text and Coordinate are both nullable, so either may
        ''' read as Nothing independently of the other.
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
        ''' Traffic hint for part of a segment. Length is a plain Integer that is always written and
        ''' reads 0 when absent. Code is nullable and goes out as nil when Nothing.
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
        ''' Request for a previously identified route, keyed by RouteID.
        ''' </summary>
        Private routeIDField As String
        
        ''' <summary>
        ''' SpeedClassification has no Specified flag, so the serializer writes it on every request.
        ''' </summary>
        Private speedClassificationField As RoutingRequestSpeedClassification
        
        ''' <summary>
        ''' IgnoreWaypoints and LoadTMCs are plain Booleans with no Specified flag, so both are
        ''' always sent. A new request asks for False on each unless changed, and there is no way to
        ''' leave either element out.
        ''' </summary>
        Private ignoreWaypointsField As Boolean
        
        Private loadTMCsField As Boolean
        
        ''' <summary>
        ''' DescriptionLanguage and RoutingServiceID are sent as nil when Nothing, not omitted.
        ''' </summary>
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
        ''' SoapType maps this class to the wire type name "GeocodedAddress.Alternative". A VB
        ''' identifier cannot contain that dot, which is why the class name differs. Keep the
        ''' TypeName setting if the class is renamed, or the type no longer matches what the service
        ''' sends.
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
        ''' Quality is present only when QualitySpecified is True. The serializer sets the flag on
        ''' reading only when the element is there, so test the flag before using Quality.
        ''' </summary>
        Private qualityField As System.Nullable(Of GeocodedAddressQuality)
        
        Private qualityFieldSpecified As Boolean
        
        ''' <summary>
        ''' Similarity is a plain Single with no Specified flag. It is always written and reads 0
        ''' when the element is missing, so a 0 does not prove the service sent a score.
        ''' </summary>
        Private similarityField As Single
        
        ''' <summary>
        ''' Coordinate reads as Nothing when sent as nil, even if the address fields are filled in.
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
        ''' An address returned by the service, plus optional alternative candidates. It has the
        ''' same address fields as GeocodedAddressAlternative but no Quality, Similarity or
        ''' Coordinate. Those are found only on the alternatives.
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
        ''' Alternatives reads as Nothing when nil or absent, so test for Nothing before looping.
        ''' The getter returns the stored array itself.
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
        ''' Response to a route calculation. StartAddress, DestinationAddress, ViaAddresses and
        ''' Route are all nullable and can each be Nothing independently, so check each one
        ''' separately.
        ''' </summary>
        Private responseHeaderField As ResponseHeader
        
        Private startAddressField As GeocodedAddress
        
        Private destinationAddressField As GeocodedAddress
        
        ''' <summary>
        ''' ViaAddresses is an array of GeocodedAddress, each of which can carry its own
        ''' Alternatives. It reads as Nothing when the element is nil or absent.
        ''' </summary>
        Private viaAddressesField() As GeocodedAddress
        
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
