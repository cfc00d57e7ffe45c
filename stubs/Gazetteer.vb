Imports System.Text.RegularExpressions

''' <summary>
''' The stand-ins' own small gazetteer (data/gazetteer.txt): every geocoding and routing stand-in
''' looks places up here. A place matches a query when more than half of the query's words are
''' among the place's words; the share of words found is its similarity.
''' </summary>
Public Module Gazetteer

    Public ReadOnly Places As List(Of Place) = DataFile.Lines("gazetteer.txt").Select(Function(line) New Place(line.Split("|"c))).ToList()

    Public Function Find(ByVal query As String) As List(Of GazetteerMatch)
        Dim queryWords As List(Of String) = Words(query).Distinct().ToList()
        If queryWords.Count = 0 Then Return New List(Of GazetteerMatch)
        Return (From place In Places
                Let found = queryWords.Where(Function(w) place.Words.Contains(w)).Count()
                Where found * 2 > queryWords.Count
                Select New GazetteerMatch(place, found / queryWords.Count)).OrderByDescending(Function(m) m.Similarity).ToList()
    End Function

    ''' <summary>
    ''' A waypoint given as "lat,long" is the place at that position; any other text is the best
    ''' match of the gazetteer, or Nothing when nothing matches.
    ''' </summary>
    Public Function Resolve(ByVal text As String) As Place
        Dim parts As String() = text.Split(","c)
        Dim latitude, longitude As Double
        If parts.Length = 2 AndAlso Double.TryParse(parts(0), NumberStyles.Float, CultureInfo.InvariantCulture, latitude) AndAlso Double.TryParse(parts(1), NumberStyles.Float, CultureInfo.InvariantCulture, longitude) Then
            Return PlaceAt(latitude, longitude)
        End If
        Return Find(text).Select(Function(m) m.Place).FirstOrDefault()
    End Function

    ''' <summary>
    ''' A bare position, named as the caller gave it.
    ''' </summary>
    Public Function At(ByVal name As String, ByVal latitude As Double, ByVal longitude As Double) As Place
        Return New Place({name, "", "", "", "", "", "", latitude.ToString("R", CultureInfo.InvariantCulture), longitude.ToString("R", CultureInfo.InvariantCulture)})
    End Function

    ''' <summary>
    ''' The gazetteer's place at that position (within about 100 m), else a bare position.
    ''' </summary>
    Public Function PlaceAt(ByVal latitude As Double, ByVal longitude As Double) As Place
        Dim point As Place = At(String.Format(CultureInfo.InvariantCulture, "{0},{1}", latitude, longitude), latitude, longitude)
        Return If(Places.FirstOrDefault(Function(p) Routing.GreatCircleKm(p, point) < 0.1), point)
    End Function

    Friend Function Words(ByVal text As String) As IEnumerable(Of String)
        Return Regex.Split(If(text, "").ToLowerInvariant(), "[^\p{L}\p{N}]+").Where(Function(w) w.Length > 0)
    End Function

End Module

Public Class Place
    Public ReadOnly Name, AddressLine, Locality, AdminDistrict, PostalCode, County, CountryRegion As String
    Public ReadOnly Latitude, Longitude As Double
    Friend ReadOnly Words As HashSet(Of String)

    Public Sub New(ByVal fields As String())
        Name = fields(0) : AddressLine = fields(1) : Locality = fields(2) : AdminDistrict = fields(3)
        PostalCode = fields(4) : County = fields(5) : CountryRegion = fields(6)
        Latitude = Double.Parse(fields(7), CultureInfo.InvariantCulture)
        Longitude = Double.Parse(fields(8), CultureInfo.InvariantCulture)
        Words = New HashSet(Of String)(Gazetteer.Words(String.Join(" ", fields.Take(7))))
    End Sub

    ''' <summary>
    ''' "1600 Pennsylvania Ave NW, Washington, DC 20500, United States"; a bare position is its "lat,long".
    ''' </summary>
    Public ReadOnly Property FormattedAddress As String
        Get
            If AddressLine = "" Then Return Name
            Return String.Format("{0}, {1}, {2} {3}, {4}", AddressLine, Locality, AdminDistrict, PostalCode, CountryRegion)
        End Get
    End Property
End Class

Public Class GazetteerMatch
    Public ReadOnly Place As Place
    Public ReadOnly Similarity As Double

    Public Sub New(ByVal place As Place, ByVal similarity As Double)
        Me.Place = place
        Me.Similarity = similarity
    End Sub

    ''' <summary>
    ''' High when every word of the query was found, Medium from three quarters, Low below.
    ''' </summary>
    Public ReadOnly Property Confidence As String
        Get
            Return If(Similarity >= 1, "High", If(Similarity >= 0.75, "Medium", "Low"))
        End Get
    End Property
End Class

''' <summary>
''' Reads a data file of the stand-ins, leaving out blank lines and # comments.
''' </summary>
Public Module DataFile
    Public Function Lines(ByVal name As String) As List(Of String)
        Using reader As New IO.StreamReader(GetType(DataFile).Assembly.GetManifestResourceStream(name))
            Return reader.ReadToEnd().Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries).Where(Function(l) Not l.StartsWith("#")).ToList()
        End Using
    End Function

    ''' <summary>
    ''' The keys that the map-service stand-ins accept (data/keys.txt).
    ''' </summary>
    Public Function IsMapKey(ByVal key As String) As Boolean
        Return Lines("keys.txt").Contains(key)
    End Function
End Module
