Option Strict On
Option Explicit On


Namespace BingSoapRouting
    
    ''' <summary>
    ''' The Namespace string is part of the wire contract. Changing it stops the service from
    ''' matching these elements. UserProfile, Location, Heading, SizeOfint and the shapes use the
    ''' common namespace, while the requests, options and Waypoint use the route namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="UserProfile", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common"),  _
     System.SerializableAttribute()>  _
    Public Class UserProfile
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds members the service sent that this contract does not define, so an object received
        ''' and passed back keeps them. Because the field is NonSerialized, a binary copy of the
        ''' object drops them.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets binary deserialization accept a stream without this field and leave
        ''' it at its default. On the XML side every DataMember here is optional, since IsRequired
        ''' is left at False.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CurrentHeadingField As Heading
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CurrentLocationField As UserLocation
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DeviceTypeField As DeviceType
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DistanceUnitField As DistanceUnit
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IPAddressField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MapViewField As ShapeBase
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ScreenSizeField As SizeOfint
        
        ''' <summary>
        ''' BrowsableAttribute(False) hides this from property grids. The serializer reaches it
        ''' through IExtensibleDataObject when reading and writing.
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
        ''' No Name or Order is set, so the element name is the property name. Members are written
        ''' in alphabetical order, after those of any base contract. Renaming a property changes the
        ''' message the service receives.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CurrentHeading() As Heading
            Get
                Return Me.CurrentHeadingField
            End Get
            Set
                ' Compares by reference, not content: assigning a new Heading with the same
                ' Orientation still raises PropertyChanged. Changing Orientation on the Heading
                ' already held raises the event only on that Heading, never on this profile.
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
                ' Enum values compare with Equals, so reassigning the current member raises
                ' nothing. An enum property never set holds zero and is still written, because
                ' EmitDefaultValue stays True.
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
                ' Strings are compared by reference too, so assigning an equal but separately
                ' built string raises the event again.
                If (Object.ReferenceEquals(Me.IPAddressField, value) <> true) Then
                    Me.IPAddressField = value
                    Me.RaisePropertyChanged("IPAddress")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' MapView is declared as ShapeBase, so it can hold a Polygon, Circle or Rectangle. The
        ''' serializer tags the element with the derived contract name.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property MapView() As ShapeBase
            Get
                Return Me.MapViewField
            End Get
            Set
                If (Object.ReferenceEquals(Me.MapViewField, value) <> true) Then
                    Me.MapViewField = value
                    Me.RaisePropertyChanged("MapView")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' ScreenSize holds a reference. Editing Height or Width on the held instance raises events
        ''' on that SizeOfint, not here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ScreenSize() As SizeOfint
            Get
                Return Me.ScreenSizeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ScreenSizeField, value) <> true) Then
                    Me.ScreenSizeField = value
                    Me.RaisePropertyChanged("ScreenSize")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' SerializableAttribute opts the class into binary serialization, which also writes the
        ''' delegate behind this event along with every subscriber. A subscriber that is not
        ''' serializable makes that serialization throw. DataContractSerializer ignores the event.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when there are no subscribers, so no null check is needed. The
        ''' name passed must match the property name exactly, or bound listeners keep showing the
        ''' old value. Handlers run synchronously inside the setter, after the field has already
        ''' changed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="MajorRoutesRequest", [Namespace]:="http://dev.virtualearth.net/webservices/v1/route"),  _
     System.SerializableAttribute()>  _
    Public Class MajorRoutesRequest
        Inherits RequestBase
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DestinationField As Waypoint
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private OptionsField As MajorRoutesOptions
        
        ''' <summary>
        ''' Takes a single Waypoint, unlike RouteRequest, which takes an array. Nothing is required
        ''' here: Nothing is accepted.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Destination() As Waypoint
            Get
                Return Me.DestinationField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DestinationField, value) <> true) Then
                    Me.DestinationField = value
                    Me.RaisePropertyChanged("Destination")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Options() As MajorRoutesOptions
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
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="RouteRequest", [Namespace]:="http://dev.virtualearth.net/webservices/v1/route"),  _
     System.SerializableAttribute()>  _
    Public Class RouteRequest
        Inherits RequestBase
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private OptionsField As RouteOptions
        
        ''' <summary>
        ''' Stored as the caller's array itself, so later edits to that array show up in the
        ''' request.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private WaypointsField() As Waypoint
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Options() As RouteOptions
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Waypoints() As Waypoint()
            Get
                Return Me.WaypointsField
            End Get
            Set
                ' Only replacing the whole array raises the event. Writing an element in place, as
                ' in Waypoints(0) = other, changes the request with no notification. Nothing
                ' checks the length, so Nothing or an empty array is accepted as given.
                If (Object.ReferenceEquals(Me.WaypointsField, value) <> true) Then
                    Me.WaypointsField = value
                    Me.RaisePropertyChanged("Waypoints")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' MajorRoutesOptions is a known type, so an instance placed in RouteRequest.Options serializes
    ''' as the derived contract with ReturnRoutes included.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="RouteOptions", [Namespace]:="http://dev.virtualearth.net/webservices/v1/route"),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(MajorRoutesOptions)),  _
     System.SerializableAttribute()>  _
    Public Class RouteOptions
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Same role as in UserProfile: unknown members from the service survive a read-then-send
        ''' cycle but not a binary copy.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ModeField As TravelMode
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private OptimizationField As RouteOptimization
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RoutePathTypeField As RoutePathType
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TrafficUsageField As TrafficUsage
        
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
        Public Property Mode() As TravelMode
            Get
                Return Me.ModeField
            End Get
            Set
                ' Uses the same enum rule as UserProfile.DeviceType: reassigning the current
                ' member is silent, and an unset value is sent as zero.
                If (Me.ModeField.Equals(value) <> true) Then
                    Me.ModeField = value
                    Me.RaisePropertyChanged("Mode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Optimization() As RouteOptimization
            Get
                Return Me.OptimizationField
            End Get
            Set
                If (Me.OptimizationField.Equals(value) <> true) Then
                    Me.OptimizationField = value
                    Me.RaisePropertyChanged("Optimization")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property RoutePathType() As RoutePathType
            Get
                Return Me.RoutePathTypeField
            End Get
            Set
                If (Me.RoutePathTypeField.Equals(value) <> true) Then
                    Me.RoutePathTypeField = value
                    Me.RaisePropertyChanged("RoutePathType")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TrafficUsage() As TrafficUsage
            Get
                Return Me.TrafficUsageField
            End Get
            Set
                If (Me.TrafficUsageField.Equals(value) <> true) Then
                    Me.TrafficUsageField = value
                    Me.RaisePropertyChanged("TrafficUsage")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Both Description and Location may be Nothing. Neither setter checks the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Waypoint", [Namespace]:="http://dev.virtualearth.net/webservices/v1/route"),  _
     System.SerializableAttribute()>  _
    Public Class Waypoint
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DescriptionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LocationField As Location
        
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
        Public Property Description() As String
            Get
                Return Me.DescriptionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DescriptionField, value) <> true) Then
                    Me.DescriptionField = value
                    Me.RaisePropertyChanged("Description")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Location() As Location
            Get
                Return Me.LocationField
            End Get
            Set
                If (Object.ReferenceEquals(Me.LocationField, value) <> true) Then
                    Me.LocationField = value
                    Me.RaisePropertyChanged("Location")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Heading", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common"),  _
     System.SerializableAttribute()>  _
    Public Class Heading
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Orientation is not normalised, so values such as 370 or -10 are stored and sent as
        ''' given.
        ''' </summary>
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
                ' over NaN, or -0.0 over 0.0, therefore stores nothing and raises nothing, and the
                ' field keeps 0.0.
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
    ''' Confidence changes raise the PropertyChanged event declared on Location, so a listener
    ''' attached as a Location sees them. Confidence is written after the inherited Altitude,
    ''' Latitude and Longitude.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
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
                If (Me.ConfidenceField.Equals(value) <> true) Then
                    Me.ConfidenceField = value
                    Me.RaisePropertyChanged("Confidence")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The KnownType list is what lets Polygon, Circle and Rectangle travel where a ShapeBase is
    ''' declared. A new subclass left off this list fails to serialize through a ShapeBase member.
    ''' ShapeBase defines no data members, so a plain instance carries only extension data.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ShapeBase", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common"),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Polygon)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Circle)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(Rectangle)),  _
     System.SerializableAttribute()>  _
    Public Class ShapeBase
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Shape subclasses share this single store of unknown members; they declare none of their
        ''' own.
        ''' </summary>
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
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="SizeOfint", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common"),  _
     System.SerializableAttribute()>  _
    Public Class SizeOfint
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Height and Width accept any Integer, including zero and negatives. When unset, both are
        ''' sent as 0.
        ''' </summary>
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
    ''' GeocodeLocation and UserLocation are known types, so either can fill any Location-typed
    ''' member, such as Waypoint.Location or the Rectangle corners.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Location", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common"),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(GeocodeLocation)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(UserLocation)),  _
     System.SerializableAttribute()>  _
    Public Class Location
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Subclasses GeocodeLocation and UserLocation share this store and this PropertyChanged
        ''' event.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Unset coordinates stay 0.0 and are still written, so a Location left unfilled sends
        ''' latitude 0 and longitude 0 instead of omitting them. No range is checked: any Double,
        ''' such as 500 or NaN, is accepted.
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
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="GeocodeLocation", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common"),  _
     System.SerializableAttribute()>  _
    Public Class GeocodeLocation
        Inherits Location
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CalculationMethodField As String
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CalculationMethod() As String
            Get
                Return Me.CalculationMethodField
            End Get
            Set
                ' Compared by reference, like the other string properties, so an equal but
                ' distinct string raises the event.
                If (Object.ReferenceEquals(Me.CalculationMethodField, value) <> true) Then
                    Me.CalculationMethodField = value
                    Me.RaisePropertyChanged("CalculationMethod")
                End If
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Rectangle", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common"),  _
     System.SerializableAttribute()>  _
    Public Class Rectangle
        Inherits ShapeBase
        
        ''' <summary>
        ''' Neither corner setter compares the two corners, so any pair of Locations, or Nothing, is
        ''' accepted.
        ''' </summary>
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
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Circle", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common"),  _
     System.SerializableAttribute()>  _
    Public Class Circle
        Inherits ShapeBase
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CenterField As Location
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DistanceUnitField As DistanceUnit
        
        ''' <summary>
        ''' Radius accepts any Double, including zero, negatives and NaN. DistanceUnit is stored
        ''' separately and never checked against it.
        ''' </summary>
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
                If (Me.RadiusField.Equals(value) <> true) Then
                    Me.RadiusField = value
                    Me.RaisePropertyChanged("Radius")
                End If
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Polygon", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common"),  _
     System.SerializableAttribute()>  _
    Public Class Polygon
        Inherits ShapeBase
        
        ''' <summary>
        ''' Vertices accepts any array, including Nothing, an empty one, or one with fewer than
        ''' three points. Replacing an element in place raises no event.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private VerticesField() As Location
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Vertices() As Location()
            Get
                Return Me.VerticesField
            End Get
            Set
                If (Object.ReferenceEquals(Me.VerticesField, value) <> true) Then
                    Me.VerticesField = value
                    Me.RaisePropertyChanged("Vertices")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries the four RouteOptions members plus ReturnRoutes. The inherited members are written
    ''' first.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="MajorRoutesOptions", [Namespace]:="http://dev.virtualearth.net/webservices/v1/route"),  _
     System.SerializableAttribute()>  _
    Public Class MajorRoutesOptions
        Inherits RouteOptions
        
        ''' <summary>
        ''' As a Boolean, ReturnRoutes is always written, so leaving it unset sends False rather
        ''' than omitting it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ReturnRoutesField As Boolean
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ReturnRoutes() As Boolean
            Get
                Return Me.ReturnRoutesField
            End Get
            Set
                ' Reassigning the current value raises nothing. Only a change between True and
                ' False notifies.
                If (Me.ReturnRoutesField.Equals(value) <> true) Then
                    Me.ReturnRoutesField = value
                    Me.RaisePropertyChanged("ReturnRoutes")
                End If
            End Set
        End Property
    End Class
End Namespace
