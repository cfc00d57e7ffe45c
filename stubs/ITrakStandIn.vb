' The query's %22 become quotes before the two quoted parts are matched, then each part is
' URL-decoded; errors still answer status 200, and FleetLastSet returns all the account's vehicles
' once fleet id and password match.
Imports System.Net
Imports System.Text.RegularExpressions
Imports System.Web

''' <summary>
''' Stand-in for the iTrak HTTP interface: GET ?"vehicle loc:{id}","{account},{user},{password}"
''' and ?"FleetLastSet:{fleet},{fleet password}","{account},{user},{password}", answering one text
''' line for each vehicle (speed in km/h, time HHmmss, date MMddyyyy), or an error line.
''' </summary>
Public Module ITrakStandIn

    Public Function Answer(ByVal request As HttpListenerRequest) As Reply
        Dim query As String = request.RawUrl.Substring(request.RawUrl.IndexOf("?"c) + 1).Replace("%22", """")
        Dim parts As Match = Regex.Match(query, "^""(?<command>[^""]*)"",""(?<login>[^""]*)""$")
        If Not parts.Success Then Return Text("ERROR: bad request")
        Dim command As String = HttpUtility.UrlDecode(parts.Groups("command").Value)
        Dim login As String() = parts.Groups("login").Value.Split(","c).Select(Function(p) HttpUtility.UrlDecode(p)).ToArray()
        Dim accountId As String = If(login.Length = 3, Fleet.Account("itrak", login(0), login(1), login(2)), Nothing)
        If accountId Is Nothing Then Return Text("ERROR: invalid login")

        Dim vehicles As List(Of Vehicle) = Fleet.VehiclesOf("itrak", accountId)
        If command.StartsWith("vehicle loc:") Then
            vehicles = vehicles.Where(Function(v) v.VehicleId = command.Substring("vehicle loc:".Length)).ToList()
            If vehicles.Count = 0 Then Return Text("ERROR: unknown vehicle")
        ElseIf command.StartsWith("FleetLastSet:") Then
            Dim fleetLogin As String() = command.Substring("FleetLastSet:".Length).Split(","c)
            If fleetLogin.Length <> 2 OrElse Not Fleet.FleetMatches(accountId, fleetLogin(0), fleetLogin(1)) Then Return Text("ERROR: invalid fleet")
        Else
            Return Text("ERROR: unknown command")
        End If
        Return Text(String.Join(vbCrLf, vehicles.Select(Function(v) String.Format(CultureInfo.InvariantCulture,
            "Vehicle ID:{0} lat:{1} lon:{2} dir:{3} spd:{4} lck:1 time:{5:HHmmss} date:{5:MMddyyyy}", v.VehicleId, v.Position.Latitude, v.Position.Longitude, v.Heading, v.SpeedKmh, v.Time))))
    End Function

    Private Function Text(ByVal body As String) As Reply
        Return New Reply(200, "text/plain", body & vbCrLf)
    End Function

End Module
