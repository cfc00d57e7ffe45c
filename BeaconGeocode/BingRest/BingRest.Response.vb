Imports System.Xml.Serialization

Namespace BingRest
    ''' <summary>
    ''' The root of every answer of the REST service when output=xml is asked for.
    ''' </summary>
    <System.SerializableAttribute(), _
     XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/search/local/ws/rest/v1"), _
     XmlRootAttribute([Namespace]:="http://schemas.microsoft.com/search/local/ws/rest/v1", IsNullable:=False)> _
    Public Class Response
        ''' <summary>
        ''' XmlSerializer matches element names case-sensitively, and the element name here is the
        ''' property name. A missing element leaves the enum at its zero value.
        ''' </summary>
        Public Property AuthenticationResultCode As AuthenticationResultCode
        ''' <summary>
        ''' The array is read from a ResourceSets wrapper element with one ResourceSet child per
        ''' set, and it stays Nothing when the wrapper is absent.
        ''' </summary>
        Public Property ResourceSets As ResourceSet()
    End Class

    <System.SerializableAttribute(), _
     XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/search/local/ws/rest/v1")> _
    Public Class ResourceSet
        Public Property EstimatedTotal As Long
        ''' <summary>
        ''' Locations answer a geocode and a Route answers a routing request.
        ''' </summary>
        <XmlArrayItem(GetType(Location)), XmlArrayItem(GetType(Route))> _
        Public Property Resources As Resource()
    End Class

    ''' <summary>
    ''' The class has no members. XmlInclude lets the serializer accept Location and Route where
    ''' Resource is declared, and a child of Resources named neither Location nor Route is skipped
    ''' rather than read.
    ''' </summary>
    <System.SerializableAttribute(), _
     XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/search/local/ws/rest/v1"), _
     XmlInclude(GetType(Location)), XmlInclude(GetType(Route))> _
    Public Class Resource
    End Class

    <System.SerializableAttribute(), _
     XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/search/local/ws/rest/v1")> _
    Public Class Location
        Inherits Resource
        Public Property Name As String
        Public Property Point As Point
        ''' <summary>
        ''' Inside the BingRest namespace this resolves to BingRest.Address, not
        ''' BeaconGeocode.Address, so its parts must be copied across one by one.
        ''' </summary>
        Public Property Address As Address
        Public Property Confidence As Confidence
    End Class

    <System.SerializableAttribute(), _
     XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/search/local/ws/rest/v1")> _
    Public Class Point
        ''' <summary>
        ''' A missing coordinate reads as 0, the same as a real 0.
        ''' </summary>
        Public Property Latitude As Double
        Public Property Longitude As Double
    End Class

    <System.SerializableAttribute(), _
     XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/search/local/ws/rest/v1")> _
    Public Class Address
        Public Property AddressLine As String
        ''' <summary>
        ''' Each string is Nothing when its element is absent.
        ''' </summary>
        Public Property AdminDistrict As String
        Public Property AdminDistrict2 As String
        Public Property CountryRegion As String
        Public Property Locality As String
        Public Property PostalCode As String
    End Class

    ''' <summary>
    ''' Distances are in the unit of the request's du, durations in seconds. Legs and items repeat
    ''' without a wrapping element.
    ''' </summary>
    <System.SerializableAttribute(), _
     XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/search/local/ws/rest/v1")> _
    Public Class Route
        Inherits Resource
        ''' <summary>
        ''' These are totals for the whole route, and nothing here checks them against the sums over
        ''' RouteLeg.
        ''' </summary>
        Public Property TravelDistance As Double
        Public Property TravelDuration As Double
        <XmlElement("RouteLeg")> _
        Public Property RouteLeg As RouteLeg()
    End Class

    <System.SerializableAttribute(), _
     XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/search/local/ws/rest/v1")> _
    Public Class RouteLeg
        Public Property TravelDistance As Double
        Public Property TravelDuration As Double
        <XmlElement("ItineraryItem")> _
        Public Property ItineraryItem As ItineraryItem()
    End Class

    <System.SerializableAttribute(), _
     XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/search/local/ws/rest/v1")> _
    Public Class ItineraryItem
        Public Property TravelDistance As Double
        Public Property TravelDuration As Double
        ''' <summary>
        ''' ManeuverPoint reuses Point, so it is Nothing when the element is absent.
        ''' </summary>
        Public Property ManeuverPoint As Point
        Public Property Instruction As Instruction
    End Class

    <System.SerializableAttribute(), _
     XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/search/local/ws/rest/v1")> _
    Public Class Instruction
        ''' <summary>
        ''' This is read from an attribute of the Instruction element, and the lowercase property
        ''' name is the attribute name.
        ''' </summary>
        <XmlAttribute()> _
        Public Property maneuverType As String
        ''' <summary>
        ''' The text inside the Instruction element becomes Value.
        ''' </summary>
        <XmlText()> _
        Public Property Value As String
    End Class
End Namespace
