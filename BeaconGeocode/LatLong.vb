Imports System.Runtime.InteropServices

''' <summary>
''' A position in decimal degrees.
''' </summary>
<ComClass(LatLong.ClassId, LatLong.InterfaceId, LatLong.EventsId)> _
<Serializable()> _
<ComVisible(True)> _
Public Class LatLong

    ''' <summary>
    ''' The ComClass attribute reads these GUIDs as the COM class, interface and events identifiers.
    ''' </summary>
    Public Const ClassId As String = "ac1da5db-034d-4ed6-999d-2c37b43976cb"
    Public Const InterfaceId As String = "c4d45822-ae11-431e-935f-315d66e502ac"
    Public Const EventsId As String = "84e22d76-60dd-41bf-bbde-3453c476e019"

    ''' <summary>
    ''' Both are 0.0 until set. The setters accept any Double without a range check, so a latitude
    ''' of 200 is stored unchanged.
    ''' </summary>
    Private latitudeField As Double
    Private longitudeField As Double

    Public Property Latitude As Double
        Get
            Return latitudeField
        End Get
        Set(ByVal value As Double)
            latitudeField = value
        End Set
    End Property

    Public Property Longitude As Double
        Get
            Return longitudeField
        End Get
        Set(ByVal value As Double)
            longitudeField = value
        End Set
    End Property

    ''' <summary>
    ''' Public and parameterless so that COM can create the object.
    ''' </summary>
    Public Sub New()

    End Sub

End Class
