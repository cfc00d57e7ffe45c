' Defines the data contracts and the client proxy for a SOAP geocoding service, in both
' directions: forward lookups from an address or free-text query, and reverse lookups from a
' coordinate. A caller fills a GeocodeRequest (Address, Query, Options with filters) or a
' ReverseGeocodeRequest (Location) and hands it to GeocodeServiceClient, which passes it to a WCF
' channel and returns a GeocodeResponse. That response carries a ResponseSummary with status codes
' and an array of GeocodeResult, each holding an Address, candidate GeocodeLocations, a Confidence
' and a BestView rectangle. Every contract class shares one pattern: a property writes its backing
' field and raises PropertyChanged only when the value differs, and ExtensionData keeps XML
' elements the contract does not declare. KnownType attributes on the base classes ShapeBase,
' Location, FilterBase and ResponseBase let their subclasses be used wherever the base type is
' declared.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization

Namespace BingSoapGeocoder
    
    ''' <summary>
    ''' Per-call execution flags. The DataContract Name and Namespace fix the XML element name and
    ''' namespace used on the wire, so changing either stops the serializer from matching the
    ''' service schema. Serializable also lets formatter-based serializers handle the object, and
    ''' that is where the OptionalField and NonSerialized markers below take effect.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ExecutionOptions", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common"),  _
     System.SerializableAttribute()>  _
    Public Class ExecutionOptions
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds XML elements from a reply that this contract does not declare, so
        ''' DataContractSerializer can write them back on a round trip. NonSerialized keeps the
        ''' field out of formatter-based serialization, so that unknown data is dropped if the
        ''' object is persisted that way.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets formatter-based deserialization accept a stream that lacks this
        ''' field, leaving it at False instead of failing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SuppressFaultsField As Boolean
        
        ''' <summary>
        ''' Browsable(false) hides this plumbing property from designers and property grids. Unlike
        ''' the other setters, this one raises no PropertyChanged, because the serializer assigns it
        ''' during deserialization and it is not meant for binding.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DataMember without a Name uses the property name as the element name. EmitDefaultValue
        ''' is left at its default, so a False value is still written to the request and is not
        ''' omitted.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SuppressFaults() As Boolean
            Get
                Return Me.SuppressFaultsField
            End Get
            Set
                ' Equals on the Boolean makes a repeated assignment silent: setting True on a
                ' False field raises one event, and setting True again raises nothing.
                If (Me.SuppressFaultsField.Equals(value) <> true) Then
                    Me.SuppressFaultsField = value
                    Me.RaisePropertyChanged("SuppressFaults")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers run synchronously on whichever thread calls a setter. The serializer fills
        ''' DataMember properties through these same setters, but no handler can be attached to an
        ''' object that is still being deserialized, so nothing is notified then.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected because Visual Basic allows RaiseEvent only inside the class that declares the
        ''' event. Subclasses that add properties must notify through this helper. With no
        ''' subscribers, RaiseEvent does nothing, so the setters need no null check.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Describes the caller's context for a request: heading, current location, device, distance
    ''' unit, IP address, visible map area and screen size. Every member is optional. Nested objects
    ''' are compared only by reference, so changes made inside them are not reported by this class.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="UserProfile", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common"),  _
     System.SerializableAttribute()>  _
    Public Class UserProfile
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CurrentHeadingField As Heading
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CurrentLocationField As UserLocation
        
        ''' <summary>
        ''' An enum field starts at its zero member, so an unset profile reports Desktop, and that
        ''' value is still sent because defaults are emitted.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DeviceTypeField As DeviceType
        
        ''' <summary>
        ''' Defaults to Kilometer (0) until assigned, for the same reason as DeviceType.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DistanceUnitField As DistanceUnit
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IPAddressField As String
        
        ''' <summary>
        ''' Declared as ShapeBase, so a Rectangle, Polygon or Circle can be stored here. The
        ''' serializer writes the concrete type with an xsi:type attribute, which works only because
        ''' ShapeBase lists those three as known types.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MapViewField As ShapeBase
        
        ''' <summary>
        ''' SizeOfint is a class, so this field is Nothing until assigned, and a Nothing value is
        ''' written as a nil element.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ScreenSizeField As SizeOfint
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CurrentHeading() As Heading
            Get
                Return Me.CurrentHeadingField
            End Get
            Set
                ' ReferenceEquals means a different Heading instance raises the event even if its
                ' Orientation matches. Changing Orientation on the stored instance raises
                ' PropertyChanged on that Heading only, not on this profile.
                If (Object.ReferenceEquals(Me.CurrentHeadingField, value) <> true) Then
                    Me.CurrentHeadingField = value
                    Me.RaisePropertyChanged("CurrentHeading")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CurrentLocation() As UserLocation
            Get
                Return Me.CurrentLocationField
            End Get
            Set
                ' Any Location subclass can be assigned here, but the declared type is
                ' UserLocation, so a plain Location instance does not compile.
                If (Object.ReferenceEquals(Me.CurrentLocationField, value) <> true) Then
                    Me.CurrentLocationField = value
                    Me.RaisePropertyChanged("CurrentLocation")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DeviceType() As DeviceType
            Get
                Return Me.DeviceTypeField
            End Get
            Set
                ' Enum Equals compares the underlying value, so assigning Mobile twice raises the
                ' event only the first time.
                If (Me.DeviceTypeField.Equals(value) <> true) Then
                    Me.DeviceTypeField = value
                    Me.RaisePropertyChanged("DeviceType")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DistanceUnit() As DistanceUnit
            Get
                Return Me.DistanceUnitField
            End Get
            Set
                ' DistanceUnit here belongs to the profile and is separate from the DistanceUnit
                ' that Circle carries.
                If (Me.DistanceUnitField.Equals(value) <> true) Then
                    Me.DistanceUnitField = value
                    Me.RaisePropertyChanged("DistanceUnit")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IPAddress() As String
            Get
                Return Me.IPAddressField
            End Get
            Set
                ' Strings are compared by reference, not by content. If "ab" & "c" is built at run
                ' time and assigned after the literal "abc", the event fires even though the text
                ' is unchanged. Assigning the same instance again stays silent.
                If (Object.ReferenceEquals(Me.IPAddressField, value) <> true) Then
                    Me.IPAddressField = value
                    Me.RaisePropertyChanged("IPAddress")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property MapView() As ShapeBase
            Get
                Return Me.MapViewField
            End Get
            Set
                ' Swapping one shape for another raises the event. Editing the Northeast corner of
                ' the stored Rectangle does not.
                If (Object.ReferenceEquals(Me.MapViewField, value) <> true) Then
                    Me.MapViewField = value
                    Me.RaisePropertyChanged("MapView")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ScreenSize() As SizeOfint
            Get
                Return Me.ScreenSizeField
            End Get
            Set
                ' Same reference rule: a new SizeOfint with identical Height and Width still
                ' counts as a change.
                If (Object.ReferenceEquals(Me.ScreenSizeField, value) <> true) Then
                    Me.ScreenSizeField = value
                    Me.RaisePropertyChanged("ScreenSize")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Reverse lookup request: inherited RequestBase members plus a single coordinate. The
    ''' serializer writes base-class members before the Location element, so the element order
    ''' follows the inheritance chain.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ReverseGeocodeRequest", [Namespace]:="http://dev.virtualearth.net/webservices/v1/geocode"),  _
     System.SerializableAttribute()>  _
    Public Class ReverseGeocodeRequest
        Inherits RequestBase
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LocationField As Location
        
        ''' <summary>
        ''' Declared as Location, so a GeocodeLocation or UserLocation instance can be sent. The
        ''' KnownType list on Location makes the serializer tag it with its concrete type.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Location() As Location
            Get
                Return Me.LocationField
            End Get
            Set
                ' Uses the inherited RaisePropertyChanged, since this class cannot raise the base
                ' event itself.
                If (Object.ReferenceEquals(Me.LocationField, value) <> true) Then
                    Me.LocationField = value
                    Me.RaisePropertyChanged("Location")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Forward lookup request. It carries a structured Address, a free-text Query and optional
    ''' GeocodeOptions, and each is independent and optional. Any member left Nothing goes out as a
    ''' nil element, not as an omitted one.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="GeocodeRequest", [Namespace]:="http://dev.virtualearth.net/webservices/v1/geocode"),  _
     System.SerializableAttribute()>  _
    Public Class GeocodeRequest
        Inherits RequestBase
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddressField As Address
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private OptionsField As GeocodeOptions
        
        ''' <summary>
        ''' Free-text query. Nothing distinguishes it from the structured Address, and no check here
        ''' prevents both from being set.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private QueryField As String
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Address() As Address
            Get
                Return Me.AddressField
            End Get
            Set
                If (Object.ReferenceEquals(Me.AddressField, value) <> true) Then
                    Me.AddressField = value
                    Me.RaisePropertyChanged("Address")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing means no options object is sent, so no count limit and no filters travel with
        ''' the request.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Options() As GeocodeOptions
            Get
                Return Me.OptionsField
            End Get
            Set
                If (Object.ReferenceEquals(Me.OptionsField, value) <> true) Then
                    Me.OptionsField = value
                    Me.RaisePropertyChanged("Options")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Reference comparison again: re-assigning an equal string built separately raises the
        ''' event.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Query() As String
            Get
                Return Me.QueryField
            End Get
            Set
                If (Object.ReferenceEquals(Me.QueryField, value) <> true) Then
                    Me.QueryField = value
                    Me.RaisePropertyChanged("Query")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Postal address used both as request input and inside each GeocodeResult. Every member is a
    ''' string that starts as Nothing. With no explicit Order, the serializer writes members
    ''' alphabetically, AddressLine through PostalTown, which here matches the declaration order.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Address", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common"),  _
     System.SerializableAttribute()>  _
    Public Class Address
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddressLineField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AdminDistrictField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CountryRegionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DistrictField As String
        
        ''' <summary>
        ''' Stored as received or assigned. Nothing in this class composes it from the other parts
        ''' or keeps it in step with them.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FormattedAddressField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LocalityField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PostalCodeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PostalTownField As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AddressLine() As String
            Get
                Return Me.AddressLineField
            End Get
            Set
                ' Each string setter below uses this same pattern: ReferenceEquals decides whether
                ' to notify, so equal text held in a new instance still raises the event.
                If (Object.ReferenceEquals(Me.AddressLineField, value) <> true) Then
                    Me.AddressLineField = value
                    Me.RaisePropertyChanged("AddressLine")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AdminDistrict() As String
            Get
                Return Me.AdminDistrictField
            End Get
            Set
                If (Object.ReferenceEquals(Me.AdminDistrictField, value) <> true) Then
                    Me.AdminDistrictField = value
                    Me.RaisePropertyChanged("AdminDistrict")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CountryRegion() As String
            Get
                Return Me.CountryRegionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CountryRegionField, value) <> true) Then
                    Me.CountryRegionField = value
                    Me.RaisePropertyChanged("CountryRegion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property District() As String
            Get
                Return Me.DistrictField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DistrictField, value) <> true) Then
                    Me.DistrictField = value
                    Me.RaisePropertyChanged("District")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FormattedAddress() As String
            Get
                Return Me.FormattedAddressField
            End Get
            Set
                If (Object.ReferenceEquals(Me.FormattedAddressField, value) <> true) Then
                    Me.FormattedAddressField = value
                    Me.RaisePropertyChanged("FormattedAddress")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Locality() As String
            Get
                Return Me.LocalityField
            End Get
            Set
                If (Object.ReferenceEquals(Me.LocalityField, value) <> true) Then
                    Me.LocalityField = value
                    Me.RaisePropertyChanged("Locality")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PostalCode() As String
            Get
                Return Me.PostalCodeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.PostalCodeField, value) <> true) Then
                    Me.PostalCodeField = value
                    Me.RaisePropertyChanged("PostalCode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property PostalTown() As String
            Get
                Return Me.PostalTownField
            End Get
            Set
                If (Object.ReferenceEquals(Me.PostalTownField, value) <> true) Then
                    Me.PostalTownField = value
                    Me.RaisePropertyChanged("PostalTown")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Controls how many results come back and which filters apply. Count is nullable so that "not
    ''' set" can be told apart from zero, and Filters can hold mixed FilterBase subclasses.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="GeocodeOptions", [Namespace]:="http://dev.virtualearth.net/webservices/v1/geocode"),  _
     System.SerializableAttribute()>  _
    Public Class GeocodeOptions
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Nothing means no limit is requested. A Nothing value is serialized as a nil element,
        ''' while 0 is written as the number zero, so the two reach the service differently.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CountField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Elements may be ConfidenceFilter instances, which the serializer accepts because
        ''' FilterBase lists ConfidenceFilter as a known type.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FiltersField() As FilterBase
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Count() As System.Nullable(Of Integer)
            Get
                Return Me.CountField
            End Get
            Set
                ' Nullable Equals treats two Nothing values as equal. Nothing to Nothing raises no
                ' event, Nothing to 0 raises one, and 5 to 5 raises none.
                If (Me.CountField.Equals(value) <> true) Then
                    Me.CountField = value
                    Me.RaisePropertyChanged("Count")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Filters() As FilterBase()
            Get
                Return Me.FiltersField
            End Get
            Set
                ' Only the array reference is compared. Replacing Filters(0) in place raises
                ' nothing, so assign a new array when listeners must learn of the change.
                If (Object.ReferenceEquals(Me.FiltersField, value) <> true) Then
                    Me.FiltersField = value
                    Me.RaisePropertyChanged("Filters")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Wraps a single Orientation value. No range or unit is enforced here, so any Double is stored
    ''' as given.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Heading", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common"),  _
     System.SerializableAttribute()>  _
    Public Class Heading
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private OrientationField As Double
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Orientation() As Double
            Get
                Return Me.OrientationField
            End Get
            Set
                ' Double.Equals treats NaN as equal to NaN and 0.0 as equal to -0.0. Setting NaN
                ' twice therefore notifies once, and flipping zero's sign notifies never.
                If (Me.OrientationField.Equals(value) <> true) Then
                    Me.OrientationField = value
                    Me.RaisePropertyChanged("Orientation")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' A Location with a Confidence attached. Latitude, Longitude and Altitude are inherited and
    ''' serialize before Confidence because base-class members come first.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="UserLocation", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common"),  _
     System.SerializableAttribute()>  _
    Public Class UserLocation
        Inherits Location
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ConfidenceField As Confidence
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Confidence() As Confidence
            Get
                Return Me.ConfidenceField
            End Get
            Set
                ' Confidence starts at High (0), so assigning High to a fresh UserLocation is seen
                ' as no change and raises no event.
                If (Me.ConfidenceField.Equals(value) <> true) Then
                    Me.ConfidenceField = value
                    Me.RaisePropertyChanged("Confidence")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Abstract-in-practice base for map shapes, with no data members of its own. The KnownType
    ''' list is what lets the serializer read and write Rectangle, Polygon and Circle where
    ''' ShapeBase is declared. A new shape subclass would also have to be listed here, or
    ''' serializing it fails.
    ''' </summary>
    <System.Runtime.Serialization.KnownTypeAttribute(GetType(Rectangle)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Polygon)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Circle)),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ShapeBase", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common"),  _
     System.SerializableAttribute()>  _
    Public Class ShapeBase
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Integer width and height pair, used for the profile's ScreenSize. Both start at 0 and are
    ''' sent as 0 if never set. Alphabetical member order puts Height before Width on the wire.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="SizeOfint", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common"),  _
     System.SerializableAttribute()>  _
    Public Class SizeOfint
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private HeightField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private WidthField As Integer
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Height() As Integer
            Get
                Return Me.HeightField
            End Get
            Set
                ' Integer Equals: assigning 0 to a fresh object raises nothing, and assigning 768
                ' raises one event.
                If (Me.HeightField.Equals(value) <> true) Then
                    Me.HeightField = value
                    Me.RaisePropertyChanged("Height")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Width() As Integer
            Get
                Return Me.WidthField
            End Get
            Set
                If (Me.WidthField.Equals(value) <> true) Then
                    Me.WidthField = value
                    Me.RaisePropertyChanged("Width")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Coordinate base used for request points, result candidates, rectangle corners, circle
    ''' centres and polygon vertices. GeocodeLocation and UserLocation are listed as known types so
    ''' either can travel where Location is declared.
    ''' </summary>
    <System.Runtime.Serialization.KnownTypeAttribute(GetType(GeocodeLocation)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(UserLocation)),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Location", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common"),  _
     System.SerializableAttribute()>  _
    Public Class Location
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' A Double defaults to 0.0, and defaults are emitted, so a receiver cannot tell an
        ''' altitude of zero from one that was never set. The same holds for Latitude and Longitude.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AltitudeField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LatitudeField As Double
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LongitudeField As Double
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Altitude() As Double
            Get
                Return Me.AltitudeField
            End Get
            Set
                If (Me.AltitudeField.Equals(value) <> true) Then
                    Me.AltitudeField = value
                    Me.RaisePropertyChanged("Altitude")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Latitude() As Double
            Get
                Return Me.LatitudeField
            End Get
            Set
                ' No range check is made: 200 or NaN is stored and sent exactly as given, and any
                ' validation is left to the service.
                If (Me.LatitudeField.Equals(value) <> true) Then
                    Me.LatitudeField = value
                    Me.RaisePropertyChanged("Latitude")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Longitude() As Double
            Get
                Return Me.LongitudeField
            End Get
            Set
                ' The same Double.Equals rule applies as for Heading: 0.0 replaced by -0.0 raises
                ' no event.
                If (Me.LongitudeField.Equals(value) <> true) Then
                    Me.LongitudeField = value
                    Me.RaisePropertyChanged("Longitude")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Result-side Location that adds how the point was calculated. It appears in
    ''' GeocodeResult.Locations, which is typed as GeocodeLocation so that no type tag is needed
    ''' there.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="GeocodeLocation", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common"),  _
     System.SerializableAttribute()>  _
    Public Class GeocodeLocation
        Inherits Location
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CalculationMethodField As String
        
        ''' <summary>
        ''' Plain string as returned. It is not validated against any list of values here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CalculationMethod() As String
            Get
                Return Me.CalculationMethodField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CalculationMethodField, value) <> true) Then
                    Me.CalculationMethodField = value
                    Me.RaisePropertyChanged("CalculationMethod")
                End If
            End Set
        End Property
    End Class
End Namespace

Namespace BingSoapGeocoder
    
    ''' <summary>
    ''' Axis-aligned area given by two corners. Nothing checks that Northeast really lies north and
    ''' east of Southwest, or that either corner is set. It also serves as the declared type of
    ''' GeocodeResult.BestView.
    ''' </summary>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Rectangle", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common")>  _
    Public Class Rectangle
        Inherits ShapeBase
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NortheastField As Location
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SouthwestField As Location
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Northeast() As Location
            Get
                Return Me.NortheastField
            End Get
            Set
                ' Replacing a corner raises the event, but moving the stored corner by editing its
                ' Latitude notifies only on that Location.
                If (Object.ReferenceEquals(Me.NortheastField, value) <> true) Then
                    Me.NortheastField = value
                    Me.RaisePropertyChanged("Northeast")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Southwest() As Location
            Get
                Return Me.SouthwestField
            End Get
            Set
                If (Object.ReferenceEquals(Me.SouthwestField, value) <> true) Then
                    Me.SouthwestField = value
                    Me.RaisePropertyChanged("Southwest")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Circular area: a centre Location, a Radius and its own DistanceUnit, which is separate from
    ''' UserProfile.DistanceUnit. A fresh Circle has a Nothing centre, radius 0 and unit Kilometer,
    ''' and all three are sent as they stand.
    ''' </summary>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Circle", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common")>  _
    Public Class Circle
        Inherits ShapeBase
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CenterField As Location
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DistanceUnitField As DistanceUnit
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RadiusField As Double
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Center() As Location
            Get
                Return Me.CenterField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CenterField, value) <> true) Then
                    Me.CenterField = value
                    Me.RaisePropertyChanged("Center")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DistanceUnit() As DistanceUnit
            Get
                Return Me.DistanceUnitField
            End Get
            Set
                If (Me.DistanceUnitField.Equals(value) <> true) Then
                    Me.DistanceUnitField = value
                    Me.RaisePropertyChanged("DistanceUnit")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Radius() As Double
            Get
                Return Me.RadiusField
            End Get
            Set
                ' Negative or NaN radii are stored without complaint, and NaN assigned twice
                ' notifies once because Double.Equals treats NaN as equal to itself.
                If (Me.RadiusField.Equals(value) <> true) Then
                    Me.RadiusField = value
                    Me.RaisePropertyChanged("Radius")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Area given by an ordered array of vertices. The class enforces no minimum count and does not
    ''' check whether the ring is closed.
    ''' </summary>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Polygon", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common")>  _
    Public Class Polygon
        Inherits ShapeBase
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private VerticesField() As Location
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Vertices() As Location()
            Get
                Return Me.VerticesField
            End Get
            Set
                ' The array is compared by reference. Editing or reordering vertices inside the
                ' existing array raises no event, so assign a new array to notify.
                If (Object.ReferenceEquals(Me.VerticesField, value) <> true) Then
                    Me.VerticesField = value
                    Me.RaisePropertyChanged("Vertices")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Base for geocode result filters, with no data members of its own. The KnownType for
    ''' ConfidenceFilter lets GeocodeOptions.Filters carry that subclass, and any further filter
    ''' subclass would need its own KnownType entry here.
    ''' </summary>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="FilterBase", [Namespace]:="http://dev.virtualearth.net/webservices/v1/geocode"),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(ConfidenceFilter))>  _
    Public Class FilterBase
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Same role as the other ExtensionData fields: unknown elements survive a
        ''' DataContractSerializer round trip but are excluded from formatter-based serialization.
        ''' </summary>
        <System.NonSerialized()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Filter carrying one MinimumConfidence threshold.
    ''' </summary>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ConfidenceFilter", [Namespace]:="http://dev.virtualearth.net/webservices/v1/geocode")>  _
    Public Class ConfidenceFilter
        Inherits FilterBase
        
        ''' <summary>
        ''' Starts at High (0) and is sent even when never assigned, so a filter created without
        ''' setting it asks for High.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MinimumConfidenceField As Confidence
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property MinimumConfidence() As Confidence
            Get
                Return Me.MinimumConfidenceField
            End Get
            Set
                ' Enum Equals: changing High to Low raises one event, and assigning Low again
                ' raises none.
                If (Me.MinimumConfidenceField.Equals(value) <> true) Then
                    Me.MinimumConfidenceField = value
                    Me.RaisePropertyChanged("MinimumConfidence")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Common part of every reply: a brand logo URI and a ResponseSummary. GeocodeResponse is
    ''' listed as a known type so a reply declared as ResponseBase can carry it. Both client
    ''' operations return GeocodeResponse directly.
    ''' </summary>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ResponseBase", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common"),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(GeocodeResponse))>  _
    Public Class ResponseBase
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerialized()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Held as a System.Uri and compared by reference, so a new Uri with the same text still
        ''' counts as a change.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BrandLogoUriField As System.Uri
        
        ''' <summary>
        ''' Nothing until a reply supplies it, so read it with a null check before looking at the
        ''' status codes.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ResponseSummaryField As ResponseSummary
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property BrandLogoUri() As System.Uri
            Get
                Return Me.BrandLogoUriField
            End Get
            Set
                If (Object.ReferenceEquals(Me.BrandLogoUriField, value) <> true) Then
                    Me.BrandLogoUriField = value
                    Me.RaisePropertyChanged("BrandLogoUri")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ResponseSummary() As ResponseSummary
            Get
                Return Me.ResponseSummaryField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ResponseSummaryField, value) <> true) Then
                    Me.ResponseSummaryField = value
                    Me.RaisePropertyChanged("ResponseSummary")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ResponseSummary", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common")>  _
    Public Class ResponseSummary
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerialized()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Defaults to None (0) when the reply omits the element, since enum fields are never left
        ''' unset.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AuthenticationResultCodeField As AuthenticationResultCode
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CopyrightField As String
        
        ''' <summary>
        ''' Only text. No exception is raised from here when it is filled, so callers must read it
        ''' together with StatusCode.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FaultReasonField As String
        
        ''' <summary>
        ''' Defaults to Success (0). A summary whose reply lacks this element therefore reads as
        ''' Success, so an absent code cannot be told apart from a successful one by this field
        ''' alone.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StatusCodeField As ResponseStatusCode
        
        ''' <summary>
        ''' Opaque string kept as received. It is useful for matching a call with the service's own
        ''' records.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TraceIdField As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AuthenticationResultCode() As AuthenticationResultCode
            Get
                Return Me.AuthenticationResultCodeField
            End Get
            Set
                ' Enum Equals again: the event fires only when the code actually changes value.
                If (Me.AuthenticationResultCodeField.Equals(value) <> true) Then
                    Me.AuthenticationResultCodeField = value
                    Me.RaisePropertyChanged("AuthenticationResultCode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Copyright() As String
            Get
                Return Me.CopyrightField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CopyrightField, value) <> true) Then
                    Me.CopyrightField = value
                    Me.RaisePropertyChanged("Copyright")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FaultReason() As String
            Get
                Return Me.FaultReasonField
            End Get
            Set
                If (Object.ReferenceEquals(Me.FaultReasonField, value) <> true) Then
                    Me.FaultReasonField = value
                    Me.RaisePropertyChanged("FaultReason")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property StatusCode() As ResponseStatusCode
            Get
                Return Me.StatusCodeField
            End Get
            Set
                ' Same value rule: Success replaced by BadRequest raises one event.
                If (Me.StatusCodeField.Equals(value) <> true) Then
                    Me.StatusCodeField = value
                    Me.RaisePropertyChanged("StatusCode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TraceId() As String
            Get
                Return Me.TraceIdField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TraceIdField, value) <> true) Then
                    Me.TraceIdField = value
                    Me.RaisePropertyChanged("TraceId")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply to both Geocode and ReverseGeocode: the ResponseBase members plus the array of
    ''' results.
    ''' </summary>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="GeocodeResponse", [Namespace]:="http://dev.virtualearth.net/webservices/v1/geocode")>  _
    Public Class GeocodeResponse
        Inherits ResponseBase
        
        ''' <summary>
        ''' Nothing until set, and a reply may also carry an empty array. Callers should test for
        ''' both before reading Results(0).
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ResultsField() As GeocodeResult
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Results() As GeocodeResult()
            Get
                Return Me.ResultsField
            End Get
            Set
                ' Reference comparison: sorting or editing the existing array raises no event.
                If (Object.ReferenceEquals(Me.ResultsField, value) <> true) Then
                    Me.ResultsField = value
                    Me.RaisePropertyChanged("Results")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One match: its Address, suggested BestView, Confidence, display name, entity type, candidate
    ''' Locations and match codes. All members are optional, and an absent Confidence reads as High
    ''' because that is the zero member.
    ''' </summary>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="GeocodeResult", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common")>  _
    Public Class GeocodeResult
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerialized()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AddressField As Address
        
        ''' <summary>
        ''' Declared as Rectangle, not ShapeBase, so no type tag is needed and no other shape can
        ''' appear here.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BestViewField As Rectangle
        
        ''' <summary>
        ''' Zero-valued default is High, so an absent element and a genuine High cannot be told
        ''' apart.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ConfidenceField As Confidence
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DisplayNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EntityTypeField As String
        
        ''' <summary>
        ''' May hold several candidate points for one result, each with its own CalculationMethod,
        ''' or Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LocationsField() As GeocodeLocation
        
        ''' <summary>
        ''' Codes are kept as plain strings. The class neither parses them nor limits their values.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MatchCodesField() As String
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same Address contract as the request side, so a result's address can be copied straight
        ''' into a new GeocodeRequest.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Address() As Address
            Get
                Return Me.AddressField
            End Get
            Set
                If (Object.ReferenceEquals(Me.AddressField, value) <> true) Then
                    Me.AddressField = value
                    Me.RaisePropertyChanged("Address")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property BestView() As Rectangle
            Get
                Return Me.BestViewField
            End Get
            Set
                If (Object.ReferenceEquals(Me.BestViewField, value) <> true) Then
                    Me.BestViewField = value
                    Me.RaisePropertyChanged("BestView")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Confidence() As Confidence
            Get
                Return Me.ConfidenceField
            End Get
            Set
                If (Me.ConfidenceField.Equals(value) <> true) Then
                    Me.ConfidenceField = value
                    Me.RaisePropertyChanged("Confidence")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DisplayName() As String
            Get
                Return Me.DisplayNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DisplayNameField, value) <> true) Then
                    Me.DisplayNameField = value
                    Me.RaisePropertyChanged("DisplayName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property EntityType() As String
            Get
                Return Me.EntityTypeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.EntityTypeField, value) <> true) Then
                    Me.EntityTypeField = value
                    Me.RaisePropertyChanged("EntityType")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Locations() As GeocodeLocation()
            Get
                Return Me.LocationsField
            End Get
            Set
                If (Object.ReferenceEquals(Me.LocationsField, value) <> true) Then
                    Me.LocationsField = value
                    Me.RaisePropertyChanged("Locations")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property MatchCodes() As String()
            Get
                Return Me.MatchCodesField
            End Get
            Set
                If (Object.ReferenceEquals(Me.MatchCodesField, value) <> true) Then
                    Me.MatchCodesField = value
                    Me.RaisePropertyChanged("MatchCodes")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Proxy over a WCF channel for the geocode contract. Each instance owns one channel: it should
    ''' be closed after use, and aborted instead if the channel faults, since ClientBase implements
    ''' IDisposable and a faulted channel cannot be reused.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class GeocodeServiceClient
        Inherits System.ServiceModel.ClientBase(Of BeaconGeocode.BingSoapGeocoder.IGeocodeService)
        Implements IGeocodeService
        
        ''' <summary>
        ''' Reads the single endpoint configured for this contract from the application
        ''' configuration. ClientBase throws InvalidOperationException if there is none or more than
        ''' one.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Picks the named endpoint from configuration. This is needed when more than one endpoint
        ''' serves the contract.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' Takes binding and behaviours from the named configuration entry but overrides its
        ''' address with the given string.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Same as the string overload, but the address arrives as an EndpointAddress, which can
        ''' also carry identity and headers.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Builds the client entirely in code from a binding and an address, so no configuration
        ''' entry is required.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Passes the request straight to the channel and blocks until the reply is deserialized.
        ''' The first access to Channel opens it. SOAP faults surface as FaultException, transport
        ''' failures as CommunicationException and delays as TimeoutException, and after such a
        ''' failure the channel is Faulted, so the client must be replaced.
        ''' </summary>
        Public Function Geocode(ByVal request As GeocodeRequest) As GeocodeResponse Implements IGeocodeService.Geocode
            Return MyBase.Channel.Geocode(request)
        End Function
        
        ''' <summary>
        ''' Follows the same path and failure rules as Geocode, and returns the same GeocodeResponse
        ''' shape, so result handling can be shared.
        ''' </summary>
        Public Function ReverseGeocode(ByVal request As ReverseGeocodeRequest) As GeocodeResponse Implements IGeocodeService.ReverseGeocode
            Return MyBase.Channel.ReverseGeocode(request)
        End Function
    End Class
End Namespace

Namespace BingSoapGeocoder
    
    ''' <summary>
    ''' Overall outcome of a call. EnumMember without a Value writes the member name, not the
    ''' number, so renaming a member breaks matching with the service, and an unknown name in a
    ''' reply makes deserialization fail.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")>  _
    <System.Runtime.Serialization.DataContractAttribute(Name:="ResponseStatusCode", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common")>  _
    Public Enum ResponseStatusCode
        
        ''' <summary>
        ''' Zero member, so it is the value a ResponseSummary reports when no status was received.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Success = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BadRequest = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        ServerError = 2
    End Enum
    
    ''' <summary>
    ''' Authentication outcome. The numbers skip 5 and 6, which matters only for casts inside the
    ''' process: CType(5, AuthenticationResultCode) produces a value with no name, whose ToString is
    ''' "5" and which cannot be serialized.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")>  _
    <System.Runtime.Serialization.DataContractAttribute(Name:="AuthenticationResultCode", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common")>  _
    Public Enum AuthenticationResultCode
        
        ''' <summary>
        ''' Zero member, and therefore the default whenever the element is missing.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        None = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        NoCredentials = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        ValidCredentials = 2
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        InvalidCredentials = 3
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        CredentialsExpired = 4
        
        ''' <summary>
        ''' The wire form is the name NotAuthorized, so the 7 is used only inside the process.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        NotAuthorized = 7
    End Enum
    
    ''' <summary>
    ''' Numbers run opposite to strength: High is 0 and Low is 2. A comparison such as
    ''' result.Confidence &lt;= Confidence.Medium therefore keeps High and Medium results, because 0
    ''' and 1 are both at most 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Confidence", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common")>  _
    Public Enum Confidence
        
        ''' <summary>
        ''' Zero member, so every unset Confidence field in this namespace reads as High.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        High = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Medium = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Low = 2
    End Enum
    
    ''' <summary>
    ''' Device kind for UserProfile. Desktop is 0 and is therefore the default the profile sends.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")>  _
    <System.Runtime.Serialization.DataContractAttribute(Name:="DeviceType", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common")>  _
    Public Enum DeviceType
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Desktop = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Mobile = 1
    End Enum
    
    ''' <summary>
    ''' Unit choice shared by UserProfile and Circle. Kilometer is 0, so each of them reports
    ''' Kilometer until a unit is assigned.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")>  _
    <System.Runtime.Serialization.DataContractAttribute(Name:="DistanceUnit", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common")>  _
    Public Enum DistanceUnit
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Kilometer = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Mile = 1
    End Enum
End Namespace
