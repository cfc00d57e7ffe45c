' Defines the data types and completion plumbing for a SOAP geocoding service. Every type is
' serialized as SOAP-encoded XML in the single namespace named in its SoapType attribute. The
' caller fills the request classes (addresses, intersections, coordinates, free-text and qualified
' map search, configuration), and the XmlSerializer fills the response classes from the reply.
' Both directions share the nested Coordinate, Bounds, Address and key/value Property types. Each
' CompletedEventArgs class wraps the object array from one finished asynchronous call and exposes
' its first element as a typed Result, and each delegate gives handlers for that call a typed
' signature. Every property other than the Result getters is a plain get/set over a private field,
' so no input is checked here and the shape of the XML is decided entirely by the attributes.
Imports System.ComponentModel
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization
Imports System
Imports System.Diagnostics
Imports System.Web.Services

Namespace NavTeqGeocoder
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Map24Geocoder51")>  _
    Partial Public Class RequestHeader
        
        ''' <summary>
        ''' RequestHeader groups the identifiers and key for a call. All five members are reference
        ''' types marked IsNullable, so a member left as Nothing is still written, as an explicit
        ''' nil element, rather than dropped. Nothing here checks that any of them is filled in.
        ''' </summary>
        Private map24IDField As String
        
        Private clientIDField As String
        
        Private requestIDField As String
        
        ''' <summary>
        ''' Kept as a plain string and written into the XML as it stands. ResponseHeader has no
        ''' member of this name, so a response header cannot hold this value.
        ''' </summary>
        Private authenticationKeyField As String
        
        ''' <summary>
        ''' This is an array of key/value pairs rather than a dictionary. It therefore allows
        ''' duplicate keys and keeps insertion order, and finding a key means scanning the whole
        ''' array.
        ''' </summary>
        Private customerHashtableField As RequestHeaderCustomerKeyValuePair()
        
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
        Public Property AuthenticationKey() As String
            Get
                Return Me.authenticationKeyField
            End Get
            Set
                Me.authenticationKeyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsNullable on an array property means that Nothing is sent as a nil element. That
        ''' differs on the wire from a zero-length array, which is sent as an empty array element.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property CustomerHashtable() As RequestHeaderCustomerKeyValuePair()
            Get
                Return Me.customerHashtableField
            End Get
            Set
                ' The setter keeps the caller's array object itself. Changing its elements after
                ' assignment changes what gets serialized.
                Me.customerHashtableField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Map24Geocoder51", TypeName:="RequestHeader.CustomerKeyValuePair")>  _
    Partial Public Class RequestHeaderCustomerKeyValuePair
        
        ''' <summary>
        ''' On the wire this type is named RequestHeader.CustomerKeyValuePair, from the TypeName in
        ''' its SoapType attribute. Renaming the .NET class leaves the XML unchanged, but editing
        ''' that TypeName string breaks matching against the XML type. ResponseHeader reuses this
        ''' same class.
        ''' </summary>
        Private keyField As String
        
        ''' <summary>
        ''' A pair whose Value is Nothing serializes with a nil Value element, so it stays
        ''' distinguishable from a pair whose Value has been set.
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
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Map24Geocoder51")>  _
    Partial Public Class IntersectionPoint
        
        ''' <summary>
        ''' One point found for an intersection, made of a Coordinate plus free-form key/value
        ''' Properties. GeocodedIntersection holds an array of these.
        ''' </summary>
        Private coordinateField As Coordinate
        
        ''' <summary>
        ''' Property is a Visual Basic keyword, so it is bracketed here. The brackets make the name
        ''' refer to the Property class declared in this namespace.
        ''' </summary>
        Private propertiesField As [Property]()
        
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
        Public Property Properties() As [Property]()
            Get
                Return Me.propertiesField
            End Get
            Set
                Me.propertiesField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Map24Geocoder51")>  _
    Partial Public Class Coordinate
        
        ''' <summary>
        ''' Holds a longitude/latitude pair as Doubles with no range check, so any value passes
        ''' through unchanged. Neither member has IsNullable, and a Double cannot be Nothing, so
        ''' both are always written. A Coordinate that is created but never assigned serializes as 0
        ''' and 0.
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
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Map24Geocoder51")>  _
    Partial Public Class [Property]
        
        ''' <summary>
        ''' A generic key/value pair used for the Properties, PropertiesMajor, PropertiesMinor and
        ''' SearchProperties arrays across this namespace. It has the same shape as
        ''' RequestHeaderCustomerKeyValuePair but is a separate XML type, so an instance of one
        ''' cannot be placed in an array of the other.
        ''' </summary>
        Private keyField As String
        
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
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Map24Geocoder51")>  _
    Partial Public Class GeocodedIntersection
        
        ''' <summary>
        ''' The result for one requested intersection: the points found, a Bounds box, the resolved
        ''' addresses and extra Properties. The three arrays are independent, and nothing in this
        ''' class links an IntersectionPoint to a particular GeocodedAddress by index.
        ''' </summary>
        Private intersectionPointsField As IntersectionPoint()
        
        ''' <summary>
        ''' Bounds is a reference, so it stays Nothing until it is set or read from a reply. Code
        ''' reading a response has to test it before touching NorthWest or SouthEast.
        ''' </summary>
        Private boundsField As Bounds
        
        Private geocodedAddressesField As GeocodedAddress()
        
        Private propertiesField As [Property]()
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property IntersectionPoints() As IntersectionPoint()
            Get
                Return Me.intersectionPointsField
            End Get
            Set
                Me.intersectionPointsField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Bounds() As Bounds
            Get
                Return Me.boundsField
            End Get
            Set
                Me.boundsField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property GeocodedAddresses() As GeocodedAddress()
            Get
                Return Me.geocodedAddressesField
            End Get
            Set
                Me.geocodedAddressesField = value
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
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Map24Geocoder51")>  _
    Partial Public Class Bounds
        
        ''' <summary>
        ''' Describes a box by two corner Coordinates. No check keeps the corners in any particular
        ''' order. A consumer that computes width as SouthEast.Longitude minus NorthWest.Longitude
        ''' can therefore get a negative result: for example, NorthWest.Longitude 12.0 and
        ''' SouthEast.Longitude 11.5 give -0.5.
        ''' </summary>
        Private northWestField As Coordinate
        
        ''' <summary>
        ''' The two corners are separate Coordinate references. Assigning the same instance to both
        ''' gives a zero-size box, and that box moves whenever either corner is edited.
        ''' </summary>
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
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Map24Geocoder51")>  _
    Partial Public Class GeocodedAddress
        
        ''' <summary>
        ''' One geocoded result: the same nine address strings as Address plus an Alternatives array
        ''' of candidate matches. This class carries no Coordinate, Quality or Similarity of its
        ''' own. Those exist only on each GeocodedAddressAlternative, so a caller who needs a
        ''' position must pick an alternative.
        ''' </summary>
        Private idField As String
        
        Private houseNoField As String
        
        Private streetField As String
        
        ''' <summary>
        ''' ZIP is a string, so a leading zero survives the round trip: 01234 stays 01234 instead of
        ''' becoming 1234.
        ''' </summary>
        Private zIPField As String
        
        Private cityField As String
        
        Private districtField As String
        
        Private countyField As String
        
        Private stateField As String
        
        Private countryField As String
        
        ''' <summary>
        ''' Stays Nothing until it is filled. Its length is not compared with the
        ''' MaxNoOfAlternatives value in GeocodeAddressesRequest, so code that reads Alternatives(0)
        ''' should check for Nothing and a Length of zero first.
        ''' </summary>
        Private alternativesField As GeocodedAddressAlternative()
        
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
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Map24Geocoder51", TypeName:="GeocodedAddress.Alternative")>  _
    Partial Public Class GeocodedAddressAlternative
        
        ''' <summary>
        ''' One candidate match. It has the nine address strings of Address, plus how well it
        ''' matched (Quality, Similarity) and where it lies (Coordinate). Its XML type name is
        ''' GeocodedAddress.Alternative, taken from the TypeName, so the class name can change
        ''' freely but that string cannot.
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
        ''' A nullable enum paired with QualitySpecified. The serializer decides whether to write
        ''' Quality from that flag, not from HasValue. When Quality is present in a reply, the
        ''' serializer sets the flag to True.
        ''' </summary>
        Private qualityField As System.Nullable(Of GeocodedAddressQuality)
        
        ''' <summary>
        ''' Must be True for Quality to be sent. When reading a reply, False means that no Quality
        ''' element arrived, even if code has put a value into Quality.
        ''' </summary>
        Private qualityFieldSpecified As Boolean
        
        ''' <summary>
        ''' A Single with no Specified flag, so it is always written and reads 0 when the reply
        ''' leaves it out. A genuine 0 cannot be told apart from a missing value, and no range is
        ''' enforced.
        ''' </summary>
        Private similarityField As Single
        
        ''' <summary>
        ''' May be Nothing, so reading Coordinate.Latitude without a check can throw a
        ''' NullReferenceException.
        ''' </summary>
        Private coordinateField As Coordinate
        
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
        
        ''' <summary>
        ''' The declared order is Mismatch, Exact, Street, ZIP, District, City, State, Country.
        ''' Numeric comparisons between qualities follow that order, as the enum's comment shows.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Quality() As System.Nullable(Of GeocodedAddressQuality)
            Get
                Return Me.qualityField
            End Get
            Set
                Me.qualityField = value
            End Set
        End Property
        
        ''' <summary>
        ''' SoapIgnore keeps this flag itself out of the XML. Its only job is to steer the
        ''' serializer over Quality.
        ''' </summary>
        <System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property QualitySpecified() As Boolean
            Get
                Return Me.qualityFieldSpecified
            End Get
            Set
                Me.qualityFieldSpecified = value
            End Set
        End Property
        
        Public Property Similarity() As Single
            Get
                Return Me.similarityField
            End Get
            Set
                Me.similarityField = value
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
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Map24Geocoder51")>  _
    Partial Public Class GeocodeIntersectionsResponse
        
        ''' <summary>
        ''' The reply to an intersection geocode, delivered through
        ''' geocodeIntersectionsCompletedEventArgs.Result. Unlike GeocodeAddressesResponse,
        ''' MapSearchResponse and ConfigurationResponse, it has no ResponseHeader, only the results
        ''' and extra Properties.
        ''' </summary>
        Private intersectionsField As GeocodedIntersection()
        
        Private propertiesField As [Property]()
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Intersections() As GeocodedIntersection()
            Get
                Return Me.intersectionsField
            End Get
            Set
                Me.intersectionsField = value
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
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Map24Geocoder51")>  _
    Partial Public Class Intersection
        
        ''' <summary>
        ''' An intersection is described as an array of Address objects, not as fixed street fields.
        ''' Nothing here sets a minimum or maximum number of entries.
        ''' </summary>
        Private addressesField As [Address]()
        
        Private propertiesField As [Property]()
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Addresses() As [Address]()
            Get
                Return Me.addressesField
            End Get
            Set
                Me.addressesField = value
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
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Map24Geocoder51")>  _
    Partial Public Class [Address]
        
        ''' <summary>
        ''' A plain input address made of nine nullable strings, with no check on their content, so
        ''' HouseNo or ZIP may hold any text. GeocodedAddress and GeocodedAddressAlternative repeat
        ''' the same nine fields as separate classes rather than inheriting them, so a field added
        ''' here does not reach those classes. Address is not a reserved word; the brackets are
        ''' still legal and change nothing.
        ''' </summary>
        Private idField As String
        
        Private houseNoField As String
        
        Private streetField As String
        
        ''' <summary>
        ''' A string, so postal codes with letters or leading zeros go out exactly as given.
        ''' </summary>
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
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Map24Geocoder51")>  _
    Partial Public Class GeocodeIntersectionsRequest
        
        ''' <summary>
        ''' The top-level input for intersection geocoding: a batch of Intersection entries plus
        ''' request-wide Properties. Leaving Intersections as Nothing sends a nil element rather
        ''' than an empty list.
        ''' </summary>
        Private intersectionsField As Intersection()
        
        Private propertiesField As [Property]()
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Intersections() As Intersection()
            Get
                Return Me.intersectionsField
            End Get
            Set
                Me.intersectionsField = value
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
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Map24Geocoder51")>  _
    Partial Public Class Configuration
        
        ''' <summary>
        ''' The only member is a list of country strings. ConfigurationResponse wraps it with a
        ''' ResponseHeader. ConfigurationRequest declares no members, so it serializes as an empty
        ''' element.
        ''' </summary>
        Private countriesField As String()
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Countries() As String()
            Get
                Return Me.countriesField
            End Get
            Set
                Me.countriesField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Map24Geocoder51")>  _
    Partial Public Class ConfigurationResponse
        
        Private responseHeaderField As ResponseHeader
        
        ''' <summary>
        ''' Nothing until it is read from a reply. Countries inside it can also be Nothing, so the
        ''' lookup needs two null checks.
        ''' </summary>
        Private configurationField As Configuration
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property ResponseHeader() As ResponseHeader
            Get
                Return Me.responseHeaderField
            End Get
            Set
                Me.responseHeaderField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Configuration() As Configuration
            Get
                Return Me.configurationField
            End Get
            Set
                Me.configurationField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Map24Geocoder51")>  _
    Partial Public Class ResponseHeader
        
        ''' <summary>
        ''' Mirrors RequestHeader's identifier fields, with ResponseID in place of
        ''' AuthenticationKey. Both headers use RequestHeaderCustomerKeyValuePair for
        ''' CustomerHashtable, so pairs read from a response can be assigned straight into a new
        ''' RequestHeader without conversion. That assignment shares the same array object between
        ''' the two headers.
        ''' </summary>
        Private map24IDField As String
        
        Private clientIDField As String
        
        Private requestIDField As String
        
        ''' <summary>
        ''' Exists only on the response side. Map24ID, ClientID and RequestID have counterparts in
        ''' RequestHeader, but this field does not.
        ''' </summary>
        Private responseIDField As String
        
        Private customerHashtableField As RequestHeaderCustomerKeyValuePair()
        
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
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Map24Geocoder51")>  _
    Partial Public Class ConfigurationRequest
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Map24Geocoder51")>  _
    Partial Public Class ReverseGeocodeAddressesRequest
        
        ''' <summary>
        ''' The input for reverse geocoding: a batch of Coordinates. Its reply type, as
        ''' reverseGeocodeAddressesCompletedEventArgs shows, is GeocodeAddressesResponse, the same
        ''' type forward geocoding returns, so one reading routine serves both.
        ''' </summary>
        Private coordinatesField As Coordinate()
        
        ''' <summary>
        ''' A Nullable(Of Boolean) with a Specified flag. The element is left out whenever
        ''' SynchronizeClientSpecified is False, so setting SynchronizeClient to True alone sends
        ''' nothing.
        ''' </summary>
        Private synchronizeClientField As System.Nullable(Of Boolean)
        
        Private synchronizeClientFieldSpecified As Boolean
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Coordinates() As Coordinate()
            Get
                Return Me.coordinatesField
            End Get
            Set
                Me.coordinatesField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property SynchronizeClient() As System.Nullable(Of Boolean)
            Get
                Return Me.synchronizeClientField
            End Get
            Set
                Me.synchronizeClientField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property SynchronizeClientSpecified() As Boolean
            Get
                Return Me.synchronizeClientFieldSpecified
            End Get
            Set
                Me.synchronizeClientFieldSpecified = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Map24Geocoder51")>  _
    Partial Public Class GeocodeAddressesResponse
        
        ''' <summary>
        ''' The result type of geocodeAddresses and reverseGeocodeAddresses and of their
        ''' job_retrieve variants. It holds a ResponseHeader and an array of GeocodedAddress.
        ''' </summary>
        Private responseHeaderField As ResponseHeader
        
        Private geocodedAddressesField As GeocodedAddress()
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property ResponseHeader() As ResponseHeader
            Get
                Return Me.responseHeaderField
            End Get
            Set
                Me.responseHeaderField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property GeocodedAddresses() As GeocodedAddress()
            Get
                Return Me.geocodedAddressesField
            End Get
            Set
                Me.geocodedAddressesField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Map24Geocoder51")>  _
    Partial Public Class GeocodeAddressesRequest
        
        ''' <summary>
        ''' The input for forward geocoding. It shares the SynchronizeClient/Specified pair with
        ''' ReverseGeocodeAddressesRequest and adds Addresses, MaxNoOfAlternatives and
        ''' SearchProperties.
        ''' </summary>
        Private addressesField As [Address]()
        
        ''' <summary>
        ''' A plain Integer with no Specified flag or IsNullable, so it is always written. An
        ''' instance that never sets it sends 0, and negative values go out as given because no
        ''' bound is checked.
        ''' </summary>
        Private maxNoOfAlternativesField As Integer
        
        Private synchronizeClientField As System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' Must be set to True together with SynchronizeClient, or the SynchronizeClient value
        ''' stays out of the request.
        ''' </summary>
        Private synchronizeClientFieldSpecified As Boolean
        
        ''' <summary>
        ''' Request-wide key/value pairs kept apart from the Addresses array. A key may appear more
        ''' than once, because nothing here rejects duplicates.
        ''' </summary>
        Private searchPropertiesField As [Property]()
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Addresses() As [Address]()
            Get
                Return Me.addressesField
            End Get
            Set
                Me.addressesField = value
            End Set
        End Property
        
        Public Property MaxNoOfAlternatives() As Integer
            Get
                Return Me.maxNoOfAlternativesField
            End Get
            Set
                Me.maxNoOfAlternativesField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property SynchronizeClient() As System.Nullable(Of Boolean)
            Get
                Return Me.synchronizeClientField
            End Get
            Set
                Me.synchronizeClientField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property SynchronizeClientSpecified() As Boolean
            Get
                Return Me.synchronizeClientFieldSpecified
            End Get
            Set
                Me.synchronizeClientFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property SearchProperties() As [Property]()
            Get
                Return Me.searchPropertiesField
            End Get
            Set
                Me.searchPropertiesField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Map24Geocoder51")>  _
    Partial Public Class MapSearchQualifiedRequest
        
        ''' <summary>
        ''' A structured map search. It shares MaxNoOfAlternatives, ResponseStyle, Options, Database
        ''' and Properties with MapSearchFreeRequest and differs only in taking SearchProperties
        ''' pairs where that class takes a SearchText string. The two are unrelated classes, so the
        ''' shared settings have to be copied member by member.
        ''' </summary>
        Private maxNoOfAlternativesField As Integer
        
        ''' <summary>
        ''' A free string rather than an enum. Any text passes the client unchanged, so a misspelt
        ''' style is only caught, if at all, by the service.
        ''' </summary>
        Private responseStyleField As String
        
        ''' <summary>
        ''' An array of MapSearchRequestSearchOption values, and nothing stops the same option
        ''' appearing twice. The enum's two members share names with MapSearchAlternative's
        ''' Crossings and Housenumbers arrays.
        ''' </summary>
        Private optionsField As MapSearchRequestSearchOption()
        
        ''' <summary>
        ''' A free string, written as it stands. Nothing is sent on its behalf except a nil element
        ''' when it is left as Nothing.
        ''' </summary>
        Private databaseField As String
        
        Private propertiesField As [Property]()
        
        Private searchPropertiesField As [Property]()
        
        Public Property MaxNoOfAlternatives() As Integer
            Get
                Return Me.maxNoOfAlternativesField
            End Get
            Set
                Me.maxNoOfAlternativesField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property ResponseStyle() As String
            Get
                Return Me.responseStyleField
            End Get
            Set
                Me.responseStyleField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Options() As MapSearchRequestSearchOption()
            Get
                Return Me.optionsField
            End Get
            Set
                Me.optionsField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Database() As String
            Get
                Return Me.databaseField
            End Get
            Set
                Me.databaseField = value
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
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property SearchProperties() As [Property]()
            Get
                Return Me.searchPropertiesField
            End Get
            Set
                Me.searchPropertiesField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Map24Geocoder51")>  _
    Partial Public Class JobStatus
        
        ''' <summary>
        ''' Status is a plain string, not an enum, so code that branches on it must compare text.
        ''' JobID is the one member it shares in name and type with AsyncResponse.
        ''' </summary>
        Private statusField As String
        
        Private jobIDField As String
        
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
        Public Property JobID() As String
            Get
                Return Me.jobIDField
            End Get
            Set
                Me.jobIDField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Map24Geocoder51")>  _
    Partial Public Class AsyncResponse
        
        ''' <summary>
        ''' The whole result of each _async_ call, carrying only JobID. The matching event args show
        ''' that the _async_job_retrieve_ calls return the full response types instead.
        ''' </summary>
        Private jobIDField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property JobID() As String
            Get
                Return Me.jobIDField
            End Get
            Set
                Me.jobIDField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Map24Geocoder51", TypeName:="MapSearchAlternative.Housenumber")>  _
    Partial Public Class MapSearchAlternativeHousenumber
        
        ''' <summary>
        ''' Its XML type name is MapSearchAlternative.Housenumber. It holds a house number with its
        ''' own Coordinate. The number is a string, so a value such as 12a survives.
        ''' </summary>
        Private housenumberField As String
        
        Private coordinateField As Coordinate
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Housenumber() As String
            Get
                Return Me.housenumberField
            End Get
            Set
                Me.housenumberField = value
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
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Map24Geocoder51", TypeName:="MapSearchAlternative.Crossing")>  _
    Partial Public Class MapSearchAlternativeCrossing
        
        ''' <summary>
        ''' Its XML type name is MapSearchAlternative.Crossing. Unlike the Housenumber entry, it
        ''' carries no label, only a Coordinate, which may be Nothing.
        ''' </summary>
        Private coordinateField As Coordinate
        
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
    
End Namespace

Namespace NavTeqGeocoder
    
    ''' <summary>
    ''' One map search hit. Quality, QualitySpecified and Similarity follow the same pattern as in
    ''' GeocodedAddressAlternative, but Quality uses MapSearchAlternativeQuality, a separate enum
    ''' with the same members. Hierarchy and Similarity are value types, so they are always written
    ''' and read 0 when the reply leaves them out.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Map24Geocoder51")>  _
    Public Class MapSearchAlternative
        
        ''' <summary>
        ''' Held alongside Bounds, so a hit can carry a point, a box, both or neither, and each is
        ''' tested separately for Nothing.
        ''' </summary>
        Private coordinateField As Coordinate
        
        Private hierarchyField As Integer
        
        ''' <summary>
        ''' PropertiesMajor and PropertiesMinor are two separate Property arrays. The major/minor
        ''' split is kept only by which array a pair sits in, and nothing stops a key from appearing
        ''' in both.
        ''' </summary>
        Private propertiesMajorField() As [Property]
        
        Private propertiesMinorField() As [Property]
        
        ''' <summary>
        ''' A free string, so kinds of hit are told apart by comparing text. No enum limits the
        ''' values.
        ''' </summary>
        Private typeField As String
        
        ''' <summary>
        ''' Crossings and Housenumbers are set independently. Each stays Nothing until it is
        ''' assigned or read, so a hit may carry either array, both or neither.
        ''' </summary>
        Private crossingsField() As MapSearchAlternativeCrossing
        
        Private housenumbersField() As MapSearchAlternativeHousenumber
        
        Private qualityField As System.Nullable(Of MapSearchAlternativeQuality)
        
        Private qualityFieldSpecified As Boolean
        
        Private similarityField As Single
        
        Private boundsField As Bounds
        
        ''' <summary>
        ''' The XmlSerializer needs a public parameterless constructor to create instances while
        ''' reading a reply, and this one supplies it. If a constructor with parameters is added,
        ''' this one must be kept, or deserialization fails. DebuggerNonUserCode marks it as not
        ''' user code for the debugger.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Coordinate() As Coordinate
            Get
                Return Me.coordinateField
            End Get
            Set
                Me.coordinateField = value
            End Set
        End Property
        
        Public Property Hierarchy() As Integer
            Get
                Return Me.hierarchyField
            End Get
            Set
                Me.hierarchyField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property PropertiesMajor() As [Property]()
            Get
                Return Me.propertiesMajorField
            End Get
            Set
                Me.propertiesMajorField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property PropertiesMinor() As [Property]()
            Get
                Return Me.propertiesMinorField
            End Get
            Set
                Me.propertiesMinorField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Type() As String
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Crossings() As MapSearchAlternativeCrossing()
            Get
                Return Me.crossingsField
            End Get
            Set
                Me.crossingsField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Housenumbers() As MapSearchAlternativeHousenumber()
            Get
                Return Me.housenumbersField
            End Get
            Set
                Me.housenumbersField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Quality() As System.Nullable(Of MapSearchAlternativeQuality)
            Get
                Return Me.qualityField
            End Get
            Set
                Me.qualityField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapIgnoreAttribute()>  _
        Public Property QualitySpecified() As Boolean
            Get
                Return Me.qualityFieldSpecified
            End Get
            Set
                Me.qualityFieldSpecified = value
            End Set
        End Property
        
        Public Property Similarity() As Single
            Get
                Return Me.similarityField
            End Get
            Set
                Me.similarityField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Bounds() As Bounds
            Get
                Return Me.boundsField
            End Get
            Set
                Me.boundsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The result type of searchFree and searchQualified and of their job_retrieve variants, as the
    ''' matching event args show. Alternatives holds the hits as an array in the order the
    ''' serializer read them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Map24Geocoder51")>  _
    Public Class MapSearchResponse
        
        Private responseHeaderField As ResponseHeader
        
        Private alternativesField() As MapSearchAlternative
        
        ''' <summary>
        ''' Kept explicit and parameterless for the serializer, like the constructor on
        ''' MapSearchAlternative.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property ResponseHeader() As ResponseHeader
            Get
                Return Me.responseHeaderField
            End Get
            Set
                Me.responseHeaderField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Alternatives() As MapSearchAlternative()
            Get
                Return Me.alternativesField
            End Get
            Set
                Me.alternativesField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The free-text counterpart of MapSearchQualifiedRequest. SearchText takes the place of
    ''' SearchProperties, and every other member matches in name and type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Map24Geocoder51")>  _
    Public Class MapSearchFreeRequest
        
        ''' <summary>
        ''' Always written, like the same member on the other requests. An unset instance sends 0.
        ''' </summary>
        Private maxNoOfAlternativesField As Integer
        
        Private responseStyleField As String
        
        Private optionsField() As MapSearchRequestSearchOption
        
        Private databaseField As String
        
        Private propertiesField() As [Property]
        
        ''' <summary>
        ''' The whole query as one string. Nothing here trims or splits it, so blank or Nothing text
        ''' is sent as given, the latter as a nil element.
        ''' </summary>
        Private searchTextField As String
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Property MaxNoOfAlternatives() As Integer
            Get
                Return Me.maxNoOfAlternativesField
            End Get
            Set
                Me.maxNoOfAlternativesField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property ResponseStyle() As String
            Get
                Return Me.responseStyleField
            End Get
            Set
                Me.responseStyleField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Options() As MapSearchRequestSearchOption()
            Get
                Return Me.optionsField
            End Get
            Set
                Me.optionsField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Database() As String
            Get
                Return Me.databaseField
            End Get
            Set
                Me.databaseField = value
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
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property SearchText() As String
            Get
                Return Me.searchTextField
            End Get
            Set
                Me.searchTextField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Delivered to searchFreeCompletedEventHandler when a direct searchFree call finishes. The
    ''' constructor is Friend, so only code in this assembly creates it. The object keeps the raw
    ''' results array from the SOAP call and the error, cancellation and user state passed to the
    ''' base class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class searchFreeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the call's return values in order. Result reads only slot 0, as the typed
        ''' response.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class stores these values as Error, Cancelled and UserState. Passing a
            ' non-Nothing exception, or cancelled as True, makes Result throw instead of
            ' returning.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As MapSearchResponse
            Get
                ' RaiseExceptionIfNecessary throws a TargetInvocationException that wraps Error if
                ' the call failed, or an InvalidOperationException if it was cancelled. Handlers
                ' should therefore test Error and Cancelled before reading Result.
                Me.RaiseExceptionIfNecessary
                ' A CType from Object returns Nothing when slot 0 is Nothing and throws
                ' InvalidCastException when slot 0 holds another type. An empty results array
                ' throws IndexOutOfRangeException, and a results array of Nothing throws
                ' NullReferenceException.
                Return CType(Me.results(0),MapSearchResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion for the job-based form of searchFree. Result is an AsyncResponse holding a JobID,
    ''' not search hits. The MapSearchResponse type appears instead on
    ''' _async_job_retrieve_searchFreeCompletedEventArgs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class _async_searchFreeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As AsyncResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' AsyncResponse and MapSearchResponse are unrelated types, so a slot 0 holding a
                ' MapSearchResponse would fail this cast.
                Return CType(Me.results(0),AsyncResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result is a JobStatus. The job abort event args return the same type, so one routine can
    ''' read the Status and JobID of either.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class _async_job_statusCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As JobStatus
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),JobStatus)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Differs from _async_job_statusCompletedEventArgs only in its class name, which fixes which
    ''' handler delegate it travels through.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class _async_job_abortCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As JobStatus
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),JobStatus)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Its Result type matches searchFreeCompletedEventArgs, so code written for a direct
    ''' searchFree reply can consume this one unchanged.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class _async_job_retrieve_searchFreeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As MapSearchResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),MapSearchResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Has the same MapSearchResponse Result as searchFree, so a method that takes a
    ''' MapSearchResponse can process replies from both kinds of search.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class searchQualifiedCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As MapSearchResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),MapSearchResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Completion for the job-based form of searchQualified. Like every _async_ event args class,
    ''' its Result is only the AsyncResponse holding a JobID.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class _async_searchQualifiedCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As AsyncResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),AsyncResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Returns the full MapSearchResponse, pairing with _async_searchQualifiedCompletedEventArgs
    ''' the way the searchFree retrieve class pairs with its own _async_ class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class _async_job_retrieve_searchQualifiedCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As MapSearchResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),MapSearchResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result is the GeocodeAddressesResponse of a direct geocodeAddresses call, with one
    ''' GeocodedAddress per entry in the reply array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class geocodeAddressesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As GeocodeAddressesResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),GeocodeAddressesResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The job-based form of geocodeAddresses. Result holds only a JobID string, which may be
    ''' Nothing, and no addresses.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class _async_geocodeAddressesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As AsyncResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),AsyncResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Returns GeocodeAddressesResponse, the same type as geocodeAddressesCompletedEventArgs, so
    ''' both completions can share one routine that walks GeocodedAddresses.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class _async_job_retrieve_geocodeAddressesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As GeocodeAddressesResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),GeocodeAddressesResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result is GeocodeAddressesResponse, the forward-geocoding type, because reverse lookups also
    ''' come back as GeocodedAddress entries with Alternatives.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class reverseGeocodeAddressesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As GeocodeAddressesResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),GeocodeAddressesResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The job-based form of reverseGeocodeAddresses. Its Result is an AsyncResponse rather than
    ''' addresses.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class _async_reverseGeocodeAddressesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As AsyncResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),AsyncResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Returns GeocodeAddressesResponse. Three completions in this namespace, direct reverse
    ''' geocoding and both retrieve variants for geocoding, share that Result type with
    ''' geocodeAddresses.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class _async_job_retrieve_reverseGeocodeAddressesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As GeocodeAddressesResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),GeocodeAddressesResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result is a ConfigurationResponse carrying a ResponseHeader and a Configuration whose
    ''' Countries array may be Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getConfigurationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As ConfigurationResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' Like every Result getter here, this runs the base-class error check before the
                ' cast and never looks past slot 0.
                Return CType(Me.results(0),ConfigurationResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result is GeocodeIntersectionsResponse, the one response type in this namespace without a
    ''' ResponseHeader. Only this direct form of intersection geocoding has completion types in this
    ''' namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class geocodeIntersectionsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As GeocodeIntersectionsResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),GeocodeIntersectionsResponse)
            End Get
        End Property
    End Class
End Namespace

Namespace NavTeqGeocoder
    
    ''' <summary>
    ''' Its XML type name is GeocodedAddress.Quality. With no explicit values, the members are
    ''' numbered from 0 in declaration order: Mismatch 0, Exact 1, Street 2, ZIP 3, District 4, City
    ''' 5, State 6, Country 7. SOAP serialization writes the member name, so renaming a member
    ''' breaks reading it, while its number matters only to code that casts to Integer or stores the
    ''' value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([TypeName]:="GeocodedAddress.Quality", [Namespace]:="urn:Map24Geocoder51")>  _
    Public Enum GeocodedAddressQuality
        
        ''' <summary>
        ''' Being 0, this is also the value a non-nullable variable of this type holds before
        ''' assignment. The Nullable Quality properties keep that unassigned state apart from a real
        ''' Mismatch.
        ''' </summary>
        Mismatch
        
        Exact
        
        Street
        
        ZIP
        
        District
        
        City
        
        State
        
        ''' <summary>
        ''' The highest value, 7. Inserting a member anywhere above it shifts the numbers of every
        ''' member declared after the insertion point.
        ''' </summary>
        Country
    End Enum
    
    ''' <summary>
    ''' Has the same member names and order as GeocodedAddressQuality, but is a distinct type whose
    ''' XML name is MapSearchAlternative.Quality. Converting between the two needs a cast through
    ''' Integer. For example, CType(CInt(GeocodedAddressQuality.City), MapSearchAlternativeQuality)
    ''' gives City, because both enums put it at 5. Reordering either enum on its own breaks that
    ''' conversion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([TypeName]:="MapSearchAlternative.Quality", [Namespace]:="urn:Map24Geocoder51")>  _
    Public Enum MapSearchAlternativeQuality
        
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
    ''' Its XML type name is MapSearchRequest.SearchOption. Crossings is 0 and Housenumbers is 1.
    ''' The values are sent by name in the Options array of both map search requests.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([TypeName]:="MapSearchRequest.SearchOption", [Namespace]:="urn:Map24Geocoder51")>  _
    Public Enum MapSearchRequestSearchOption
        
        Crossings
        
        Housenumbers
    End Enum
    
    ''' <summary>
    ''' Each delegate below has the (sender, e) event-handler shape, with e typed to the matching
    ''' CompletedEventArgs class, so a handler reads e.Result without a cast. This one carries the
    ''' JobID completion of job-based address geocoding.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub _async_geocodeAddressesCompletedEventHandler(ByVal sender As Object, ByVal e As _async_geocodeAddressesCompletedEventArgs)
    
    ''' <summary>
    ''' Its e type differs from the job status delegate's although both Results are JobStatus. One
    ''' method can serve both only if its e parameter is typed as AsyncCompletedEventArgs, through
    ''' relaxed delegate conversion, and it then has to cast to reach Result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub _async_job_abortCompletedEventHandler(ByVal sender As Object, ByVal e As _async_job_abortCompletedEventArgs)
    
    ''' <summary>
    ''' Carries the full GeocodeAddressesResponse of a retrieved geocoding job.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub _async_job_retrieve_geocodeAddressesCompletedEventHandler(ByVal sender As Object, ByVal e As _async_job_retrieve_geocodeAddressesCompletedEventArgs)
    
    ''' <summary>
    ''' Carries a GeocodeAddressesResponse for a retrieved reverse-geocoding job, the same Result
    ''' type as the forward retrieve delegate.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub _async_job_retrieve_reverseGeocodeAddressesCompletedEventHandler(ByVal sender As Object, ByVal e As _async_job_retrieve_reverseGeocodeAddressesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub _async_job_retrieve_searchFreeCompletedEventHandler(ByVal sender As Object, ByVal e As _async_job_retrieve_searchFreeCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub _async_job_retrieve_searchQualifiedCompletedEventHandler(ByVal sender As Object, ByVal e As _async_job_retrieve_searchQualifiedCompletedEventArgs)
    
    ''' <summary>
    ''' Carries the JobStatus completion of a status query.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub _async_job_statusCompletedEventHandler(ByVal sender As Object, ByVal e As _async_job_statusCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub _async_reverseGeocodeAddressesCompletedEventHandler(ByVal sender As Object, ByVal e As _async_reverseGeocodeAddressesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub _async_searchFreeCompletedEventHandler(ByVal sender As Object, ByVal e As _async_searchFreeCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub _async_searchQualifiedCompletedEventHandler(ByVal sender As Object, ByVal e As _async_searchQualifiedCompletedEventArgs)
    
    ''' <summary>
    ''' Carries the GeocodeAddressesResponse completion of a direct geocodeAddresses call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub geocodeAddressesCompletedEventHandler(ByVal sender As Object, ByVal e As geocodeAddressesCompletedEventArgs)
    
    ''' <summary>
    ''' Carries the GeocodeIntersectionsResponse completion. Only this direct form of intersection
    ''' geocoding has a delegate.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub geocodeIntersectionsCompletedEventHandler(ByVal sender As Object, ByVal e As geocodeIntersectionsCompletedEventArgs)
    
    ''' <summary>
    ''' Carries the ConfigurationResponse completion of a getConfiguration call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub getConfigurationCompletedEventHandler(ByVal sender As Object, ByVal e As getConfigurationCompletedEventArgs)
    
    ''' <summary>
    ''' Carries the GeocodeAddressesResponse completion of a direct reverse geocoding call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub reverseGeocodeAddressesCompletedEventHandler(ByVal sender As Object, ByVal e As reverseGeocodeAddressesCompletedEventArgs)
    
    ''' <summary>
    ''' Carries the MapSearchResponse completion of a direct free-text search.
    ''' searchQualifiedCompletedEventHandler has the same Result type but a different e type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub searchFreeCompletedEventHandler(ByVal sender As Object, ByVal e As searchFreeCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub searchQualifiedCompletedEventHandler(ByVal sender As Object, ByVal e As searchQualifiedCompletedEventArgs)
    
End Namespace
