Imports System.Runtime.Serialization

Namespace BingSoapGeocoder
    
    ''' <summary>
    ''' The Name and Namespace must match the service's wire names exactly. If either changes,
    ''' incoming elements stop mapping to this type and its fields stay Nothing, with no error
    ''' raised.
    ''' </summary>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Rectangle", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common")>  _
    Public Class Rectangle
        Inherits ShapeBase
        
        ''' <summary>
        ''' OptionalField only affects the [Serializable] formatter path: a stream without this
        ''' field deserializes to Nothing instead of failing. DataContractSerializer ignores it and
        ''' follows the DataMember attributes on the properties.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NortheastField As Location
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SouthwestField As Location
        
        ''' <summary>
        ''' With no Name or Order given, the element name is the property name, and members are
        ''' written alphabetically after the base members, so Northeast comes before Southwest.
        ''' Renaming a property renames and may reorder the element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Northeast() As Location
            Get
                Return Me.NortheastField
            End Get
            Set
                ' The check is by reference. Assigning the same instance, or Nothing over Nothing,
                ' raises no event. A different Location with equal coordinates still replaces the
                ' field and raises PropertyChanged.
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
        
        ''' <summary>
        ''' Radius starts at 0.0. Because default values are emitted, it is sent as 0 when never
        ''' set. Nothing here checks its range, so negative values pass through unchanged.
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
                ' Value types compare with Equals, so setting the same enum value again is silent.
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
                ' Double.Equals treats NaN as equal to NaN and 0.0 as equal to -0.0. Setting -0.0
                ' over 0.0 therefore neither stores the new value nor raises the event.
                If (Me.RadiusField.Equals(value) <> true) Then
                    Me.RadiusField = value
                    Me.RaisePropertyChanged("Radius")
                End If
            End Set
        End Property
    End Class
    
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
                ' Arrays compare by reference. Changing elements in place raises nothing; assign a
                ' new array to notify listeners. The same holds for Results, Locations and
                ' MatchCodes.
                If (Object.ReferenceEquals(Me.VerticesField, value) <> true) Then
                    Me.VerticesField = value
                    Me.RaisePropertyChanged("Vertices")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' KnownType lets a ConfidenceFilter travel wherever FilterBase is declared. A new subclass
    ''' needs its own KnownType, or serializing it throws SerializationException.
    ''' </summary>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="FilterBase", [Namespace]:="http://dev.virtualearth.net/webservices/v1/geocode"),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(ConfidenceFilter))>  _
    Public Class FilterBase
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized keeps extension data out of the [Serializable] formatter path. Unknown
        ''' elements survive a round trip only through DataContractSerializer.
        ''' </summary>
        <System.NonSerialized()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Hidden from designers and property grids. Unlike the data properties, this setter raises
        ''' no PropertyChanged.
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when there are no subscribers. Handlers run synchronously inside
        ''' the setter after the field has changed, so an exception from a handler leaves the new
        ''' value stored.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ConfidenceFilter", [Namespace]:="http://dev.virtualearth.net/webservices/v1/geocode")>  _
    Public Class ConfidenceFilter
        Inherits FilterBase
        
        ''' <summary>
        ''' When unset, MinimumConfidence holds the enum's zero value, and that value is sent rather
        ''' than omitted.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MinimumConfidenceField As Confidence
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property MinimumConfidence() As Confidence
            Get
                Return Me.MinimumConfidenceField
            End Get
            Set
                If (Me.MinimumConfidenceField.Equals(value) <> true) Then
                    Me.MinimumConfidenceField = value
                    Me.RaisePropertyChanged("MinimumConfidence")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' KnownType allows GeocodeResponse where ResponseBase is declared. Note the namespaces differ:
    ''' this type uses the common namespace and GeocodeResponse the geocode namespace, and each must
    ''' match its own contract.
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
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BrandLogoUriField As System.Uri
        
        ''' <summary>
        ''' This is Nothing when the response has no summary element, so check it before reading
        ''' StatusCode.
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
    
    ''' <summary>
    ''' Status, authentication result and fault reason arrive as ordinary data. Deserialization
    ''' succeeds whatever StatusCode holds, so callers must inspect it before trusting Results.
    ''' </summary>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ResponseSummary", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common")>  _
    Public Class ResponseSummary
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerialized()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' A missing enum element leaves the zero value, which cannot be told apart from an
        ''' explicit zero.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AuthenticationResultCodeField As AuthenticationResultCode
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CopyrightField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FaultReasonField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StatusCodeField As ResponseStatusCode
        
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
    
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="GeocodeResponse", [Namespace]:="http://dev.virtualearth.net/webservices/v1/geocode")>  _
    Public Class GeocodeResponse
        Inherits ResponseBase
        
        ''' <summary>
        ''' Results is Nothing when the element is absent and an empty array when it is present but
        ''' empty. Callers must handle both.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ResultsField() As GeocodeResult
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Results() As GeocodeResult()
            Get
                Return Me.ResultsField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ResultsField, value) <> true) Then
                    Me.ResultsField = value
                    Me.RaisePropertyChanged("Results")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' This type lives in the common namespace even though it is returned inside the
    ''' geocode-namespace GeocodeResponse.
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
        ''' BestView may be Nothing, and so may each of its corners.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BestViewField As Rectangle
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ConfidenceField As Confidence
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DisplayNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EntityTypeField As String
        
        ''' <summary>
        ''' Locations and MatchCodes may each be Nothing or empty, independently of Address and
        ''' DisplayName.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LocationsField() As GeocodeLocation
        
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
    ''' After any call fails with an exception, the channel is Faulted. Close or Dispose on a
    ''' faulted client throws, so use Abort and create a new client.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class GeocodeServiceClient
        Inherits System.ServiceModel.ClientBase(Of BeaconGeocode.BingSoapGeocoder.IGeocodeService)
        Implements IGeocodeService
        
        ''' <summary>
        ''' Reads the one endpoint configured for IGeocodeService. It throws
        ''' InvalidOperationException if there are none, or more than one unless a name is given.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' remoteAddress replaces the configured address, while binding and behaviours still come
        ''' from the named configuration.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Reads no configuration; binding and address fully define the endpoint.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' The channel opens on first use. FaultException and CommunicationException propagate
        ''' unchanged from here.
        ''' </summary>
        Public Function Geocode(ByVal request As GeocodeRequest) As GeocodeResponse Implements IGeocodeService.Geocode
            Return MyBase.Channel.Geocode(request)
        End Function
        
        ''' <summary>
        ''' Reverse lookups return the same GeocodeResponse type, so results are read the same way
        ''' as for Geocode.
        ''' </summary>
        Public Function ReverseGeocode(ByVal request As ReverseGeocodeRequest) As GeocodeResponse Implements IGeocodeService.ReverseGeocode
            Return MyBase.Channel.ReverseGeocode(request)
        End Function
    End Class
End Namespace
