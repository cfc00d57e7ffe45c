Imports System.Runtime.InteropServices

''' <summary>
''' COM clients bind to these GUIDs; changing them breaks registered clients.
''' </summary>
<ComClass(Waypoint.ClassId, Waypoint.InterfaceId, Waypoint.EventsId)> _
<Serializable()> _
<ComVisible(True)> _
Public Class Waypoint

    ''' <summary>
    ''' Each ID differs from those of Location and Geocoder.
    ''' </summary>
    Public Const ClassId As String = "c2721f6b-f468-4ea3-b5a5-127d6e33fe9e"
    Public Const InterfaceId As String = "3c3c23d3-c6cc-4858-8d40-ec6df4d327f9"
    Public Const EventsId As String = "eecc941b-ae48-44a0-acec-f46a7620f23e"

    ''' <summary>
    ''' Backing fields accept any value including Nothing; Location keeps a reference, so later
    ''' changes to that Location object show through here.
    ''' </summary>
    Private locationField As Location
    Private nameField As String

    Public Property Location As Location
        Get
            Return locationField
        End Get
        Set(ByVal value As Location)
            locationField = value
        End Set
    End Property

    Public Property Name As String
        Get
            Return nameField
        End Get
        Set(ByVal value As String)
            nameField = value
        End Set
    End Property

    ''' <summary>
    ''' The empty public constructor lets COM clients create a Waypoint; Location and Name start as
    ''' Nothing until a caller sets them.
    ''' </summary>
    Public Sub New()

    End Sub

End Class
