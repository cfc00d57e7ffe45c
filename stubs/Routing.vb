''' <summary>
''' The routing that every routing stand-in answers from: one leg for each pair of consecutive
''' waypoints, great-circle distance, time at a fixed average speed.
''' </summary>
Public Module Routing

    Public Const AverageSpeedKmh As Double = 80
    Public Const KilometresPerMile As Double = 1.609344
    Private Const EarthRadiusKm As Double = 6371

    Public Function Legs(ByVal waypoints As IList(Of Place)) As List(Of Leg)
        Return Enumerable.Range(0, Math.Max(0, waypoints.Count - 1)).Select(Function(i) New Leg(waypoints(i), waypoints(i + 1))).ToList()
    End Function

    Public Function GreatCircleKm(ByVal a As Place, ByVal b As Place) As Double
        Dim lat1 = Radians(a.Latitude), lat2 = Radians(b.Latitude), dLon = Radians(b.Longitude - a.Longitude)
        Dim h = Math.Sin((lat2 - lat1) / 2) ^ 2 + Math.Cos(lat1) * Math.Cos(lat2) * Math.Sin(dLon / 2) ^ 2
        Return 2 * EarthRadiusKm * Math.Asin(Math.Min(1, Math.Sqrt(h)))
    End Function

    ''' <summary>
    ''' The initial compass heading from a to b, as one of eight words.
    ''' </summary>
    Public Function Compass(ByVal a As Place, ByVal b As Place) As String
        Dim names = {"north", "northeast", "east", "southeast", "south", "southwest", "west", "northwest"}
        Return names(CInt(Math.Round(Bearing(a, b) / 45)) Mod 8)
    End Function

    ''' <summary>
    ''' The initial heading from a to b in degrees, 0 north to 360.
    ''' </summary>
    Public Function Bearing(ByVal a As Place, ByVal b As Place) As Double
        Dim lat1 = Radians(a.Latitude), lat2 = Radians(b.Latitude), dLon = Radians(b.Longitude - a.Longitude)
        Dim degrees = Math.Atan2(Math.Sin(dLon) * Math.Cos(lat2), Math.Cos(lat1) * Math.Sin(lat2) - Math.Sin(lat1) * Math.Cos(lat2) * Math.Cos(dLon)) * 180 / Math.PI
        Return (degrees + 360) Mod 360
    End Function

    ''' <summary>
    ''' Straight when the next leg keeps within 30 degrees of the heading of the one before, else
    ''' the side it turns to.
    ''' </summary>
    Public Function Turn(ByVal before As Leg, ByVal after As Leg) As String
        Dim change = (Bearing(after.Start, after.Finish) - Bearing(before.Start, before.Finish) + 540) Mod 360 - 180
        Return If(Math.Abs(change) < 30, "Straight", If(change > 0, "Right", "Left"))
    End Function

    Private Function Radians(ByVal degrees As Double) As Double
        Return degrees * Math.PI / 180
    End Function

End Module

Public Class Leg
    Public ReadOnly Start, Finish As Place
    Public ReadOnly Kilometres As Double
    Public ReadOnly Seconds As Long

    Public Sub New(ByVal start As Place, ByVal finish As Place)
        Me.Start = start
        Me.Finish = finish
        Kilometres = GreatCircleKm(start, finish)
        Seconds = CLng(Kilometres / AverageSpeedKmh * 3600)
    End Sub

    Public Function Distance(ByVal inMiles As Boolean) As Double
        Return Math.Round(If(inMiles, Kilometres / KilometresPerMile, Kilometres), 3)
    End Function

    Public ReadOnly Property DepartText As String
        Get
            Return String.Format("Depart {0} toward {1}", Compass(Start, Finish), Finish.Name)
        End Get
    End Property

    Public ReadOnly Property ArriveText As String
        Get
            Return "Arrive at " & Finish.FormattedAddress
        End Get
    End Property
End Class
