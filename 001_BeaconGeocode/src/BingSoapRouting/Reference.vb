Imports System.Runtime.Serialization

Namespace BingSoapRouting
    
    ''' <summary>
    ''' Derived requests travel as RequestBase only because of these KnownType entries. Adding
    ''' another request type without one makes serialization throw.
    ''' </summary>
    <System.Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="RequestBase", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common"),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(MajorRoutesRequest)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(RouteRequest))>  _
    Public Class RequestBase
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerialized()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' A Nothing Credentials is written as a nil element, because default values are emitted.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CredentialsField As Credentials
        
        ''' <summary>
        ''' The Culture string is sent exactly as given; nothing here validates it.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CultureField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ExecutionOptionsField As ExecutionOptions
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UserProfileField As UserProfile
        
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
        ''' Element order is alphabetical (Credentials, Culture, ExecutionOptions, UserProfile), and
        ''' derived request members follow these.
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' ApplicationId and Token are written as plain strings in the message body. Any protection in
    ''' transit comes from the binding the client is built with.
    ''' </summary>
    <System.Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Credentials", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common")>  _
    Public Class Credentials
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerialized()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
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
                ' The check is by reference, so assigning a new string with the same text still
                ' raises PropertyChanged.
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
    
    <System.Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ExecutionOptions", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common")>  _
    Public Class ExecutionOptions
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerialized()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' SuppressFaults defaults to False, and that False is sent explicitly rather than omitted.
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
                If (Me.SuppressFaultsField.Equals(value) <> true) Then
                    Me.SuppressFaultsField = value
                    Me.RaisePropertyChanged("SuppressFaults")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Handlers run synchronously on the setter's thread; an exception from a handler escapes
        ''' the setter after the value is stored.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
