Imports System.Runtime.InteropServices

''' <summary>
''' Chooses the map service by ServiceId and carries the credentials that the provider sends.
''' </summary>
<ComClass(GeocoderAccount.ClassId, GeocoderAccount.InterfaceId, GeocoderAccount.EventsId)> _
<Serializable()> _
<ComVisible(True)> _
Public Class GeocoderAccount

    ''' <summary>
    ''' The ComClass attribute above reads these three GUIDs as the COM class, interface and events
    ''' identifiers. Changing any of them changes how COM clients find this class.
    ''' </summary>
    Public Const ClassId As String = "9ae4c9b4-b6a1-490b-bebc-aba78af00a67"
    Public Const InterfaceId As String = "e1668357-7d3e-4829-9661-def063f2178b"
    Public Const EventsId As String = "2fde3698-839d-4017-870a-ccc585876e17"

    ''' <summary>
    ''' All three start as Nothing. The properties store whatever they are given, with no check or
    ''' trimming.
    ''' </summary>
    Private serviceIdField As String
    Private serviceUserNameField As String
    Private servicePasswordField As String

    Public Property ServiceId As String
        Get
            Return serviceIdField
        End Get
        Set(ByVal value As String)
            serviceIdField = value
        End Set
    End Property

    Public Property ServiceUserName As String
        Get
            Return serviceUserNameField
        End Get
        Set(ByVal value As String)
            serviceUserNameField = value
        End Set
    End Property

    Public Property ServicePassword As String
        Get
            Return servicePasswordField
        End Get
        Set(ByVal value As String)
            servicePasswordField = value
        End Set
    End Property

    ''' <summary>
    ''' COM clients can only create a ComClass through a public constructor that takes no
    ''' parameters.
    ''' </summary>
    Public Sub New()

    End Sub

End Class
