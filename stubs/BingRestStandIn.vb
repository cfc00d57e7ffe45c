Imports System.Net
Imports <xmlns="http://schemas.microsoft.com/search/local/ws/rest/v1">

''' <summary>
''' Stand-in for the Bing Maps REST services (Locations and Routes, output=xml), answering from the
''' gazetteer and the stand-ins' routing. A key that data/keys.txt does not hold gets 401.
''' </summary>
Public Module BingRestStandIn

    ''' <summary>
    ''' /REST/v1/Locations?q=...&amp;key=...: one Location resource for each gazetteer match.
    ''' </summary>
    Public Function Locations(ByVal request As HttpListenerRequest) As Reply
        If Not IsMapKey(request.QueryString("key")) Then Return Answer(401, "InvalidCredentials", Nothing, 0)
        ' Every gazetteer match becomes a resource, because maxResults is not read; Bing caps
        ' Locations results, at five by default.
        Dim matches As List(Of GazetteerMatch) = Gazetteer.Find(request.QueryString("q"))
        Dim resources = From m In matches
                        Select <Location>
                                   <Name><%= m.Place.FormattedAddress %></Name>
                                   <Point><Latitude><%= m.Place.Latitude %></Latitude><Longitude><%= m.Place.Longitude %></Longitude></Point>
                                   <EntityType>Address</EntityType>
                                   <Address>
                                       <AddressLine><%= m.Place.AddressLine %></AddressLine>
                                       <AdminDistrict><%= m.Place.AdminDistrict %></AdminDistrict>
                                       <AdminDistrict2><%= m.Place.County %></AdminDistrict2>
                                       <CountryRegion><%= m.Place.CountryRegion %></CountryRegion>
                                       <FormattedAddress><%= m.Place.FormattedAddress %></FormattedAddress>
                                       <Locality><%= m.Place.Locality %></Locality>
                                       <PostalCode><%= m.Place.PostalCode %></PostalCode>
                                   </Address>
                                   <Confidence><%= m.Confidence %></Confidence>
                               </Location>
        Return Answer(200, "ValidCredentials", resources, matches.Count)
    End Function

    ''' <summary>
    ''' /REST/V1/Routes/{mode}?wp.0=...&amp;wp.1=...&amp;du=km|mi&amp;key=...: one Route, one RouteLeg
    ''' for each pair of waypoints. A waypoint that cannot be placed gets 404 with no route.
    ''' </summary>
    Public Function Routes(ByVal request As HttpListenerRequest) As Reply
        If Not IsMapKey(request.QueryString("key")) Then Return Answer(401, "InvalidCredentials", Nothing, 0)
        Dim waypoints As New List(Of Place)
        While request.QueryString("wp." & waypoints.Count) IsNot Nothing
            Dim waypoint As Place = Gazetteer.Resolve(request.QueryString("wp." & waypoints.Count))
            If waypoint Is Nothing Then Return Answer(404, "ValidCredentials", Nothing, 0)
            waypoints.Add(waypoint)
        End While
        If waypoints.Count < 2 Then Return Answer(400, "ValidCredentials", Nothing, 0)
        ' Only du=mi gives miles here; Bing also takes du=mile, which this stub answers in
        ' kilometres.
        Dim miles As Boolean = request.QueryString("du") = "mi"
        Dim legs As List(Of Leg) = Routing.Legs(waypoints)
        ' The travel mode in the path is not read, and each leg gets only a departure and an
        ' arrival item, where Bing gives turn-by-turn items for the requested mode.
        Dim route = <Route>
                        <DistanceUnit><%= If(miles, "Mile", "Kilometer") %></DistanceUnit>
                        <DurationUnit>Second</DurationUnit>
                        <TravelDistance><%= Math.Round(legs.Sum(Function(l) l.Distance(miles)), 3) %></TravelDistance>
                        <TravelDuration><%= legs.Sum(Function(l) l.Seconds) %></TravelDuration>
                        <%= From leg In legs
                            Select <RouteLeg>
                                       <TravelDistance><%= leg.Distance(miles) %></TravelDistance>
                                       <TravelDuration><%= leg.Seconds %></TravelDuration>
                                       <%= Item(leg.Start, leg.Distance(miles), leg.Seconds, "DepartStart", leg.DepartText) %>
                                       <%= Item(leg.Finish, 0, 0, "ArriveFinish", leg.ArriveText) %>
                                   </RouteLeg> %>
                    </Route>
        Return Answer(200, "ValidCredentials", {route}, 1)
    End Function

    Private Function Item(ByVal point As Place, ByVal distance As Double, ByVal seconds As Long, ByVal maneuver As String, ByVal text As String) As XElement
        Return <ItineraryItem>
                   <TravelMode>Driving</TravelMode>
                   <TravelDistance><%= distance %></TravelDistance>
                   <TravelDuration><%= seconds %></TravelDuration>
                   <ManeuverPoint><Latitude><%= point.Latitude %></Latitude><Longitude><%= point.Longitude %></Longitude></ManeuverPoint>
                   <Instruction maneuverType=<%= maneuver %>><%= text %></Instruction>
               </ItineraryItem>
    End Function

    Private Function Answer(ByVal status As Integer, ByVal authentication As String, ByVal resources As IEnumerable(Of XElement), ByVal total As Integer) As Reply
        Return Reply.Xml(status, <Response>
                                     <StatusCode><%= status %></StatusCode>
                                     <AuthenticationResultCode><%= authentication %></AuthenticationResultCode>
                                     <ResourceSets>
                                         <%= If(resources Is Nothing, Nothing, <ResourceSet><EstimatedTotal><%= total %></EstimatedTotal><Resources><%= resources %></Resources></ResourceSet>) %>
                                     </ResourceSets>
                                 </Response>)
    End Function

End Module
