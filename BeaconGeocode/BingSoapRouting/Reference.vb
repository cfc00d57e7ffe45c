' Defines the request, response and shared value classes that DataContractSerializer writes and
' reads for a routing SOAP service, plus the enums those classes use. A caller fills a
' RouteRequest or MajorRoutesRequest with the RequestBase header (credentials, culture, execution
' options, user profile) and the route-specific waypoints and options. The serializer writes it
' using the contract names and XML namespaces given in the attributes. The reply is read into a
' RouteResponse or MajorRoutesResponse, whose RouteResult nests legs, itinerary items, a point
' path and summaries. Every class keeps its state in private backing fields. Each data setter
' raises PropertyChanged only when the incoming value differs from the stored one: by reference
' for objects, strings and arrays, and by Equals for numbers, Booleans and enums.
Imports System.Runtime.Serialization
Imports System

Namespace BingSoapRouting
    
    ''' <summary>
    ''' Common header inherited by both request classes. The KnownType entries let any slot declared
    ''' as RequestBase carry a MajorRoutesRequest or RouteRequest instance; the serializer writes an
    ''' xsi:type for it and reads it back as the subclass. If either entry is removed, serializing
    ''' that subclass through a RequestBase-typed slot throws instead of producing XML. The
    ''' inherited members are written in this class's contract namespace, and each derived class's
    ''' own members are written in its own namespace.
    ''' </summary>
    <System.Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="RequestBase", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common"),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(MajorRoutesRequest)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(RouteRequest))>  _
    Public Class RequestBase
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds any XML elements read for this object that match no data member, so a
        ''' read-then-write round trip sends them back unchanged. NonSerialized keeps it out of
        ''' classic [Serializable] formatting only, so that path drops the unknown elements.
        ''' </summary>
        <System.NonSerialized()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets a classic formatter accept a stream that lacks this field, leaving it
        ''' Nothing. With DataContractSerializer the matching DataMember is not required by default,
        ''' so an absent element likewise leaves the field at its default.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CredentialsField As Credentials
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CultureField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ExecutionOptionsField As ExecutionOptions
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UserProfileField As UserProfile
        
        ''' <summary>
        ''' Browsable(false) hides this plumbing property from property grids. Unlike the data
        ''' properties, its setter has no change check and raises no PropertyChanged, so replacing
        ''' the extension data is silent.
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
        ''' Every reference-typed setter in these classes follows this pattern. Assigning the
        ''' instance already stored, or Nothing when Nothing is stored, is a no-op with no event.
        ''' Any other instance replaces the field and raises PropertyChanged, even when it holds
        ''' identical ApplicationId and Token values. Editing properties inside the current
        ''' Credentials object raises that object's own event, not this one.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Credentials() As Credentials
            Get
                Return Me.CredentialsField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CredentialsField, value) <> true) Then
                    Me.CredentialsField = value
                    Me.RaisePropertyChanged("Credentials")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Strings are compared by reference here, not by content. A separately built string with
        ''' the same characters as the stored one still replaces it and raises "Culture" again. The
        ''' value is stored as given, with no culture-name validation, and Nothing is accepted.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Culture() As String
            Get
                Return Me.CultureField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CultureField, value) <> true) Then
                    Me.CultureField = value
                    Me.RaisePropertyChanged("Culture")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Holds the shared ExecutionOptions object. Toggling SuppressFaults on the object already
        ''' assigned raises the event on ExecutionOptions only; this property fires only when a
        ''' different instance is assigned.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ExecutionOptions() As ExecutionOptions
            Get
                Return Me.ExecutionOptionsField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ExecutionOptionsField, value) <> true) Then
                    Me.ExecutionOptionsField = value
                    Me.RaisePropertyChanged("ExecutionOptions")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' A UserProfile groups the caller's context: heading, location, device, unit, IP, map view
        ''' and screen size. Nested changes stay local to that object, and only swapping the whole
        ''' instance raises "UserProfile" here.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UserProfile() As UserProfile
            Get
                Return Me.UserProfileField
            End Get
            Set
                If (Object.ReferenceEquals(Me.UserProfileField, value) <> true) Then
                    Me.UserProfileField = value
                    Me.RaisePropertyChanged("UserProfile")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Raised synchronously on the thread that ran the setter, after the backing field is
        ''' assigned, so a handler reading the property sees the new value. The derived request
        ''' classes have no event of their own; their property names arrive through this one.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so subclasses can raise this class's event under their own property names. The
        ''' name is a plain string, so renaming a property without updating its literal leaves
        ''' handlers listening for a name that no longer fires. With no subscribers, RaiseEvent does
        ''' nothing.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries the two authentication strings sent in the request header. Neither value is
    ''' validated or required here; both may stay Nothing and are then written as nil elements.
    ''' </summary>
    <System.Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Credentials", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common")>  _
    Public Class Credentials
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerialized()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' ApplicationIdField and TokenField are independent: setting one never clears or checks
        ''' the other.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ApplicationIdField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TokenField As String
        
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
        Public Property ApplicationId() As String
            Get
                Return Me.ApplicationIdField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ApplicationIdField, value) <> true) Then
                    Me.ApplicationIdField = value
                    Me.RaisePropertyChanged("ApplicationId")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Token() As String
            Get
                Return Me.TokenField
            End Get
            Set
                ' Same reference-comparison rule as ApplicationId: reassigning an equal-content
                ' but distinct string raises "Token" again.
                If (Object.ReferenceEquals(Me.TokenField, value) <> true) Then
                    Me.TokenField = value
                    Me.RaisePropertyChanged("Token")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Wraps request-level execution switches; at present that is the single SuppressFaults flag.
    ''' </summary>
    <System.Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ExecutionOptions", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common")>  _
    Public Class ExecutionOptions
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerialized()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Defaults to False on a new object. Because DataMember emits default values, False is
        ''' still written into the request when the flag is never set.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SuppressFaultsField As Boolean
        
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
        Public Property SuppressFaults() As Boolean
            Get
                Return Me.SuppressFaultsField
            End Get
            Set
                ' For value types the check uses Equals. On a new object, assigning False raises
                ' no event because the field already holds False; the first True raises once, and
                ' a repeated True raises nothing.
                If (Me.SuppressFaultsField.Equals(value) <> true) Then
                    Me.SuppressFaultsField = value
                    Me.RaisePropertyChanged("SuppressFaults")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace

Namespace BingSoapRouting
    
    ''' <summary>
    ''' Client context sent with each request. All seven members are optional and unvalidated, and
    ''' the value-typed ones start at their zero values: DeviceType Desktop and DistanceUnit
    ''' Kilometer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="UserProfile", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common"),  _
     System.SerializableAttribute()>  _
    Public Class UserProfile
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Optional heading object; Nothing means no heading element content is supplied, and it is
        ''' written as nil.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CurrentHeadingField As Heading
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CurrentLocationField As UserLocation
        
        ''' <summary>
        ''' Zero-initialised, so an untouched profile reports Desktop, the member numbered 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DeviceTypeField As DeviceType
        
        ''' <summary>
        ''' Zero-initialised to Kilometer. It is independent of Circle.DistanceUnit, so changing one
        ''' never affects the other.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DistanceUnitField As DistanceUnit
        
        ''' <summary>
        ''' Kept as a plain string; nothing here parses it or checks that it is a well-formed
        ''' address.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IPAddressField As String
        
        ''' <summary>
        ''' Declared as ShapeBase, so it can hold a Polygon, Circle or Rectangle through ShapeBase's
        ''' KnownType list. A bare ShapeBase instance carries no geometry, only extension data.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MapViewField As ShapeBase
        
        ''' <summary>
        ''' Width and height container; nothing checks that either value is positive.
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
                If (Object.ReferenceEquals(Me.CurrentHeadingField, value) <> true) Then
                    Me.CurrentHeadingField = value
                    Me.RaisePropertyChanged("CurrentHeading")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Typed as UserLocation, a Location plus Confidence. Assigning a plain Location or a
        ''' GeocodeLocation is a type error at compile time, because VB does not narrow a base class
        ''' to a subclass implicitly.
        ''' </summary>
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
                ' Enum Equals compares the stored numeric value. Re-assigning Desktop to a fresh
                ' profile raises nothing, because the field already holds 0.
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
                ' Setting Mile on a new profile stores 1 and raises "DistanceUnit" once; setting
                ' Mile again raises nothing.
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
    ''' Request for major routes toward one destination. It inherits the RequestBase header and
    ''' event. Its own two members are written in the route namespace after the inherited
    ''' common-namespace members, since the serializer writes base-class members before derived
    ''' ones.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="MajorRoutesRequest", [Namespace]:="http://dev.virtualearth.net/webservices/v1/route"),  _
     System.SerializableAttribute()>  _
    Public Class MajorRoutesRequest
        Inherits RequestBase
        
        ''' <summary>
        ''' Single target waypoint. Nothing here requires it to be set before sending, so an unset
        ''' value is written as nil.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DestinationField As Waypoint
        
        ''' <summary>
        ''' Typed as MajorRoutesOptions, so only that subclass of RouteOptions fits here; its
        ''' ReturnRoutes flag rides along with the four inherited settings.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private OptionsField As MajorRoutesOptions
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Destination() As Waypoint
            Get
                Return Me.DestinationField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DestinationField, value) <> true) Then
                    Me.DestinationField = value
                    ' Raised through RequestBase's protected helper, so subscribers to
                    ' RequestBase.PropertyChanged receive the name "Destination" from this
                    ' subclass.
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
    
    ''' <summary>
    ''' Standard route request: an ordered waypoint array plus route options, on top of the
    ''' inherited header.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="RouteRequest", [Namespace]:="http://dev.virtualearth.net/webservices/v1/route"),  _
     System.SerializableAttribute()>  _
    Public Class RouteRequest
        Inherits RequestBase
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private OptionsField As RouteOptions
        
        ''' <summary>
        ''' Array of waypoints in the order given. Nothing checks the count, null entries or
        ''' duplicates.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private WaypointsField() As Waypoint
        
        ''' <summary>
        ''' Declared as RouteOptions, but it may hold a MajorRoutesOptions instance because
        ''' RouteOptions lists it as a known type.
        ''' </summary>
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
                ' The array is compared by reference. Replacing the whole array raises
                ' "Waypoints", but writing Waypoints(i) = x into the stored array changes the data
                ' silently, with no event.
                If (Object.ReferenceEquals(Me.WaypointsField, value) <> true) Then
                    Me.WaypointsField = value
                    Me.RaisePropertyChanged("Waypoints")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Route calculation settings, all four of them enums. A new instance reads Driving,
    ''' MinimizeTime, RoutePathType.None and TrafficUsage.None, because each field starts at 0.
    ''' MajorRoutesOptions extends it, and the KnownType entry lets it travel in RouteOptions-typed
    ''' slots.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="RouteOptions", [Namespace]:="http://dev.virtualearth.net/webservices/v1/route"),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(MajorRoutesOptions)),  _
     System.SerializableAttribute()>  _
    Public Class RouteOptions
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' ModeField starts at 0, which is TravelMode.Driving.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ModeField As TravelMode
        
        ''' <summary>
        ''' OptimizationField starts at 0, which is RouteOptimization.MinimizeTime.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private OptimizationField As RouteOptimization
        
        ''' <summary>
        ''' RoutePathTypeField starts at 0, which is RoutePathType.None. The Points value has to be
        ''' assigned explicitly to select it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RoutePathTypeField As RoutePathType
        
        ''' <summary>
        ''' TrafficUsageField starts at 0, which is TrafficUsage.None.
        ''' </summary>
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
                ' Assigning Walking to a new instance stores 1 and raises "Mode". Assigning
                ' Driving back raises again because 0 differs from 1.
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
                ' Casting an undefined number such as 5 to RoutePathType is accepted and stored
                ' here, because the setter only compares values and never checks membership.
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
    ''' A stop in a route: optional text plus an optional location. Nothing enforces that at least
    ''' one of the two is present.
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
        
        ''' <summary>
        ''' Declared as Location, so a GeocodeLocation or UserLocation can be stored here through
        ''' Location's KnownType list.
        ''' </summary>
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
    
    ''' <summary>
    ''' Wraps a single Double orientation. No range or normalisation is applied: a value such as 370
    ''' or -10 is stored exactly as given.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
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
                ' Double.Equals treats NaN as equal to NaN, so assigning NaN twice raises the
                ' event once. It treats 0.0 and -0.0 as equal, so assigning -0.0 over a stored 0.0
                ' neither stores the negative zero nor raises.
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
    ''' A Location with an added Confidence, used for the user's current position. It shares
    ''' Location's event, extension data and the three coordinate properties.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="UserLocation", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common"),  _
     System.SerializableAttribute()>  _
    Public Class UserLocation
        Inherits Location
        
        ''' <summary>
        ''' Starts at 0, so an untouched UserLocation reports Confidence.High, not an unknown level.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ConfidenceField As Confidence
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Confidence() As Confidence
            Get
                Return Me.ConfidenceField
            End Get
            Set
                ' Raised through Location's protected helper, so Location.PropertyChanged
                ' subscribers receive "Confidence" as well as the coordinate names.
                If (Me.ConfidenceField.Equals(value) <> true) Then
                    Me.ConfidenceField = value
                    Me.RaisePropertyChanged("Confidence")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Abstract-like base for map shapes with no data members of its own; it carries only extension
    ''' data and the change event. The three KnownType entries let a ShapeBase slot carry a Polygon,
    ''' Circle or Rectangle.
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
    ''' Integer width and height pair. Both start at 0 and accept any Integer, including negative
    ''' values.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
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
                ' Integer Equals: on a new instance, assigning 0 raises nothing; assigning 480
                ' raises "Height" once.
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
    ''' Geographic point with three Double coordinates, all defaulting to 0. An untouched Location
    ''' therefore reads as latitude 0, longitude 0, altitude 0, which cannot be told apart from a
    ''' real point there. No range checks apply, so a latitude of 91 is stored as given.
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
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Zero on a new object. It is written in every serialized Location, whether or not it was
        ''' set.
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
                ' Worked case: a new Location holds 0. Setting 0.0 raises nothing, setting 47.6
                ' stores it and raises "Latitude" once, and setting 47.6 again raises nothing. The
                ' same NaN and signed-zero behaviour as Heading.Orientation applies.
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
                ' Longitude is unbounded here too: 190 or -200 is stored without wrapping.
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
    ''' A Location plus a CalculationMethod string. Through Location's KnownType list it can appear
    ''' wherever a Location is declared, such as Waypoint.Location or RoutePath.Points.
    ''' </summary>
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
                ' Plain string, compared by reference like the other strings. Its content is not
                ' interpreted anywhere in this code.
                If (Object.ReferenceEquals(Me.CalculationMethodField, value) <> true) Then
                    Me.CalculationMethodField = value
                    Me.RaisePropertyChanged("CalculationMethod")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Bounding box given by two corner Locations. Nothing checks that Northeast actually lies
    ''' north and east of Southwest, and either corner may be Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Rectangle", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common"),  _
     System.SerializableAttribute()>  _
    Public Class Rectangle
        Inherits ShapeBase
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NortheastField As Location
        
        ''' <summary>
        ''' Holds its own Location instance. Assigning the same object to both corners is allowed,
        ''' and that yields a zero-area box.
        ''' </summary>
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
    
    ''' <summary>
    ''' Center, radius and the unit the radius is expressed in. The unit starts at Kilometer, so a
    ''' Circle with Radius 5 and no unit set is sent as 5 with DistanceUnit Kilometer.
    ''' </summary>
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
        ''' Radius is not validated, so zero, negative or NaN values are stored and sent as they
        ''' are.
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
    
    ''' <summary>
    ''' Shape defined by an array of vertices. Nothing checks the vertex count, whether the ring is
    ''' closed, or whether entries are Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Polygon", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common"),  _
     System.SerializableAttribute()>  _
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
                ' The array is compared by reference: editing Vertices(i) in the stored array
                ' raises no event; only assigning a new array raises one.
                If (Object.ReferenceEquals(Me.VerticesField, value) <> true) Then
                    Me.VerticesField = value
                    Me.RaisePropertyChanged("Vertices")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' RouteOptions extended with one Boolean; the four inherited enum settings keep the same zero
    ''' defaults.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="MajorRoutesOptions", [Namespace]:="http://dev.virtualearth.net/webservices/v1/route"),  _
     System.SerializableAttribute()>  _
    Public Class MajorRoutesOptions
        Inherits RouteOptions
        
        ''' <summary>
        ''' Starts False, and because default values are emitted it is sent as false unless set to
        ''' True.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ReturnRoutesField As Boolean
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ReturnRoutes() As Boolean
            Get
                Return Me.ReturnRoutesField
            End Get
            Set
                If (Me.ReturnRoutesField.Equals(value) <> true) Then
                    Me.ReturnRoutesField = value
                    Me.RaisePropertyChanged("ReturnRoutes")
                End If
            End Set
        End Property
    End Class
End Namespace

Namespace BingSoapRouting
    
    ''' <summary>
    ''' Common part of both responses: a logo URI and a ResponseSummary. The KnownType entries let a
    ''' ResponseBase-typed slot be read back as MajorRoutesResponse or RouteResponse.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ResponseBase", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common"),  _
     System.SerializableAttribute(),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(MajorRoutesResponse)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(RouteResponse))>  _
    Public Class ResponseBase
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Typed System.Uri rather than String, so the serializer converts the XML text to a Uri
        ''' while reading.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BrandLogoUriField As System.Uri
        
        ''' <summary>
        ''' Can be Nothing when the response carries no summary element, so code must test it before
        ''' reading StatusCode or FaultReason from it.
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
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ResponseSummary", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common"),  _
     System.SerializableAttribute()>  _
    Public Class ResponseSummary
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Starts at 0, which is AuthenticationResultCode.None.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AuthenticationResultCodeField As AuthenticationResultCode
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CopyrightField As String
        
        ''' <summary>
        ''' Free-text reason string, stored as received with no parsing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FaultReasonField As String
        
        ''' <summary>
        ''' Starts at 0, which is ResponseStatusCode.Success. A ResponseSummary whose StatusCode was
        ''' never set or never read therefore reports Success, so a check for Success alone cannot
        ''' tell a real success from a missing code.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StatusCodeField As ResponseStatusCode
        
        ''' <summary>
        ''' Opaque identifier string, stored and returned unchanged.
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
                ' A change from None to ValidCredentials (0 to 2) raises
                ' "AuthenticationResultCode" once. Deserialization writes the backing fields
                ' directly, so reading a response does not raise these events.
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
                ' Compared with Equals on the enum's numeric value; assigning Success to a new
                ' summary raises nothing because 0 is already stored.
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
    ''' Response holding an array of routes and an array of starting waypoints. The base is named by
    ''' its fully qualified path, which is the same ResponseBase class declared in this namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="MajorRoutesResponse", [Namespace]:="http://dev.virtualearth.net/webservices/v1/route"),  _
     System.SerializableAttribute()>  _
    Public Class MajorRoutesResponse
        Inherits BeaconGeocode.BingSoapRouting.ResponseBase
        
        ''' <summary>
        ''' Array of results. It may be Nothing or empty, and the code here assumes nothing about
        ''' its length or order.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RoutesField() As RouteResult
        
        ''' <summary>
        ''' Starting waypoints returned with the routes. This array is kept separately from Routes,
        ''' and nothing here pairs its entries with the routes by index.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StartingPointsField() As Waypoint
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Routes() As RouteResult()
            Get
                Return Me.RoutesField
            End Get
            Set
                If (Object.ReferenceEquals(Me.RoutesField, value) <> true) Then
                    Me.RoutesField = value
                    Me.RaisePropertyChanged("Routes")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property StartingPoints() As Waypoint()
            Get
                Return Me.StartingPointsField
            End Get
            Set
                If (Object.ReferenceEquals(Me.StartingPointsField, value) <> true) Then
                    Me.StartingPointsField = value
                    Me.RaisePropertyChanged("StartingPoints")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Response holding a single RouteResult, along with the inherited logo and summary.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="RouteResponse", [Namespace]:="http://dev.virtualearth.net/webservices/v1/route"),  _
     System.SerializableAttribute()>  _
    Public Class RouteResponse
        Inherits BeaconGeocode.BingSoapRouting.ResponseBase
        
        ''' <summary>
        ''' Can be Nothing when the reply has no result element, for example alongside a non-success
        ''' StatusCode in ResponseSummary.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ResultField As RouteResult
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Result() As RouteResult
            Get
                Return Me.ResultField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ResultField, value) <> true) Then
                    Me.ResultField = value
                    Me.RaisePropertyChanged("Result")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One calculated route: its legs, an optional point path and an overall summary.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="RouteResult", [Namespace]:="http://dev.virtualearth.net/webservices/v1/route"),  _
     System.SerializableAttribute()>  _
    Public Class RouteResult
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Legs in the order received. Each leg carries its own RouteSummary, separate from the
        ''' route-level Summary.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LegsField() As RouteLeg
        
        ''' <summary>
        ''' Separate object holding the route geometry. It is Nothing when no path element arrives.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RoutePathField As RoutePath
        
        ''' <summary>
        ''' Route-wide totals. Each RouteLeg and ItineraryItem carries its own RouteSummary of the
        ''' same type.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SummaryField As RouteSummary
        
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
        Public Property Legs() As RouteLeg()
            Get
                Return Me.LegsField
            End Get
            Set
                If (Object.ReferenceEquals(Me.LegsField, value) <> true) Then
                    Me.LegsField = value
                    Me.RaisePropertyChanged("Legs")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property RoutePath() As RoutePath
            Get
                Return Me.RoutePathField
            End Get
            Set
                If (Object.ReferenceEquals(Me.RoutePathField, value) <> true) Then
                    Me.RoutePathField = value
                    Me.RaisePropertyChanged("RoutePath")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Summary() As RouteSummary
            Get
                Return Me.SummaryField
            End Get
            Set
                If (Object.ReferenceEquals(Me.SummaryField, value) <> true) Then
                    Me.SummaryField = value
                    Me.RaisePropertyChanged("Summary")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Route geometry as an ordered array of Locations.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="RoutePath", [Namespace]:="http://dev.virtualearth.net/webservices/v1/route"),  _
     System.SerializableAttribute()>  _
    Public Class RoutePath
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Point array that may be Nothing or empty. Entries can be any Location subtype allowed by
        ''' Location's KnownType list.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PointsField() As Location
        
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
        Public Property Points() As Location()
            Get
                Return Me.PointsField
            End Get
            Set
                If (Object.ReferenceEquals(Me.PointsField, value) <> true) Then
                    Me.PointsField = value
                    Me.RaisePropertyChanged("Points")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Totals for a route, a leg or a single itinerary step: bounding box, distance and travel
    ''' time. The same class is used at all three levels.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="RouteSummary", [Namespace]:="http://dev.virtualearth.net/webservices/v1/route"),  _
     System.SerializableAttribute()>  _
    Public Class RouteSummary
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' A Rectangle whose corners may be Nothing, as with any Rectangle.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BoundingRectangleField As Rectangle
        
        ''' <summary>
        ''' Double distance. This object records no unit for it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DistanceField As Double
        
        ''' <summary>
        ''' Whole seconds held as a Long. Worked example: 5400 \ 3600 gives 1 hour and (5400 Mod
        ''' 3600) \ 60 gives 30 minutes, so 5400 means 1 h 30 min.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TimeInSecondsField As Long
        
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
        Public Property BoundingRectangle() As Rectangle
            Get
                Return Me.BoundingRectangleField
            End Get
            Set
                If (Object.ReferenceEquals(Me.BoundingRectangleField, value) <> true) Then
                    Me.BoundingRectangleField = value
                    Me.RaisePropertyChanged("BoundingRectangle")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Distance() As Double
            Get
                Return Me.DistanceField
            End Get
            Set
                If (Me.DistanceField.Equals(value) <> true) Then
                    Me.DistanceField = value
                    Me.RaisePropertyChanged("Distance")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TimeInSeconds() As Long
            Get
                Return Me.TimeInSecondsField
            End Get
            Set
                If (Me.TimeInSecondsField.Equals(value) <> true) Then
                    Me.TimeInSecondsField = value
                    Me.RaisePropertyChanged("TimeInSeconds")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' One leg of a route: the actual start and end points, the ordered itinerary steps and a leg
    ''' summary.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="RouteLeg", [Namespace]:="http://dev.virtualearth.net/webservices/v1/route"),  _
     System.SerializableAttribute()>  _
    Public Class RouteLeg
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' ActualEnd and ActualStart are separate Location instances. They may differ from the
        ''' input waypoints' coordinates, and nothing here compares them.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ActualEndField As Location
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ActualStartField As Location
        
        ''' <summary>
        ''' Steps in received order; the array may be Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ItineraryField() As ItineraryItem
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SummaryField As RouteSummary
        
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
        Public Property ActualEnd() As Location
            Get
                Return Me.ActualEndField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ActualEndField, value) <> true) Then
                    Me.ActualEndField = value
                    Me.RaisePropertyChanged("ActualEnd")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ActualStart() As Location
            Get
                Return Me.ActualStartField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ActualStartField, value) <> true) Then
                    Me.ActualStartField = value
                    Me.RaisePropertyChanged("ActualStart")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Itinerary() As ItineraryItem()
            Get
                Return Me.ItineraryField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ItineraryField, value) <> true) Then
                    Me.ItineraryField = value
                    Me.RaisePropertyChanged("Itinerary")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Summary() As RouteSummary
            Get
                Return Me.SummaryField
            End Get
            Set
                If (Object.ReferenceEquals(Me.SummaryField, value) <> true) Then
                    Me.SummaryField = value
                    Me.RaisePropertyChanged("Summary")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' A single itinerary step: the instruction text, maneuver, location, compass direction, hints,
    ''' warnings and a step summary.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ItineraryItem", [Namespace]:="http://dev.virtualearth.net/webservices/v1/route"),  _
     System.SerializableAttribute()>  _
    Public Class ItineraryItem
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Direction kept as free text rather than an enum, so its values are not constrained by
        ''' this code.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CompassDirectionField As String
        
        ''' <summary>
        ''' Hint array; Nothing when the step has no hints element.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private HintsField() As ItineraryItemHint
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LocationField As Location
        
        ''' <summary>
        ''' Starts at ManeuverType.None (0) until a value is set or read.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ManeuverTypeField As ManeuverType
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SummaryField As RouteSummary
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TextField As String
        
        ''' <summary>
        ''' Array of warning objects, compared by reference on set like every other array property
        ''' here.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private WarningsField() As ItineraryItemWarning
        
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
        Public Property CompassDirection() As String
            Get
                Return Me.CompassDirectionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CompassDirectionField, value) <> true) Then
                    Me.CompassDirectionField = value
                    Me.RaisePropertyChanged("CompassDirection")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Hints() As ItineraryItemHint()
            Get
                Return Me.HintsField
            End Get
            Set
                If (Object.ReferenceEquals(Me.HintsField, value) <> true) Then
                    Me.HintsField = value
                    Me.RaisePropertyChanged("Hints")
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ManeuverType() As ManeuverType
            Get
                Return Me.ManeuverTypeField
            End Get
            Set
                If (Me.ManeuverTypeField.Equals(value) <> true) Then
                    Me.ManeuverTypeField = value
                    Me.RaisePropertyChanged("ManeuverType")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Summary() As RouteSummary
            Get
                Return Me.SummaryField
            End Get
            Set
                If (Object.ReferenceEquals(Me.SummaryField, value) <> true) Then
                    Me.SummaryField = value
                    Me.RaisePropertyChanged("Summary")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Text() As String
            Get
                Return Me.TextField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TextField, value) <> true) Then
                    Me.TextField = value
                    Me.RaisePropertyChanged("Text")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Warnings() As ItineraryItemWarning()
            Get
                Return Me.WarningsField
            End Get
            Set
                If (Object.ReferenceEquals(Me.WarningsField, value) <> true) Then
                    Me.WarningsField = value
                    Me.RaisePropertyChanged("Warnings")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' A text hint paired with its kind.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ItineraryItemHint", [Namespace]:="http://dev.virtualearth.net/webservices/v1/route"),  _
     System.SerializableAttribute()>  _
    Public Class ItineraryItemHint
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Starts at 0, which is PreviousIntersection, so a hint whose type was never set reads as
        ''' PreviousIntersection rather than as an empty value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private HintTypeField As ItineraryItemHintType
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TextField As String
        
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
        Public Property HintType() As ItineraryItemHintType
            Get
                Return Me.HintTypeField
            End Get
            Set
                If (Me.HintTypeField.Equals(value) <> true) Then
                    Me.HintTypeField = value
                    Me.RaisePropertyChanged("HintType")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Text() As String
            Get
                Return Me.TextField
            End Get
            Set
                If (Object.ReferenceEquals(Me.TextField, value) <> true) Then
                    Me.TextField = value
                    Me.RaisePropertyChanged("Text")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace

Namespace BingSoapRouting
    
    ''' <summary>
    ''' Overall outcome code. Members carry EnumMember with no Value, so each is written and read by
    ''' its member name; renaming a member changes the wire value, while renumbering changes only
    ''' the integer seen in code.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")>  _
    <System.Runtime.Serialization.DataContractAttribute(Name:="ResponseStatusCode", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common")>  _
    Public Enum ResponseStatusCode
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Success = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BadRequest = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        ServerError = 2
    End Enum
    
    ''' <summary>
    ''' Authentication outcome. The numbers skip 5 and 6, so casting those integers yields values
    ''' with no member name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="AuthenticationResultCode", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common")>  _
    Public Enum AuthenticationResultCode
        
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
        ''' Numbered 7, not 5. Code that stores or compares these codes as integers must use 7.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        NotAuthorized = 7
    End Enum
    
    ''' <summary>
    ''' Unit selector shared by UserProfile.DistanceUnit and Circle.DistanceUnit; Kilometer is the
    ''' zero default for both.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DistanceUnit", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common")>  _
    Public Enum DistanceUnit
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Kilometer = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Mile = 1
    End Enum
    
    ''' <summary>
    ''' Desktop is 0, so it is the value of any field of this type that was never set.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DeviceType", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common")>  _
    Public Enum DeviceType
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Desktop = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Mobile = 1
    End Enum
    
    ''' <summary>
    ''' High is numbered 0, so it is the default of UserLocation.Confidence; the numbers rise as the
    ''' names go from High to Low.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")>  _
    <System.Runtime.Serialization.DataContractAttribute(Name:="Confidence", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common")>  _
    Public Enum Confidence
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        High = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Medium = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Low = 2
    End Enum
    
    ''' <summary>
    ''' None is 0 and is the default of RouteOptions.TrafficUsage.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="TrafficUsage", [Namespace]:="http://dev.virtualearth.net/webservices/v1/route")>  _
    Public Enum TrafficUsage
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        None = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TrafficBasedTime = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TrafficBasedRouteAndTime = 2
    End Enum
    
    ''' <summary>
    ''' Only two members; None (0) is the default, so Points must be chosen explicitly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="RoutePathType", [Namespace]:="http://dev.virtualearth.net/webservices/v1/route")>  _
    Public Enum RoutePathType
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        None = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Points = 1
    End Enum
    
    ''' <summary>
    ''' Driving (0) is the default of RouteOptions.Mode; Walking is the only alternative.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="TravelMode", [Namespace]:="http://dev.virtualearth.net/webservices/v1/route")>  _
    Public Enum TravelMode
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Driving = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Walking = 1
    End Enum
    
    ''' <summary>
    ''' No None member: the zero value is PreviousIntersection, which any unset hint type therefore
    ''' reports.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ItineraryItemHintType", [Namespace]:="http://dev.virtualearth.net/webservices/v1/route")>  _
    Public Enum ItineraryItemHintType
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        PreviousIntersection = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        NextIntersection = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Landmark = 2
    End Enum
    
    ''' <summary>
    ''' Numbers run 0 to 4 consecutively in declaration order. A numeric test such as &gt;= Moderate
    ''' therefore selects Moderate and Serious.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")>  _
    <System.Runtime.Serialization.DataContractAttribute(Name:="ItineraryWarningSeverity", [Namespace]:="http://dev.virtualearth.net/webservices/v1/route")>  _
    Public Enum ItineraryWarningSeverity
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        None = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        LowImpact = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Minor = 2
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Moderate = 3
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Serious = 4
    End Enum
    
    ''' <summary>
    ''' MinimizeTime is 0 and is the default of RouteOptions.Optimization.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="RouteOptimization", [Namespace]:="http://dev.virtualearth.net/webservices/v1/route")>  _
    Public Enum RouteOptimization
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        MinimizeTime = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        MinimizeDistance = 1
    End Enum
    
    ''' <summary>
    ''' Numbered consecutively from 0 to 59 with None as the zero default. Compound names such as
    ''' TurnRightThenBearLeft are single members, not flag combinations, because the enum has no
    ''' Flags attribute and the values are plain counts.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ManeuverType", [Namespace]:="http://dev.virtualearth.net/webservices/v1/route")>  _
    Public Enum ManeuverType
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        None = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Unknown = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        DepartStart = 2
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        DepartIntermediateStop = 3
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        DepartIntermediateStopReturning = 4
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        ArriveFinish = 5
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        ArriveIntermediateStop = 6
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TurnLeft = 7
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TurnRight = 8
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TurnBack = 9
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        UTurn = 10
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TurnToStayLeft = 11
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TurnToStayRight = 12
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BearLeft = 13
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BearRight = 14
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        KeepToStayLeft = 15
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        KeepToStayRight = 16
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        KeepToStayStraight = 17
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        KeepLeft = 18
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        KeepRight = 19
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        KeepStraight = 20
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Take = 21
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TakeRampLeft = 22
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TakeRampRight = 23
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TakeRampStraight = 24
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        KeepOnrampLeft = 25
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        KeepOnrampRight = 26
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        KeepOnrampStraight = 27
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Merge = 28
        
        ''' <summary>
        ''' Brackets are needed because Continue is a VB keyword. The member name, and so the
        ''' serialized name, is still Continue.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        [Continue] = 29
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        RoadNameChange = 30
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        EnterRoundabout = 31
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        ExitRoundabout = 32
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TurnRightThenTurnRight = 33
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TurnRightThenTurnLeft = 34
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TurnRightThenBearRight = 35
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TurnRightThenBearLeft = 36
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TurnLeftThenTurnLeft = 37
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TurnLeftThenTurnRight = 38
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TurnLeftThenBearLeft = 39
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TurnLeftThenBearRight = 40
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BearRightThenTurnRight = 41
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BearRightThenTurnLeft = 42
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BearRightThenBearRight = 43
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BearRightThenBearLeft = 44
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BearLeftThenTurnLeft = 45
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BearLeftThenTurnRight = 46
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BearLeftThenBearRight = 47
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BearLeftThenBearLeft = 48
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        RampThenHighwayRight = 49
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        RampThenHighwayLeft = 50
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        RampToHighwayStraight = 51
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        EnterThenExitRoundabout = 52
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BearThenMerge = 53
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TurnThenMerge = 54
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BearThenKeep = 55
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Transfer = 56
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Wait = 57
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TakeTransit = 58
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Walk = 59
    End Enum
    
    ''' <summary>
    ''' Warning kinds listed alphabetically, numbered 0 to 30. The zero default is Accident, so any
    ''' field of this type left unset reads as Accident.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ItineraryWarningType", [Namespace]:="http://dev.virtualearth.net/webservices/v1/route")>  _
    Public Enum ItineraryWarningType
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Accident = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        AdminDivisionChange = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BlockedRoad = 2
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        CheckTimetable = 3
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Congestion = 4
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        CountryChange = 5
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        DisabledVehicle = 6
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        GateAccess = 7
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        GetOffTransit = 8
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        GetOnTransit = 9
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        IllegalUTurn = 10
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        MassTransit = 11
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Miscellaneous = 12
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        NoIncident = 13
        
        ''' <summary>
        ''' None is 14, not 0. Testing for None does not catch an unset value, which reads as
        ''' Accident (0).
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        None = 14
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Other = 15
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        OtherNews = 16
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        OtherTrafficIncidents = 17
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        PlannedEvent = 18
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        PrivateRoad = 19
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        RestrictedTurn = 20
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        RoadClosures = 21
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        RoadHazard = 22
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        ScheduledConstruction = 23
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        SeasonalClosures = 24
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Tollbooth = 25
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TollRoad = 26
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TrafficFlow = 27
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        UnpavedRoad = 28
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        UnscheduledConstruction = 29
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Weather = 30
    End Enum
End Namespace
