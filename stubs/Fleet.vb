''' <summary>
''' The GPS stand-ins' fleet (data/fleet.txt): each provider's accounts, with their credentials,
''' and their vehicles' last fixes. What is sent to a vehicle is kept here too.
''' </summary>
Public Module Fleet

    Public ReadOnly Accounts As List(Of String()) = DataFile.Lines("fleet.txt").Select(Function(l) l.Split("|"c)).Where(Function(f) f(0) = "account").ToList()
    Public ReadOnly Vehicles As List(Of Vehicle) = DataFile.Lines("fleet.txt").Select(Function(l) l.Split("|"c)).Where(Function(f) f(0) = "vehicle").Select(Function(f) New Vehicle(f)).ToList()

    ''' <summary>
    ''' The account of that provider with that id, or with that user name and password when no id is
    ''' given; Nothing when there is none.
    ''' </summary>
    Public Function Account(ByVal provider As String, ByVal accountId As String, ByVal userName As String, ByVal password As String) As String
        Return Accounts.Where(Function(a) a(1) = provider AndAlso (accountId Is Nothing OrElse a(2) = accountId) AndAlso (userName Is Nothing OrElse (a(3) = userName AndAlso a(4) = password))).Select(Function(a) a(2)).FirstOrDefault()
    End Function

    Public Function VehiclesOf(ByVal provider As String, ByVal accountId As String) As List(Of Vehicle)
        Return Vehicles.Where(Function(v) v.Provider = provider AndAlso v.AccountId = accountId).ToList()
    End Function

    ''' <summary>
    ''' Each fleet's own password, for the calls that ask for a fleet.
    ''' </summary>
    Public Function FleetMatches(ByVal accountId As String, ByVal fleetId As String, ByVal fleetPassword As String) As Boolean
        Return Accounts.Any(Function(a) a(2) = accountId AndAlso a(5) = fleetId AndAlso a(6) = fleetPassword)
    End Function

End Module

Public Class Vehicle
    Public ReadOnly Provider, AccountId, VehicleId As String
    Public ReadOnly Position As Place
    Public ReadOnly SpeedKmh, Heading As Integer
    Public ReadOnly Time As Date

    Public Sub New(ByVal fields As String())
        Provider = fields(1) : AccountId = fields(2) : VehicleId = fields(3)
        Position = Gazetteer.At(fields(3), Double.Parse(fields(4), CultureInfo.InvariantCulture), Double.Parse(fields(5), CultureInfo.InvariantCulture))
        SpeedKmh = CInt(fields(6)) : Heading = CInt(fields(7))
        Time = Date.Parse(fields(8), CultureInfo.InvariantCulture)
    End Sub

    Public ReadOnly Property SpeedMph As Integer
        Get
            Return CInt(SpeedKmh / KilometresPerMile)
        End Get
    End Property
End Class
