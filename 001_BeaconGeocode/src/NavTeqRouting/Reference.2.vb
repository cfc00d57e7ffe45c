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
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class CalculateRouteTimeRequest
        
        ''' <summary>
        ''' Request body for a route time calculation. The SoapType namespace on the class must
        ''' match the service's "urn:Map24Routing", and each property name becomes its element name,
        ''' so renaming either changes the message the service receives.
        ''' </summary>
        Private routeChainField As String
        
        ''' <summary>
        ''' An array with no check on length or duplicate names. A null array goes out as a nil
        ''' element because of IsNullable below.
        ''' </summary>
        Private routeConstraintNamesField() As String
        
        Private routingServiceIDField As String
        
        ''' <summary>
        ''' The getter hands back the stored array itself, not a copy. Changing its items after
        ''' assignment changes what this request will send.
        ''' </summary>
        Private requestPropertiesField() As [Property]
        
        ''' <summary>
        ''' IsNullable:=true makes a Nothing value travel as an element marked nil, not as a missing
        ''' element. Every member in these types with this setting behaves the same way.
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
        ''' The class name is bracketed only because Property is a Visual Basic keyword. The SOAP
        ''' type name is still Property.
        ''' </summary>
        Private keyField As String
        
        ''' <summary>
        ''' Key and Value are independent nullable strings. Nothing here requires a key, and nothing
        ''' stops two Property items in one array from sharing a key.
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
        ''' Reply to a re-route call, holding the header, totals, shapes in two coordinate systems
        ''' and a CalculateRouteRequest.
        ''' </summary>
        Private responseHeaderField As ResponseHeader
        
        ''' <summary>
        ''' TotalLength and TotalTime are plain Integers, so they are always written. When reading,
        ''' a missing element leaves 0, which cannot be told apart from a real zero. Their units are
        ''' not stated in this type.
        ''' </summary>
        Private totalLengthField As Integer
        
        Private totalTimeField As Integer
        
        Private shapesField As CoordinatesArray
        
        ''' <summary>
        ''' PixelShapes uses X/Y strings (MapCoordinatesArray), while Shapes uses
        ''' longitude/latitude/elevation strings (CoordinatesArray). The two are separate members,
        ''' and nothing here keeps them in step.
        ''' </summary>
        Private pixelShapesField As MapCoordinatesArray
        
        ''' <summary>
        ''' Typed as the request class CalculateRouteRequest, so all of that class's optional-member
        ''' rules also apply to this nested copy.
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
        ''' Header returned with a response. All members are nullable strings plus one array, so any
        ''' of them may be Nothing after reading.
        ''' </summary>
        Private map24IDField As String
        
        Private clientIDField As String
        
        Private requestIDField As String
        
        Private responseIDField As String
        
        ''' <summary>
        ''' Despite the member name, this is an array of pairs, not a hashtable. Key uniqueness and
        ''' order are whatever the message holds.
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
        ''' Each axis comes as a single string, not as a numeric array. Splitting and converting it
        ''' is left to the caller, and nothing here checks that the three strings describe the same
        ''' number of points.
        ''' </summary>
        Private longitudesField As String
        
        Private latitudesField As String
        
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
        ''' Screen-style coordinates carried as two strings. As with CoordinatesArray, parsing and
        ''' the pairing of X with Y are up to the caller.
        ''' </summary>
        Private xField As String
        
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
        ''' Full route request. Value-type members without a Nullable wrapper
        ''' (MaxNoOfGeocodeAlternatives, IgnoreWaypoints, IgnoreDescription, LoadTMCs) are always
        ''' sent, so a new instance sends 0 and False, not "unset".
        ''' </summary>
        Private maxNoOfGeocodeAlternativesField As Integer
        
        ''' <summary>
        ''' Optional value members use a Nullable(Of T) field plus a matching ...Specified Boolean.
        ''' Both must be set for a value to be sent: for example, CalculationMode = Fastest with
        ''' CalculationModeSpecified left False is left out of the message.
        ''' </summary>
        Private calculationModeField As System.Nullable(Of RouteCalculationMode)
        
        ''' <summary>
        ''' False by default, so a fresh request omits CalculationMode no matter what the Nullable
        ''' field holds. When reading, the serializer sets this to True only if the element was
        ''' present.
        ''' </summary>
        Private calculationModeFieldSpecified As Boolean
        
        ''' <summary>
        ''' Same rule as CalculationMode: VehicleTypeSpecified must be True for VehicleType to be
        ''' sent.
        ''' </summary>
        Private vehicleTypeField As System.Nullable(Of RoutingRequestVehicleType)
        
        Private vehicleTypeFieldSpecified As Boolean
        
        ''' <summary>
        ''' A class reference, not a Nullable value, so it has no Specified flag. Leaving it Nothing
        ''' sends a nil element.
        ''' </summary>
        Private speedClassificationField As RoutingRequestSpeedClassification
        
        Private ignoreWaypointsField As Boolean
        
        Private ignoreDescriptionField As Boolean
        
        ''' <summary>
        ''' A free string. No format or allowed values are checked here.
        ''' </summary>
        Private descriptionLanguageField As String
        
        ''' <summary>
        ''' Start and Destination each hold an optional Address and an optional Coordinate. This
        ''' type does not require either one to be filled.
        ''' </summary>
        Private startField As CoordinateAndAddress
        
        Private destinationField As CoordinateAndAddress
        
        ''' <summary>
        ''' Start and destination can also be given as Long location IDs, each with its own
        ''' Specified flag. Nothing here stops both an ID and a Start/Destination object being sent.
        ''' </summary>
        Private startLocationIDField As System.Nullable(Of Long)
        
        Private startLocationIDFieldSpecified As Boolean
        
        Private destinationLocationIDField As System.Nullable(Of Long)
        
        Private destinationLocationIDFieldSpecified As Boolean
        
        ''' <summary>
        ''' Via points are sent in array order. A null array goes out as nil, and an empty array
        ''' goes out as an empty one.
        ''' </summary>
        Private viaPointsField() As CalculateRouteRequestViaPoint
        
        Private loadTMCsField As Boolean
        
        ''' <summary>
        ''' Nullable string. Nothing here validates it, and a Nothing value is written as nil.
        ''' </summary>
        Private routingServiceIDField As String
        
        ''' <summary>
        ''' MinQualityOfGeocodeResults follows the Nullable-plus-Specified rule. Setting only the
        ''' value sends nothing.
        ''' </summary>
        Private minQualityOfGeocodeResultsField As System.Nullable(Of GeocodedAddressQuality)
        
        Private minQualityOfGeocodeResultsFieldSpecified As Boolean
        
        ''' <summary>
        ''' Open key/value extension list, with the same sharing and duplicate rules as the other
        ''' Property arrays.
        ''' </summary>
        Private propertiesField() As [Property]
        
        ''' <summary>
        ''' Always serialized, so 0 is sent when never assigned. No range is enforced on this side.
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
        ''' SoapIgnore keeps this flag out of the message. It only tells the serializer whether to
        ''' write CalculationMode.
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
        
        ''' <summary>
        ''' Controls only whether VehicleType is written. The flag itself is never sent.
        ''' </summary>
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
        
        ''' <summary>
        ''' Controls only whether StartLocationID is written. An ID of 0 with this flag True is
        ''' still sent as 0.
        ''' </summary>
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
        
        ''' <summary>
        ''' Controls only whether DestinationLocationID is written.
        ''' </summary>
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
        
        ''' <summary>
        ''' Controls only whether MinQualityOfGeocodeResults is written.
        ''' </summary>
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
        ''' Four plain Integers, all always sent. A new instance sends 0 for each road class, and no
        ''' range or unit is enforced here.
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
        ''' Pairs an address with a coordinate. Both are nullable and independent, so a message may
        ''' carry one, both or neither.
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
        ''' Every part of the address is a nullable string, so numbers such as ZIP or HouseNo keep
        ''' leading zeros and letter suffixes exactly as given.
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
        ''' Plain Doubles, always written. A Coordinate created without values sends longitude 0 and
        ''' latitude 0, not an empty point, and no range check is applied.
        ''' </summary>
        Private longitudeField As Double
        
        Private latitudeField As Double
        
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
        ''' TypeName maps this class to the wire type "CalculateRouteRequest.ViaPoint". The class
        ''' name can change, but the TypeName string must stay as it is.
        ''' </summary>
        Private addressField As Address
        
        Private coordinateField As Coordinate
        
        ''' <summary>
        ''' Per-via-point properties of type CalculateRouteRequestViaPointProperty. As with the
        ''' other arrays, the getter returns the stored array itself.
        ''' </summary>
        Private viaPointPropertiesField() As CalculateRouteRequestViaPointProperty
        
        ''' <summary>
        ''' Always sent, so 0 goes out when unset. No unit or range is enforced here.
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
        ''' A box given by two corner coordinates. Nothing here checks that NorthWest is actually
        ''' north and west of SouthEast.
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
        ''' Re-route request. Unlike CalculateRouteRequest, Start and Destination are plain
        ''' Coordinates with no address.
        ''' </summary>
        Private routeIDField As String
        
        Private startField As Coordinate
        
        ''' <summary>
        ''' Coordinate is a class, so Nothing here sends a nil element. A new Coordinate instead
        ''' sends 0, 0.
        ''' </summary>
        Private destinationField As Coordinate
        
        ''' <summary>
        ''' Reuses the via-point type of CalculateRouteRequest, so its
        ''' "CalculateRouteRequest.ViaPoint" wire type also appears in this message.
        ''' </summary>
        Private viaPointsField() As CalculateRouteRequestViaPoint
        
        ''' <summary>
        ''' ViewBounds, CanvasWidth, CanvasHeight and ShapeType are separate optional members.
        ''' Nothing here requires them to be sent together.
        ''' </summary>
        Private viewBoundsField As Bounds
        
        ''' <summary>
        ''' CanvasWidth and CanvasHeight are nullable Integers gated by their Specified flags.
        ''' Setting the size without also setting both flags sends no canvas size.
        ''' </summary>
        Private canvasWidthField As System.Nullable(Of Integer)
        
        Private canvasWidthFieldSpecified As Boolean
        
        Private canvasHeightField As System.Nullable(Of Integer)
        
        Private canvasHeightFieldSpecified As Boolean
        
        ''' <summary>
        ''' ShapeType follows the same rule: ShapeTypeSpecified must be True for it to be written.
        ''' </summary>
        Private shapeTypeField As System.Nullable(Of ReRouteRequestShapeType)
        
        Private shapeTypeFieldSpecified As Boolean
        
        Private routingServiceIDField As String
        
        ''' <summary>
        ''' Same Property array type as CalculateRouteRequest.Properties, but sent under the element
        ''' name RequestProperties.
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
        
        ''' <summary>
        ''' Kept out of the message by SoapIgnore. It only decides whether CanvasWidth is written.
        ''' </summary>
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
        
        ''' <summary>
        ''' Kept out of the message by SoapIgnore. It only decides whether CanvasHeight is written.
        ''' </summary>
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
        
        ''' <summary>
        ''' Kept out of the message by SoapIgnore. It only decides whether ShapeType is written.
        ''' </summary>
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
        ''' TypeName maps this class to "LinkInfoResponse.MatchingPoint" on the wire, so that string
        ''' must not change.
        ''' </summary>
        Private longitudeField As Double
        
        Private latitudeField As Double
        
        ''' <summary>
        ''' Distance is a bare Double, so it only has meaning together with this Unit string. Unit
        ''' may be Nothing, and then Distance has no stated unit.
        ''' </summary>
        Private unitField As String
        
        ''' <summary>
        ''' A missing element leaves 0 after reading, the same as a real zero distance.
        ''' </summary>
        Private distanceField As Double
        
        ''' <summary>
        ''' Uses the same one-string-per-axis CoordinatesArray as route shapes.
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
        ''' Wire type "LinkInfoResponse.SpeedCategory". Both SpeedCategory and SpeedLimit of
        ''' LinkInfoResponse use this class, so a change here affects both.
        ''' </summary>
        Private unitField As String
        
        ''' <summary>
        ''' MaxSpeed must be read together with Unit. For example, 50 with one unit and 50 with
        ''' another are different limits, and nothing here converts between them.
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
        ''' Road-link details. Boolean members default to False and Integer members to 0 when their
        ''' element is missing, so absent and false cannot be told apart after reading.
        ''' </summary>
        Private statusField As String
        
        Private linkIDField As String
        
        ''' <summary>
        ''' A bare Integer code. Its meanings are not defined in this type.
        ''' </summary>
        Private roadTypeField As Integer
        
        ''' <summary>
        ''' SpeedCategory and SpeedLimit are separate objects of the same type. Either may be
        ''' Nothing, and each carries its own Unit.
        ''' </summary>
        Private speedCategoryField As LinkInfoResponseSpeedCategory
        
        Private speedLimitField As LinkInfoResponseSpeedCategory
        
        Private multiCarriageField As Boolean
        
        Private tollField As Boolean
        
        Private matchingPointField As LinkInfoResponseMatchingPoint
        
        Private countryField As String
        
        Private roadNameField As String
        
        Private roadNumberField As String
        
        Private alternateNameField As String
        
        ''' <summary>
        ''' City1 and City2 are independent nullable strings. Nothing here orders them or requires
        ''' the second one.
        ''' </summary>
        Private city1Field As String
        
        Private city2Field As String
        
        ''' <summary>
        ''' InsideBuildup (Boolean) and Buildup (string) are separate members. Nothing here keeps
        ''' them consistent.
        ''' </summary>
        Private insideBuildupField As Boolean
        
        Private buildupField As String
        
        Private junctionField As String
        
        Private tMCCodeField As String
        
        Private signPostField As String
        
        Private touristField As String
        
        ''' <summary>
        ''' Tunnel and Bridge are Booleans with separate name strings. A True flag may still come
        ''' with a Nothing name.
        ''' </summary>
        Private tunnelField As Boolean
        
        Private tunnelNameField As String
        
        Private bridgeField As Boolean
        
        Private bridgeNameField As String
        
        Private residentsOnlyField As Boolean
        
        Private pedestriansOnlyField As Boolean
        
        ''' <summary>
        ''' Open list of extra link properties, with no uniqueness of keys. The getter returns the
        ''' stored array itself.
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
