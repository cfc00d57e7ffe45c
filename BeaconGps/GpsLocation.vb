''' <summary>
''' Plain COM-visible data holder for a position and its postal address: two Double coordinates and
''' five free-text address parts. Each property simply reads or writes a private backing field, with
''' no validation, conversion or formatting.
''' </summary>
<ComClass("4c427a9a-fe8c-41e0-a8ed-581b343fa1c4", "a5604a1f-4207-4718-99d7-f7d48582c738", "1eab6ddf-576a-4671-ba46-ebb1e4f85b40")> _
Public Class GpsLocation

#Region " COM GUIDs "
    ' These  GUIDs provide the COM identity for this class 
    ' and its COM interfaces. If you change them, existing 
    ' clients will no longer be able to access the class.
    Public Const ClassId As String = "4c427a9a-fe8c-41e0-a8ed-581b343fa1c4"
    Public Const InterfaceId As String = "a5604a1f-4207-4718-99d7-f7d48582c738"
    Public Const EventsId As String = "1eab6ddf-576a-4671-ba46-ebb1e4f85b40"
#End Region

    ''' <summary>
    ''' An unset coordinate reads as 0.0, the Double default, which cannot be told apart from a real
    ''' position on the equator or prime meridian; no range check limits values to valid degrees.
    ''' </summary>
    Public Property Latitude As Double
        Get
            Return _latitude
        End Get
        Set(value As Double)
            _latitude = value
        End Set
    End Property
    Private _latitude As Double

    Public Property Longitude As Double
        Get
            Return _longitude
        End Get
        Set(value As Double)
            _longitude = value
        End Set
    End Property
    Private _longitude As Double

    ''' <summary>
    ''' Address parts stay Nothing until assigned, and any text, including empty or untrimmed
    ''' strings, is kept exactly as given.
    ''' </summary>
    Public Property Address As String
        Get
            Return _address
        End Get
        Set(value As String)
            _address = value
        End Set
    End Property
    Private _address As String

    Public Property City As String
        Get
            Return _city
        End Get
        Set(value As String)
            _city = value
        End Set
    End Property
    Private _city As String

    Public Property State As String
        Get
            Return _state
        End Get
        Set(value As String)
            _state = value
        End Set
    End Property
    Private _state As String

    Public Property PostalCode As String
        Get
            Return _postalCode
        End Get
        Set(value As String)
            _postalCode = value
        End Set
    End Property
    Private _postalCode As String

    Public Property Country As String
        Get
            Return _country
        End Get
        Set(value As String)
            _country = value
        End Set
    End Property
    Private _country As String
End Class
