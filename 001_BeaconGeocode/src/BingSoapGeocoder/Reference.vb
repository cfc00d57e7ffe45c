Option Strict On
Option Explicit On

Imports System.Runtime.Serialization

Namespace BingSoapGeocoder
    
    ''' <summary>
    ''' Per-call options. SuppressFaults is the only member and defaults to False.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ExecutionOptions", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common"),  _
     System.SerializableAttribute()>  _
    Public Class ExecutionOptions
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized keeps the extension data out of binary serialization only. The data
        ''' contract serializer still fills and writes it through IExtensibleDataObject.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets a binary stream without this field still deserialize. The field then
        ''' keeps its default of False.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SuppressFaultsField As Boolean
        
        ''' <summary>
        ''' This holds elements the service sent that this class has no member for, so they go back
        ''' out unchanged on the next call. The setter has no equality check and raises no event.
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
        ''' With no Name given, the XML element name is the property name. Renaming the property
        ''' changes the wire format. With no Order given, members are written in alphabetical order.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SuppressFaults() As Boolean
            Get
                Return Me.SuppressFaultsField
            End Get
            Set
                ' The event fires only on a real change, so a binding that writes the value back
                ' does not loop.
                If (Me.SuppressFaultsField.Equals(value) <> true) Then
                    Me.SuppressFaultsField = value
                    ' The string passed must match the property name exactly, or bindings
                    ' listening for "SuppressFaults" never update.
                    Me.RaisePropertyChanged("SuppressFaults")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The event is raised on the thread that ran the setter, after the field is updated. A
            ' handler that throws leaves the new value stored. With no handler attached,
            ' RaiseEvent does nothing.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' User context sent with a request. Every member is optional, and an unset one serializes as
    ''' its default.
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
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DeviceTypeField As DeviceType
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DistanceUnitField As DistanceUnit
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IPAddressField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MapViewField As ShapeBase
        
        ''' <summary>
        ''' Screen size is held by reference. Changing Height or Width on the same SizeOfint raises
        ''' events on that object, not "ScreenSize" here.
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
                ' Nested objects are compared by reference. Editing the current Heading's
                ' Orientation does not raise "CurrentHeading" on the profile.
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
                ' Holds a UserLocation, so its Confidence travels with the coordinates. Changes
                ' made inside that object raise events only on the UserLocation itself.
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
                ' Compared with Equals rather than by reference, so the same value assigned again
                ' raises nothing.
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
                ' Reference comparison, as with the other string members: an equal string built
                ' separately still raises "IPAddress".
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
                ' Any of the known ShapeBase subtypes can be assigned. Only a different instance
                ' raises "MapView".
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
                ' Only replacing the SizeOfint instance raises "ScreenSize".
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
    ''' Request to turn a Location back into an address. It inherits RequestBase, whose
    ''' RaisePropertyChanged is used here.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ReverseGeocodeRequest", [Namespace]:="http://dev.virtualearth.net/webservices/v1/geocode"),  _
     System.SerializableAttribute()>  _
    Public Class ReverseGeocodeRequest
        Inherits RequestBase
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LocationField As Location
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Location() As Location
            Get
                Return Me.LocationField
            End Get
            Set
                ' A UserLocation or GeocodeLocation instance may be stored here through the
                ' Location type.
                If (Object.ReferenceEquals(Me.LocationField, value) <> true) Then
                    Me.LocationField = value
                    Me.RaisePropertyChanged("Location")
                End If
            End Set
        End Property
    End Class
    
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Options() As GeocodeOptions
            Get
                Return Me.OptionsField
            End Get
            Set
                ' Replacing the options object raises "Options". Changing Count or Filters on the
                ' current object raises events only on that GeocodeOptions.
                If (Object.ReferenceEquals(Me.OptionsField, value) <> true) Then
                    Me.OptionsField = value
                    Me.RaisePropertyChanged("Options")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Query() As String
            Get
                Return Me.QueryField
            End Get
            Set
                ' Reference comparison: an equal but separately built query string still raises
                ' "Query". Setting Nothing while already Nothing raises nothing.
                If (Object.ReferenceEquals(Me.QueryField, value) <> true) Then
                    Me.QueryField = value
                    Me.RaisePropertyChanged("Query")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Address parts as strings. Any part may be Nothing when omitted from the message.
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
                ' Strings are compared by reference, not by content. A new string equal to the
                ' current one is stored again and still raises "AddressLine". Only the same
                ' instance, or Nothing over Nothing, is skipped.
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
                ' FormattedAddress is an ordinary settable member here. No code in this class
                ' builds it from the other parts or keeps it in step with them.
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
    ''' Options for a geocode request. Count is nullable, so "not set" stays distinct from 0.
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
        ''' Nothing here means the value was not supplied, as opposed to a supplied 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CountField As System.Nullable(Of Integer)
        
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
                ' Nullable.Equals treats two empty values as equal, but an empty value and 0 as
                ' different. Moving Count from 0 to Nothing stores Nothing and raises "Count".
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
                ' Only the array reference is compared. Assigning a new array with the same
                ' filters raises "Filters". Changing elements inside the current array stores
                ' nothing new and raises nothing.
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
    ''' A single Double orientation, with no range check or wrapping in this class.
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
        
        ''' <summary>
        ''' An omitted orientation reads as 0, the same as a real 0.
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
                ' Double.Equals treats 0.0 and -0.0 as equal, so setting -0.0 over 0.0 leaves the
                ' stored sign unchanged and raises nothing. It treats NaN as equal to NaN, so
                ' setting NaN twice raises the event only once.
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
    ''' Location plus a Confidence value. Changes raise PropertyChanged through the inherited
    ''' Location event, with the UserLocation as sender.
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
                ' Compared by Equals, so repeating the current Confidence raises nothing.
                If (Me.ConfidenceField.Equals(value) <> true) Then
                    Me.ConfidenceField = value
                    Me.RaisePropertyChanged("Confidence")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' These attributes let a Rectangle, Polygon or Circle be sent where ShapeBase is declared, as
    ''' in UserProfile.MapView. A subtype not listed here fails to serialize through that member.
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
    ''' Width and height as Integers, with no check for zero or negative values.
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
        
        ''' <summary>
        ''' An omitted height or width reads as 0.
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
    ''' These attributes let a GeocodeLocation or UserLocation travel where Location is declared, as
    ''' in ReverseGeocodeRequest.Location. Any further subtype must be added here or serialization
    ''' fails.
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
        ''' Altitude, latitude and longitude default to 0 when omitted, so a missing coordinate
        ''' cannot be told apart from a real 0.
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
                ' No range check: any Double, including NaN or values outside ±90, is stored as
                ' given.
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
                ' No range check: any Double is stored, with no wrapping into ±180.
                If (Me.LongitudeField.Equals(value) <> true) Then
                    Me.LongitudeField = value
                    Me.RaisePropertyChanged("Longitude")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so the subclasses GeocodeLocation and UserLocation raise the same event for
        ''' their own members.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Location returned by the service, plus a CalculationMethod string.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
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
                ' Reference comparison: an equal but separate string still raises
                ' "CalculationMethod".
                If (Object.ReferenceEquals(Me.CalculationMethodField, value) <> true) Then
                    Me.CalculationMethodField = value
                    Me.RaisePropertyChanged("CalculationMethod")
                End If
            End Set
        End Property
    End Class
End Namespace
