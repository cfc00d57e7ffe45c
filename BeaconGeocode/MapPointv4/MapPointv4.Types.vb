Option Explicit On

Namespace MapPointv4

    ''' <summary>
    ''' Registered with the serializer by the three proxies; carries nothing of its own here.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class MapPointConstants
    End Class

    ''' <summary>
    ''' This is a separate type from BeaconGeocode.LatLong. Inside this namespace the name LatLong
    ''' resolves here, so moving a position between the two types means copying Latitude and
    ''' Longitude by hand.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class LatLong
        ''' <summary>
        ''' Each public read/write property travels as an element of the same name. Double has no
        ''' Specified companion, so both are always written and send 0.0 when never set.
        ''' </summary>
        Public Property Latitude As Double
        Public Property Longitude As Double
    End Class

    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class Address
        ''' <summary>
        ''' String properties left as Nothing are omitted from the XML, not sent as empty elements.
        ''' Renaming any of these changes the element name the service sees.
        ''' </summary>
        Public Property AddressLine As String
        Public Property PrimaryCity As String
        Public Property SecondaryCity As String
        Public Property Subdivision As String
        Public Property PostalCode As String
        Public Property CountryRegion As String
        Public Property FormattedAddress As String
    End Class

    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class Location
        ''' <summary>
        ''' Both are Nothing on a new instance and are only written when assigned. The LatLong type
        ''' here is the one in this namespace.
        ''' </summary>
        Public Property LatLong As LatLong
        Public Property Address As Address
    End Class

    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class FindResult
        ''' <summary>
        ''' Score is always serialized and defaults to 0.0. FoundLocation may be Nothing if the
        ''' reply carries no location element.
        ''' </summary>
        Public Property Score As Double
        Public Property FoundLocation As Location
    End Class

    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class FindResults
        ''' <summary>
        ''' NumberFound and StartIndex are plain Integers, so a missing element and a value of 0
        ''' read the same.
        ''' </summary>
        Public Property NumberFound As Integer
        Public Property StartIndex As Integer
        Public Property TopScore As Double
        ''' <summary>
        ''' The array is written as a Results element holding one FindResult element per item. The
        ''' proxies register FindResult() with the serializer through XmlInclude.
        ''' </summary>
        Public Property Results As FindResult()
    End Class

    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class FindOptions
        ''' <summary>
        ''' Always serialized, as 0.0 when unset, because Double has no Specified companion here.
        ''' </summary>
        Public Property ThresholdScore As Double
    End Class

    ''' <summary>
    ''' This class has no members, so it serializes as an empty element, and XmlSerializer skips any
    ''' child elements a reply holds for it. FindAddressSpecification does not inherit from it.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class FindSpecification
    End Class

    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class FindAddressSpecification
        ''' <summary>
        ''' These three make up the request body for an address search. Each property is written
        ''' only when it is not Nothing.
        ''' </summary>
        Public Property DataSourceName As String
        Public Property InputAddress As Address
        Public Property Options As FindOptions
    End Class

    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class FindNearbySpecification
    End Class

    ''' <summary>
    ''' This has no members, like the other empty specification classes here, so any instance is
    ''' sent as an empty element.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class FindByPropertySpecification
    End Class

    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class FindByIDSpecification
    End Class

    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class FindNearRouteSpecification
    End Class

    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class FindPolygonSpecification
    End Class

    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class GetInfoOptions
    End Class

    ''' <summary>
    ''' This is the type of UserInfoHeader.Context. With no members, a non-Nothing value sends an
    ''' empty element.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class CountryRegionContext
    End Class

    ''' <summary>
    ''' The CustomLogEntry that tags each call in the service's logs.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/"),
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/", IsNullable:=False),
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomerInfoFindHeader)),
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomerInfoRouteHeader)),
     System.Xml.Serialization.XmlIncludeAttribute(GetType(CustomerInfoRenderHeader)),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class CustomerInfoHeader
        Inherits System.Web.Services.Protocols.SoapHeader
        ''' <summary>
        ''' This Short is always written, as 0 when never set, and holds -32768 to 32767. All three
        ''' CustomerInfo header subclasses inherit it.
        ''' </summary>
        Public Property CustomLogEntry As Short
    End Class

    ''' <summary>
    ''' This subclass adds nothing but its own element name. The XmlInclude on CustomerInfoHeader
    ''' lets the serializer accept it where the base type is declared.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/"),
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/", IsNullable:=False),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class CustomerInfoFindHeader
        Inherits CustomerInfoHeader
    End Class

    ''' <summary>
    ''' RouteServiceSoap sends this type through CustomerInfoRouteHeaderValue on both route calls.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/"),
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/", IsNullable:=False),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class CustomerInfoRouteHeader
        Inherits CustomerInfoHeader
    End Class

    ''' <summary>
    ''' RenderServiceSoap sends this type through CustomerInfoRenderHeaderValue on each of its
    ''' render calls.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/"),
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/", IsNullable:=False),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class CustomerInfoRenderHeader
        Inherits CustomerInfoHeader
    End Class

    ''' <summary>
    ''' This inherits Culture, DefaultDistanceUnit and Context from UserInfoHeader. The element it
    ''' produces is named after this class, not the base.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/"),
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/", IsNullable:=False),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class UserInfoFindHeader
        Inherits UserInfoHeader
    End Class

    ''' <summary>
    ''' RenderServiceSoap sends this type as UserInfoRenderHeaderValue. It differs from
    ''' UserInfoRouteHeader only in its element name.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/"),
     System.Xml.Serialization.XmlRootAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/", IsNullable:=False),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class UserInfoRenderHeader
        Inherits UserInfoHeader
    End Class

    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class SegmentOptions
        ''' <summary>
        ''' SegmentPreference is a value type, so this is always sent. When unset it carries
        ''' Quickest, the enum's zero value.
        ''' </summary>
        Public Property Preference As SegmentPreference
    End Class

    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class Waypoint
        ''' <summary>
        ''' A Nothing Name is omitted. Location reuses the same Location type that find results
        ''' return.
        ''' </summary>
        Public Property Name As String
        Public Property Location As Location
    End Class

    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class SegmentSpecification
        ''' <summary>
        ''' A SegmentSpecification pairs a waypoint with its own options. Either one is left out of
        ''' the XML when Nothing.
        ''' </summary>
        Public Property Waypoint As Waypoint
        Public Property Options As SegmentOptions
    End Class

    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class RouteSpecification
        Public Property DataSourceName As String
        ''' <summary>
        ''' The array is written with one SegmentSpecification element per item, in array order.
        ''' CalculateRoute sends this whole object as its only argument.
        ''' </summary>
        Public Property Segments As SegmentSpecification()
    End Class

    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class Direction
        ''' <summary>
        ''' Action and DirectionType are enums, so they are always written, as their zero member
        ''' when unset. The enum text must match a member name or reading the reply throws.
        ''' </summary>
        Public Property Action As DirectionAction
        ''' <summary>
        ''' Both bearings are Integers and are always written. Their meaning is set by the service,
        ''' and nothing here converts or checks them.
        ''' </summary>
        Public Property BearingIntoTurn As Integer
        Public Property BearingOutOfTurn As Integer
        Public Property DirectionType As DirectionType
        Public Property Distance As Double
        ''' <summary>
        ''' Duration is a Long, while the two bearings are Integers. Changing either type changes
        ''' which XML values can be read without overflow.
        ''' </summary>
        Public Property Duration As Long
        Public Property FormattedInstruction As String
        Public Property ID As Integer
        Public Property Instruction As String
        ''' <summary>
        ''' This uses the LatLong type of this namespace. It is Nothing when the reply has no
        ''' LatLong element for this direction.
        ''' </summary>
        Public Property LatLong As LatLong
        Public Property Towards As String
    End Class

    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class Segment
        Public Property Waypoint As Waypoint
        ''' <summary>
        ''' Directions is Nothing until assigned or read from a reply. Index it only after checking.
        ''' </summary>
        Public Property Directions As Direction()
        Public Property Distance As Double
        ''' <summary>
        ''' DrivingTime and TripTime are Longs that are always serialized, 0 when unset. Itinerary
        ''' carries the same three totals for the whole route.
        ''' </summary>
        Public Property DrivingTime As Long
        Public Property TripTime As Long
    End Class

    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class Itinerary
        ''' <summary>
        ''' Segments holds one entry per route leg as returned, each carrying its own Directions
        ''' array.
        ''' </summary>
        Public Property Segments As Segment()
        Public Property Distance As Double
        Public Property DrivingTime As Long
        Public Property TripTime As Long
    End Class

    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class Route
        ''' <summary>
        ''' Both CalculateSimpleRoute and CalculateRoute cast their reply to Route. Itinerary is its
        ''' only member here.
        ''' </summary>
        Public Property Itinerary As Itinerary
    End Class

    ''' <summary>
    ''' GetMap sends this as its single argument. With no members, it is written as an empty
    ''' element.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class MapSpecification
    End Class

    ''' <summary>
    ''' GetMap returns an array of this type. With no members, any image content in the reply is
    ''' skipped during deserialization.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class MapImage
    End Class

    ''' <summary>
    ''' ConvertToPoint and ConvertToLatLong both take a MapView along with width and height.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class MapView
    End Class

    ''' <summary>
    ''' GetBestMapView returns this type, and LineDriveMapImage.View holds it.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class MapViewRepresentations
    End Class

    ''' <summary>
    ''' ConvertToPoint returns an array of these, and ConvertToLatLong takes an array as input.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class PixelCoord
    End Class

    ''' <summary>
    ''' GetLineDriveMap sends this as its only argument.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class LineDriveMapSpecification
    End Class

    ''' <summary>
    ''' This is the type of LineDriveMapImage.MimeData. It has no members, so nothing inside a
    ''' MimeData element is kept.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class MimeData
    End Class

    ''' <summary>
    ''' A handler signature for the Find completion event. The sender is the proxy that started the
    ''' call.
    ''' </summary>
    Public Delegate Sub FindCompletedEventHandler(ByVal sender As Object, ByVal e As FindCompletedEventArgs)

    ''' <summary>
    ''' Each completed-args class below follows the same pattern. It wraps
    ''' InvokeCompletedEventArgs.Results and exposes element 0 as the operation's typed return
    ''' value.
    ''' </summary>
    <System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class FindCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        ''' <summary>
        ''' This holds the reply array from the async invoke. Element 0 is the method's return
        ''' value, and the array may be Nothing after an error or a cancel.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' The constructor is Friend, so only code in this assembly builds these arguments. The
        ''' base constructor receives the error, the cancel flag and the state, which back the
        ''' Error, Cancelled and UserState properties.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As FindResults
            Get
                ' This must run before the array is read. It throws InvalidOperationException if
                ' the call was cancelled, and a TargetInvocationException wrapping Error if one
                ' was set, so results is never touched in those cases.
                Me.RaiseExceptionIfNecessary
                ' The cast throws InvalidCastException if element 0 holds another type. A Nothing
                ' element returns Nothing.
                Return CType(Me.results(0), FindResults)
            End Get
        End Property
    End Class

    Public Delegate Sub FindAddressCompletedEventHandler(ByVal sender As Object, ByVal e As FindAddressCompletedEventArgs)

    <System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class FindAddressCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        Private results() As Object

        ''' <summary>
        ''' Same construction as FindCompletedEventArgs: the base keeps the error, cancel flag and
        ''' state, and results keeps the reply array.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As FindResults
            Get
                ' Errors and cancellation surface here as exceptions before the reply array is
                ' read.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0), FindResults)
            End Get
        End Property
    End Class

    Public Delegate Sub ParseAddressCompletedEventHandler(ByVal sender As Object, ByVal e As ParseAddressCompletedEventArgs)

    <System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class ParseAddressCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' The result is a single Address, not FindResults, so the cast target differs from the
        ''' Find operations.
        ''' </summary>
        Public ReadOnly Property Result() As Address
            Get
                Me.RaiseExceptionIfNecessary
                ' A reply whose element 0 is not an Address makes this cast throw
                ' InvalidCastException.
                Return CType(Me.results(0), Address)
            End Get
        End Property
    End Class

    Public Delegate Sub GetLocationInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocationInfoCompletedEventArgs)

    <System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class GetLocationInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' The result is an array of Location, cast as a whole from element 0.
        ''' </summary>
        Public ReadOnly Property Result() As Location()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0), Location())
            End Get
        End Property
    End Class

    Public Delegate Sub FindNearbyCompletedEventHandler(ByVal sender As Object, ByVal e As FindNearbyCompletedEventArgs)

    <System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class FindNearbyCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        Private results() As Object

        ''' <summary>
        ''' The constructor stores the reply array as-is without copying it, so the Result getter
        ''' reads the same array the invoke produced.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As FindResults
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0), FindResults)
            End Get
        End Property
    End Class

    Public Delegate Sub FindByPropertyCompletedEventHandler(ByVal sender As Object, ByVal e As FindByPropertyCompletedEventArgs)

    <System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class FindByPropertyCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' The result is FindResults, as for the other Find operations.
        ''' </summary>
        Public ReadOnly Property Result() As FindResults
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0), FindResults)
            End Get
        End Property
    End Class

    Public Delegate Sub FindByIDCompletedEventHandler(ByVal sender As Object, ByVal e As FindByIDCompletedEventArgs)

    <System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class FindByIDCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' The result is the FindResults type shared with the other Find operations. Cancellation
        ''' or an error throws before the cast.
        ''' </summary>
        Public ReadOnly Property Result() As FindResults
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0), FindResults)
            End Get
        End Property
    End Class

    Public Delegate Sub FindNearRouteCompletedEventHandler(ByVal sender As Object, ByVal e As FindNearRouteCompletedEventArgs)

    <System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class FindNearRouteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Same shape as the other Find results: RaiseExceptionIfNecessary first, then a cast of
        ''' element 0 to FindResults.
        ''' </summary>
        Public ReadOnly Property Result() As FindResults
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0), FindResults)
            End Get
        End Property
    End Class

    Public Delegate Sub FindPolygonCompletedEventHandler(ByVal sender As Object, ByVal e As FindPolygonCompletedEventArgs)

    <System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class FindPolygonCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As FindResults
            Get
                ' Throws on cancellation or error before reading element 0.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0), FindResults)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' RouteServiceSoap raises CalculateSimpleRouteCompleted with this delegate from
    ''' OnCalculateSimpleRouteOperationCompleted.
    ''' </summary>
    Public Delegate Sub CalculateSimpleRouteCompletedEventHandler(ByVal sender As Object, ByVal e As CalculateSimpleRouteCompletedEventArgs)

    <System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class CalculateSimpleRouteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' The getter returns the Route built from the reply. Reading it on a failed call throws
        ''' the wrapped Error instead.
        ''' </summary>
        Public ReadOnly Property Result() As Route
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0), Route)
            End Get
        End Property
    End Class

    Public Delegate Sub CalculateRouteCompletedEventHandler(ByVal sender As Object, ByVal e As CalculateRouteCompletedEventArgs)

    <System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class CalculateRouteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' CalculateRoute uses the same Route type as CalculateSimpleRoute, so both completions
        ''' give the same shape of result.
        ''' </summary>
        Public ReadOnly Property Result() As Route
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0), Route)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' RenderServiceSoap raises GetMapCompleted with this signature when a GetMapAsync call
    ''' finishes.
    ''' </summary>
    Public Delegate Sub GetMapCompletedEventHandler(ByVal sender As Object, ByVal e As GetMapCompletedEventArgs)

    <System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class GetMapCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' The result is an array of MapImage, matching the synchronous GetMap return type.
        ''' </summary>
        Public ReadOnly Property Result() As MapImage()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0), MapImage())
            End Get
        End Property
    End Class

    Public Delegate Sub ConvertToPointCompletedEventHandler(ByVal sender As Object, ByVal e As ConvertToPointCompletedEventArgs)

    <System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class ConvertToPointCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' The result is a PixelCoord array, cast from element 0 as a whole.
        ''' </summary>
        Public ReadOnly Property Result() As PixelCoord()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0), PixelCoord())
            End Get
        End Property
    End Class

    Public Delegate Sub ConvertToLatLongCompletedEventHandler(ByVal sender As Object, ByVal e As ConvertToLatLongCompletedEventArgs)

    <System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class ConvertToLatLongCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' This LatLong() is the array type of this namespace, the same one ConvertToLatLong
        ''' returns synchronously.
        ''' </summary>
        Public ReadOnly Property Result() As LatLong()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0), LatLong())
            End Get
        End Property
    End Class

    Public Delegate Sub GetBestMapViewCompletedEventHandler(ByVal sender As Object, ByVal e As GetBestMapViewCompletedEventArgs)

    <System.Runtime.InteropServices.ComVisibleAttribute(False)>  _
    Public Class GetBestMapViewCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' The result is a single MapViewRepresentations, as GetBestMapView returns it.
        ''' </summary>
        Public ReadOnly Property Result() As MapViewRepresentations
            Get
                Me.RaiseExceptionIfNecessary
                ' The cast throws InvalidCastException if element 0 is not MapViewRepresentations.
                Return CType(Me.results(0), MapViewRepresentations)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' The handler type for RenderServiceSoap.GetLineDriveMapCompleted. It receives the arguments
    ''' built in OnGetLineDriveMapOperationCompleted, and no handler runs if nothing is subscribed.
    ''' </summary>
    Public Delegate Sub GetLineDriveMapCompletedEventHandler(ByVal sender As Object, ByVal e As GetLineDriveMapCompletedEventArgs)

End Namespace
