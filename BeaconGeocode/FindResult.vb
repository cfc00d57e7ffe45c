Imports System.Runtime.InteropServices

''' <summary>
''' One candidate of a geocode; Score runs from 0 to 1.
''' </summary>
<ComClass(FindResult.ClassId, FindResult.InterfaceId, FindResult.EventsId)> _
<Serializable()> _
<ComVisible(True)> _
Public Class FindResult

    ''' <summary>
    ''' These GUIDs fix the COM class, interface and events identities; changing one breaks existing
    ''' COM registrations and clients.
    ''' </summary>
    Public Const ClassId As String = "aa8031ca-53d8-4553-8af4-da363aef5517"
    Public Const InterfaceId As String = "7859e594-2c05-481d-8d4a-da0ff0bb4fc0"
    Public Const EventsId As String = "7d2c370b-05e8-409f-b0a3-eebba0bb2416"

    Private scoreField As Double
    Private foundLocationField As Location

    ''' <summary>
    ''' The setter does not enforce the 0 to 1 range the summary gives, so a value outside it is
    ''' stored as given and consumers must not assume the range holds.
    ''' </summary>
    Public Property Score As Double
        Get
            Return scoreField
        End Get
        Set(ByVal value As Double)
            scoreField = value
        End Set
    End Property

    Public Property FoundLocation As Location
        Get
            Return foundLocationField
        End Get
        Set(ByVal value As Location)
            foundLocationField = value
        End Set
    End Property

    Public Sub New()

    End Sub

End Class
