Imports System
Imports System.Runtime.Serialization

Namespace BingSoapRouting
    
    ''' <summary>
    ''' Common header of every routing response, in the shared common namespace rather than the
    ''' route namespace. Name and Namespace must match the service's XML exactly or the element is
    ''' not recognised. The two known types let the DataContractSerializer accept a
    ''' MajorRoutesResponse or RouteResponse where a ResponseBase is declared. A further subclass
    ''' sent in that position fails to deserialize unless it is listed here too.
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
        
        ''' <summary>
        ''' The DataContractSerializer keeps elements this contract does not declare here, so they
        ''' are written back on reserialization. NonSerialized keeps the field out of binary
        ''' serialization under SerializableAttribute, so those elements are lost on that path.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets the binary formatter read a stream that lacks this field, leaving it
        ''' Nothing instead of failing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BrandLogoUriField As System.Uri
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ResponseSummaryField As ResponseSummary
        
        ''' <summary>
        ''' BrowsableAttribute(false) only hides this from property grids. It stays public and
        ''' settable from code.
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
        ''' No data member sets Name or Order, so each element name is the property name. Members
        ''' are expected in alphabetical order, after the base class members. Renaming or reordering
        ''' a property changes the wire contract, and an element out of the expected order is not
        ''' read into its property.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property BrandLogoUri() As System.Uri
            Get
                Return Me.BrandLogoUriField
            End Get
            Set
                ' This is a reference comparison. An equal but distinct Uri instance still raises
                ' PropertyChanged. Reassigning the same instance, or Nothing over Nothing, raises
                ' nothing.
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
        
        ''' <summary>
        ''' The event is raised after the field holds the new value, so handlers that read the
        ''' property see it. With no subscribers, RaiseEvent does nothing. The method is protected
        ''' so the derived response classes raise the base event with their own property names.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The name passed must equal the property name exactly. A misspelt name raises an
            ' event that bindings ignore, and they go stale without error.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Status and fault details for the whole call are carried here, apart from the route data in
    ''' the derived responses.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ResponseSummary", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common"),  _
     System.SerializableAttribute()>  _
    Public Class ResponseSummary
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AuthenticationResultCodeField As AuthenticationResultCode
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CopyrightField As String
        
        ''' <summary>
        ''' FaultReason is plain text. Nothing here ties it to StatusCode, so the two are set and
        ''' compared independently.
        ''' </summary>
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
                ' Equals compares enum values, so reassigning the current code raises no event. An
                ' element absent from the response leaves the member whose underlying value is 0.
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
                ' Strings are compared by reference, not by content. Setting the same text from a
                ' different string instance raises PropertyChanged although nothing visible
                ' changed.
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
    
    ''' <summary>
    ''' Adds an array of routes and an array of starting points to the common header. The two arrays
    ''' are separate properties, and nothing here links their lengths or order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="MajorRoutesResponse", [Namespace]:="http://dev.virtualearth.net/webservices/v1/route"),  _
     System.SerializableAttribute()>  _
    Public Class MajorRoutesResponse
        Inherits BeaconGeocode.BingSoapRouting.ResponseBase
        
        ''' <summary>
        ''' OptionalField here covers only the binary formatter. Whether the element is required in
        ''' XML follows from DataMemberAttribute, which leaves IsRequired false.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RoutesField() As RouteResult
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private StartingPointsField() As Waypoint
        
        ''' <summary>
        ''' When the element is absent, Routes stays Nothing rather than becoming an empty array.
        ''' Check for Nothing before iterating. The same holds for every array property in these
        ''' types.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Routes() As RouteResult()
            Get
                Return Me.RoutesField
            End Get
            Set
                ' Only a new array instance counts as a change. Replacing elements inside the
                ' current array raises no event, so listeners bound to Routes are not told.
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
    ''' Carries a single route in Result, unlike MajorRoutesResponse, which carries an array. Result
    ''' stays Nothing when the element is absent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="RouteResponse", [Namespace]:="http://dev.virtualearth.net/webservices/v1/route"),  _
     System.SerializableAttribute()>  _
    Public Class RouteResponse
        Inherits BeaconGeocode.BingSoapRouting.ResponseBase
        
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
    ''' A single route: per-leg detail in Legs, the full geometry in RoutePath, and the totals in
    ''' Summary. Each part is optional and may be Nothing on its own.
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
        ''' A leg array missing from a binary stream leaves Legs as Nothing. Consumers handle this
        ''' the same way as a missing XML element.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LegsField() As RouteLeg
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RoutePathField As RoutePath
        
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
    ''' Geometry of a route as an ordered array of Location values. Points is Nothing, not empty,
    ''' when the service sends none.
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
                ' Appending to the path needs a new array assigned here. Changing the existing
                ' array in place raises nothing.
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
    ''' This summary type is used at three levels: the whole route (RouteResult.Summary), one leg
    ''' (RouteLeg.Summary) and one step (ItineraryItem.Summary). Distance carries no unit here, so
    ''' read it the same way at every level.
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
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private BoundingRectangleField As Rectangle
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DistanceField As Double
        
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
                ' BoundingRectangle is compared by reference, so a new Rectangle with the same
                ' bounds still raises PropertyChanged.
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
                ' Double.Equals treats NaN as equal to NaN and 0.0 as equal to -0.0. Either
                ' reassignment raises no event.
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
                ' This is a whole count of seconds; for example, 5400 is 1 hour 30 minutes. An
                ' absent element leaves 0, which cannot be told apart from a real zero here.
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
    ''' One leg of a route, holding its own steps in Itinerary and its own RouteSummary. ActualStart
    ''' and ActualEnd are separate Location properties and may be Nothing independently.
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
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ActualEndField As Location
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ActualStartField As Location
        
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
                ' Itinerary keeps the order the service sent. This class does not sort or check
                ' the steps.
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
    ''' One step of a leg. CompassDirection and Text are free strings, so any value the service
    ''' sends is accepted and no fixed set is enforced here. ManeuverType is an enum, and an absent
    ''' element leaves its 0-valued member.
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
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CompassDirectionField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private HintsField() As ItineraryItemHint
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LocationField As Location
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ManeuverTypeField As ManeuverType
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SummaryField As RouteSummary
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TextField As String
        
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
        
        ''' <summary>
        ''' Hints and Warnings are independent optional arrays. Either may be Nothing while the
        ''' other is filled.
        ''' </summary>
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
    ''' A hint attached to one itinerary step: an enum kind plus free text. An absent HintType
    ''' leaves the 0-valued member, so 0 does not show whether the service sent a type.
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
                ' Enum values are compared by value, so only a different kind raises
                ' PropertyChanged.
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
                ' Text is compared by reference, as in the other string properties. Equal text
                ' from a new string instance still raises PropertyChanged.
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
