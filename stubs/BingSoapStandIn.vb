Imports <xmlns:gc="http://dev.virtualearth.net/webservices/v1/geocode/contracts">
Imports <xmlns:g="http://dev.virtualearth.net/webservices/v1/geocode">
Imports <xmlns:rc="http://dev.virtualearth.net/webservices/v1/route/contracts">
Imports <xmlns:r="http://dev.virtualearth.net/webservices/v1/route">
Imports <xmlns:c="http://dev.virtualearth.net/webservices/v1/common">

''' <summary>
''' Stand-in for the Bing Maps SOAP geocode and route services (IGeocodeService.Geocode and
''' IRouteService.CalculateRoute over basicHttpBinding), in their data-contract XML, answering from
''' the gazetteer and the stand-ins' routing. An ApplicationId that data/keys.txt does not hold
''' gets a fault. Data-contract members are read in order, so they are written in the order of
''' their contracts: base type first, then by name.
''' </summary>
Public Module BingSoapStandIn

    Public Function Geocode(ByVal envelope As XElement) As Reply
        If Not IsMapKey(SoapRequest.Value(envelope, "ApplicationId")) Then Return Reply.SoapFault("Invalid credentials")
        Dim matches As List(Of GazetteerMatch) = Gazetteer.Find(SoapRequest.Value(envelope, "Query"))
        ' Every location carries a fixed Rooftop calculation method, where Bing sets it for each
        ' result.
        Return Reply.Soap(<gc:GeocodeResponse>
                              <gc:GeocodeResult>
                                  <%= Summary() %>
                                  <g:Results>
                                      <%= From m In matches
                                          Select <c:GeocodeResult>
                                                     <c:Address>
                                                         <c:AddressLine><%= m.Place.AddressLine %></c:AddressLine>
                                                         <c:AdminDistrict><%= m.Place.AdminDistrict %></c:AdminDistrict>
                                                         <c:CountryRegion><%= m.Place.CountryRegion %></c:CountryRegion>
                                                         <c:District><%= m.Place.County %></c:District>
                                                         <c:FormattedAddress><%= m.Place.FormattedAddress %></c:FormattedAddress>
                                                         <c:Locality><%= m.Place.Locality %></c:Locality>
                                                         <c:PostalCode><%= m.Place.PostalCode %></c:PostalCode>
                                                     </c:Address>
                                                     <c:Confidence><%= m.Confidence %></c:Confidence>
                                                     <c:DisplayName><%= m.Place.Name %></c:DisplayName>
                                                     <c:EntityType>Address</c:EntityType>
                                                     <c:Locations>
                                                         <c:GeocodeLocation>
                                                             <c:Latitude><%= m.Place.Latitude %></c:Latitude>
                                                             <c:Longitude><%= m.Place.Longitude %></c:Longitude>
                                                             <c:CalculationMethod>Rooftop</c:CalculationMethod>
                                                         </c:GeocodeLocation>
                                                     </c:Locations>
                                                 </c:GeocodeResult> %>
                                  </g:Results>
                              </gc:GeocodeResult>
                          </gc:GeocodeResponse>)
    End Function

    ''' <summary>
    ''' Each waypoint must carry its Location; one leg for each consecutive pair, distances in the
    ''' UserProfile's DistanceUnit.
    ''' </summary>
    Public Function CalculateRoute(ByVal envelope As XElement) As Reply
        If Not IsMapKey(SoapRequest.Value(envelope, "ApplicationId")) Then Return Reply.SoapFault("Invalid credentials")
        Dim waypoints As New List(Of Place)
        For Each waypoint As XElement In envelope...<r:Waypoint>
            Dim location As XElement = waypoint.<r:Location>.FirstOrDefault()
            If location Is Nothing OrElse location.<c:Latitude>.FirstOrDefault() Is Nothing Then Return Reply.SoapFault("Waypoint " & (waypoints.Count + 1) & " has no location")
            waypoints.Add(Gazetteer.PlaceAt(CDbl(location.<c:Latitude>.Value), CDbl(location.<c:Longitude>.Value)))
        Next
        If waypoints.Count < 2 Then Return Reply.SoapFault("A route needs two waypoints")
        Dim miles As Boolean = SoapRequest.Value(envelope, "DistanceUnit") = "Mile"
        Dim legs As List(Of Leg) = Routing.Legs(waypoints)
        ' Each leg's itinerary holds only a departure and an arrival item, and no travel mode is
        ' read from the request, where Bing's CalculateRoute gives turn-by-turn items for the
        ' requested mode.
        Return Reply.Soap(<rc:CalculateRouteResponse>
                              <rc:CalculateRouteResult>
                                  <%= Summary() %>
                                  <r:Result>
                                      <r:Legs>
                                          <%= From leg In legs
                                              Select <r:RouteLeg>
                                                         <r:ActualEnd><%= Position(leg.Finish) %></r:ActualEnd>
                                                         <r:ActualStart><%= Position(leg.Start) %></r:ActualStart>
                                                         <r:Itinerary>
                                                             <%= Item(leg.Start, "DepartStart", leg.DepartText, leg.Distance(miles), leg.Seconds) %>
                                                             <%= Item(leg.Finish, "ArriveFinish", leg.ArriveText, 0, 0) %>
                                                         </r:Itinerary>
                                                         <%= RouteSummary(leg.Distance(miles), leg.Seconds) %>
                                                     </r:RouteLeg> %>
                                      </r:Legs>
                                      <%= RouteSummary(Math.Round(legs.Sum(Function(l) l.Distance(miles)), 3), legs.Sum(Function(l) l.Seconds)) %>
                                  </r:Result>
                              </rc:CalculateRouteResult>
                          </rc:CalculateRouteResponse>)
    End Function

    Private Function Item(ByVal point As Place, ByVal maneuver As String, ByVal text As String, ByVal distance As Double, ByVal seconds As Long) As XElement
        Return <r:ItineraryItem>
                   <r:Location><%= Position(point) %></r:Location>
                   <r:ManeuverType><%= maneuver %></r:ManeuverType>
                   <%= RouteSummary(distance, seconds) %>
                   <r:Text><%= text %></r:Text>
               </r:ItineraryItem>
    End Function

    Private Function RouteSummary(ByVal distance As Double, ByVal seconds As Long) As XElement
        Return <r:Summary><r:Distance><%= distance %></r:Distance><r:TimeInSeconds><%= seconds %></r:TimeInSeconds></r:Summary>
    End Function

    Private Function Position(ByVal point As Place) As XElement()
        Return {<c:Latitude><%= point.Latitude %></c:Latitude>, <c:Longitude><%= point.Longitude %></c:Longitude>}
    End Function

    Private Function Summary() As XElement
        Return <c:ResponseSummary>
                   <c:AuthenticationResultCode>ValidCredentials</c:AuthenticationResultCode>
                   <c:StatusCode>Success</c:StatusCode>
               </c:ResponseSummary>
    End Function

End Module
