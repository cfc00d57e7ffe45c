Imports System.Runtime.InteropServices

''' <summary>
''' The parts of an address; FormattedAddress is the whole of it on one line.
''' </summary>
<ComClass(Address.ClassId, Address.InterfaceId, Address.EventsId)> _
<Serializable()> _
<ComVisible(True)> _
Public Class Address

    ''' <summary>
    ''' The ComClass attribute takes these GUIDs as the fixed COM identities of the class, its
    ''' interface and its events interface, so changing one breaks COM clients already bound to the
    ''' old value.
    ''' </summary>
    Public Const ClassId As String = "b61a523c-a858-44ed-9d08-d9dab0a65502"
    Public Const InterfaceId As String = "f198225a-303b-4cef-851f-bf0fd4bfda27"
    Public Const EventsId As String = "b1c1c948-1f1a-41dd-b08e-d7e3ac1f6221"

    Private addressLineField As String
    Private primaryCityField As String
    Private secondaryCityField As String
    Private subdivisionField As String
    Private postalCodeField As String
    Private countyField As String
    Private countryRegionField As String
    ''' <summary>
    ''' Nothing keeps this in step with the other parts. It changes only when FormattedAddress is
    ''' set or SetFormattedAddress runs, so later edits to the parts leave it stale.
    ''' </summary>
    Private formattedAddressField As String

    Public Property AddressLine As String
        Get
            Return addressLineField
        End Get
        Set(ByVal value As String)
            addressLineField = value
        End Set
    End Property

    Public Property PrimaryCity As String
        Get
            Return primaryCityField
        End Get
        Set(ByVal value As String)
            primaryCityField = value
        End Set
    End Property

    Public Property SecondaryCity As String
        Get
            Return secondaryCityField
        End Get
        Set(ByVal value As String)
            secondaryCityField = value
        End Set
    End Property

    Public Property Subdivision As String
        Get
            Return subdivisionField
        End Get
        Set(ByVal value As String)
            subdivisionField = value
        End Set
    End Property

    Public Property PostalCode As String
        Get
            Return postalCodeField
        End Get
        Set(ByVal value As String)
            postalCodeField = value
        End Set
    End Property

    Public Property County As String
        Get
            Return countyField
        End Get
        Set(ByVal value As String)
            countyField = value
        End Set
    End Property

    Public Property CountryRegion As String
        Get
            Return countryRegionField
        End Get
        Set(ByVal value As String)
            countryRegionField = value
        End Set
    End Property

    Public Property FormattedAddress As String
        Get
            Return formattedAddressField
        End Get
        Set(ByVal value As String)
            formattedAddressField = value
        End Set
    End Property

    ''' <summary>
    ''' COM clients can create a ComClass object only through a public constructor with no
    ''' parameters, so this must stay.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Joins the parts that are set into FormattedAddress, e.g. "12 Main St, Springfield, IL 62701, United States".
    ''' </summary>
    Public Sub SetFormattedAddress()
        ' Subdivision and PostalCode are joined by one space, and any part that is Nothing or
        ' empty is skipped. With Subdivision "IL" and no PostalCode the result is "IL", and with
        ' neither it is an empty string.
        Dim region As String = String.Join(" ", New String() {Subdivision, PostalCode}.Where(Function(part) Not String.IsNullOrEmpty(part)))
        ' An empty region is dropped by the same filter, so no doubled comma appears, and
        ' SecondaryCity and County are never included. With no AddressLine the summary's example
        ' becomes "Springfield, IL 62701, United States", and with every part empty the result is
        ' an empty string.
        FormattedAddress = String.Join(", ", New String() {AddressLine, PrimaryCity, region, CountryRegion}.Where(Function(part) Not String.IsNullOrEmpty(part)))
    End Sub

End Class
