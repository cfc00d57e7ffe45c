' Defines the data contracts for the common part of Bing SOAP requests: a RequestBase that carries
' credentials, culture, execution options and user profile, and the Credentials it refers to. Both
' classes keep each member in a private field. Their setters raise PropertyChanged only when the
' new value is a different reference. Unrecognized XML members are kept in ExtensionData so they
' survive a read-then-write round trip. The KnownType entries on RequestBase let the data contract
' serializer accept a GeocodeRequest or ReverseGeocodeRequest wherever the declared type is
' RequestBase.
Option Strict On
Option Explicit On


Namespace BingSoapGeocoder
    
    ''' <summary>
    ''' The contract name and namespace decide the XML element names, not the VB class name.
    ''' Renaming the class leaves the wire format unchanged, but changing these strings breaks
    ''' matching with the service.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(Name:="RequestBase", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common"),  _
     System.SerializableAttribute(),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(BeaconGeocode.BingSoapGeocoder.ReverseGeocodeRequest)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(BeaconGeocode.BingSoapGeocoder.GeocodeRequest)),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class RequestBase
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds members found in incoming XML that this contract does not declare. NonSerialized
        ''' keeps it out of binary serialization, which the Serializable attribute otherwise applies
        ''' to every field.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets binary deserialization succeed when a stream lacks this field,
        ''' leaving it Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CredentialsField As BeaconGeocode.BingSoapGeocoder.Credentials
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CultureField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ExecutionOptionsField As BeaconGeocode.BingSoapGeocoder.ExecutionOptions
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UserProfileField As BeaconGeocode.BingSoapGeocoder.UserProfile
        
        ''' <summary>
        ''' The data contract serializer reads and writes this itself. The setter raises no
        ''' PropertyChanged because it is not a data member.
        ''' </summary>
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Credentials() As BeaconGeocode.BingSoapGeocoder.Credentials
            Get
                Return Me.CredentialsField
            End Get
            Set
                ' The test is on reference identity. Assigning the same object again raises
                ' nothing, while a different instance with equal content still raises the event.
                If (Object.ReferenceEquals(Me.CredentialsField, value) <> True) Then
                    Me.CredentialsField = value
                    Me.RaisePropertyChanged("Credentials")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Culture() As String
            Get
                Return Me.CultureField
            End Get
            Set
                ' For strings this means an equal string held in a different instance counts as a
                ' change and raises the event.
                If (Object.ReferenceEquals(Me.CultureField, value) <> True) Then
                    Me.CultureField = value
                    Me.RaisePropertyChanged("Culture")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ExecutionOptions() As BeaconGeocode.BingSoapGeocoder.ExecutionOptions
            Get
                Return Me.ExecutionOptionsField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ExecutionOptionsField, value) <> True) Then
                    Me.ExecutionOptionsField = value
                    Me.RaisePropertyChanged("ExecutionOptions")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UserProfile() As BeaconGeocode.BingSoapGeocoder.UserProfile
            Get
                Return Me.UserProfileField
            End Get
            Set
                If (Object.ReferenceEquals(Me.UserProfileField, value) <> True) Then
                    Me.UserProfileField = value
                    Me.RaisePropertyChanged("UserProfile")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so that derived request types can raise the event for their own members; with
        ''' no handler attached, RaiseEvent does nothing.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Sent as the Credentials member of RequestBase. Neither member is checked here, so an empty
    ''' or missing value goes out exactly as set.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(Name:="Credentials", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common"),  _
     System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class Credentials
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Same role as in RequestBase: keeps undeclared incoming members for round trips and stays
        ''' out of binary serialization.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ApplicationIdField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TokenField As String
        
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
                ' Uses the same reference-based change test as RequestBase, applied to the
                ' ApplicationId string.
                If (Object.ReferenceEquals(Me.ApplicationIdField, value) <> True) Then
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
                If (Object.ReferenceEquals(Me.TokenField, value) <> True) Then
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
    
End Namespace
