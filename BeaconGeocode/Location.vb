Imports System.Runtime.InteropServices

''' <summary>
''' COM clients bind to these GUIDs; changing them breaks registered clients.
''' </summary>
<ComClass(Location.ClassId, Location.InterfaceId, Location.EventsId)> _
<Serializable()> _
<ComVisible(True)> _
Public Class Location

    Public Const ClassId As String = "75e9ea1e-20a2-4a65-b862-b906a420dfe6"
    Public Const InterfaceId As String = "f0aa5cb0-47e3-4037-a2a9-1a438a688b48"
    Public Const EventsId As String = "e929ff6d-334b-4685-94e3-9b8c141818e0"

    ''' <summary>
    ''' Plain backing fields with no checks; both stay Nothing until set, and since the class is
    ''' Serializable these fields are what get serialized.
    ''' </summary>
    Private latLongField As LatLong
    Private addressField As Address

    Public Property LatLong As LatLong
        Get
            Return latLongField
        End Get
        Set(ByVal value As LatLong)
            latLongField = value
        End Set
    End Property

    Public Property Address As Address
        Get
            Return addressField
        End Get
        Set(ByVal value As Address)
            addressField = value
        End Set
    End Property

    ''' <summary>
    ''' COM creation needs this empty public constructor, and BingRestProvider uses it with an
    ''' object initializer that fills Address and LatLong from each Bing location.
    ''' </summary>
    Public Sub New()

    End Sub

End Class
