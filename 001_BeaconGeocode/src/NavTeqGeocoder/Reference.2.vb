Option Strict On
Option Explicit On

Imports System
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.ComponentModel
Imports System.Xml.Serialization


Namespace NavTeqGeocoder
    
    ''' <summary>
    ''' This type is marked as tool-generated. Regenerating the service reference replaces the whole
    ''' file, so hand edits here do not survive.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Map24Geocoder51")>  _
    Public Class MapSearchAlternative
        
        Private coordinateField As Coordinate
        
        Private hierarchyField As Integer
        
        ''' <summary>
        ''' The major and minor property arrays are separate fields. Either one may be Nothing while
        ''' the other is filled.
        ''' </summary>
        Private propertiesMajorField() As [Property]
        
        Private propertiesMinorField() As [Property]
        
        Private typeField As String
        
        Private crossingsField() As MapSearchAlternativeCrossing
        
        Private housenumbersField() As MapSearchAlternativeHousenumber
        
        ''' <summary>
        ''' The two Quality fields are set independently. Keep them consistent when building an
        ''' instance by hand. Being Nullable, an unset rating reads as Nothing rather than as the
        ''' enum's zero value.
        ''' </summary>
        Private qualityField As System.Nullable(Of MapSearchAlternativeQuality)
        
        Private qualityFieldSpecified As Boolean
        
        Private similarityField As Single
        
        Private boundsField As Bounds
        
        ''' <summary>
        ''' DebuggerNonUserCode together with DebuggerStepThrough on the class makes the debugger
        ''' step over these members instead of into them.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            ' The parameterless constructor is required by XmlSerializer, which creates instances
            ' before filling their properties.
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
        
        ''' <summary>
        ''' Hierarchy is a plain Integer, so it is always written and can never be nil. A missing
        ''' element reads back as 0, which cannot be told apart from a real 0.
        ''' </summary>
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
        
        ''' <summary>
        ''' With IsNullable set to True, a Nothing array is written as an explicit nil element
        ''' instead of being left out. On responses, missing crossings read back as Nothing, not an
        ''' empty array, so test for Nothing before iterating.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property Crossings() As MapSearchAlternativeCrossing()
            Get
                Return Me.crossingsField
            End Get
            Set
                Me.crossingsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like Crossings, this is Nothing rather than empty when the response carries no house
        ''' numbers.
        ''' </summary>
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
        
        ''' <summary>
        ''' Under the XmlSerializer naming convention, a Boolean member named after another member
        ''' plus "Specified" decides whether that member is written. Quality is sent only while this
        ''' flag is True, so assigning Quality alone is not enough. When a response is read, the
        ''' flag shows whether the element was present. SoapIgnore keeps the flag itself out of the
        ''' message.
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
        
        ''' <summary>
        ''' Single with no nullable wrapper: always sent, and 0 when absent from a response. No
        ''' range is checked here.
        ''' </summary>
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
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Map24Geocoder51")>  _
    Public Class MapSearchResponse
        
        Private responseHeaderField As ResponseHeader
        
        Private alternativesField() As MapSearchAlternative
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The header and the alternatives are read independently, so a header can arrive with no
        ''' alternatives.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property ResponseHeader() As ResponseHeader
            Get
                Return Me.responseHeaderField
            End Get
            Set
                Me.responseHeaderField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Alternatives is Nothing when the response has no such element. Test it before indexing
        ''' or taking Length.
        ''' </summary>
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
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Map24Geocoder51")>  _
    Public Class MapSearchFreeRequest
        
        Private maxNoOfAlternativesField As Integer
        
        Private responseStyleField As String
        
        Private optionsField() As MapSearchRequestSearchOption
        
        Private databaseField As String
        
        Private propertiesField() As [Property]
        
        Private searchTextField As String
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' A plain Integer, so it defaults to 0 unless set and is always written to the request.
        ''' Set it explicitly rather than relying on the default.
        ''' </summary>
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
        
        ''' <summary>
        ''' Options and Properties are nullable arrays. Leaving them Nothing sends nil elements, not
        ''' empty lists.
        ''' </summary>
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
        
        ''' <summary>
        ''' A Nothing search text is sent as an explicit nil element because IsNullable is True. It
        ''' is not omitted.
        ''' </summary>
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
    ''' Each completed-event argument type wraps exactly one operation. Its Result property fixes
    ''' the cast applied to the first result, so operation and type must match.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class searchFreeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Friend keeps construction inside this assembly, so callers only receive these arguments
        ''' and never create them. The array reference is stored as passed, not copied.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As MapSearchResponse
            Get
                ' RaiseExceptionIfNecessary throws when the call failed or was cancelled. Check
                ' Error and Cancelled before reading Result, because in those cases the getter
                ' throws instead of returning Nothing.
                Me.RaiseExceptionIfNecessary
                ' The return value is always taken from the first element of the results array.
                ' CType throws InvalidCastException if a different type was stored there. A
                ' Nothing element comes back as Nothing.
                Return CType(Me.results(0),MapSearchResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' The _async_ prefix marks operations that return an AsyncResponse instead of the final
    ''' result.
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
                ' The background variants yield an AsyncResponse, not the matches themselves.
                ' Among these types, the MapSearchResponse for a free search is exposed by the
                ' _async_job_retrieve_searchFree arguments.
                Return CType(Me.results(0),AsyncResponse)
            End Get
        End Property
    End Class
    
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
                ' Status and abort both yield a JobStatus, so one handler can read either result.
                Return CType(Me.results(0),JobStatus)
            End Get
        End Property
    End Class
    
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
    ''' The retrieve variants return the final result type of the operation they retrieve.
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
        
        ''' <summary>
        ''' Same MapSearchResponse type as the direct searchFree result, so one consumer can handle
        ''' direct and retrieved results alike.
        ''' </summary>
        Public ReadOnly Property Result() As MapSearchResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),MapSearchResponse)
            End Get
        End Property
    End Class
    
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
    ''' The configuration call has no _async_ or retrieve counterpart among these types.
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
                Return CType(Me.results(0),ConfigurationResponse)
            End Get
        End Property
    End Class
    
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
