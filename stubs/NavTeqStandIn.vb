Imports <xmlns:soapenc="http://schemas.xmlsoap.org/soap/encoding/">
Imports <xmlns:xsi="http://www.w3.org/2001/XMLSchema-instance">
Imports <xmlns:xsd="http://www.w3.org/2001/XMLSchema">
Imports <xmlns:geo="urn:Map24Geocoder51">
Imports <xmlns:rt="urn:Map24Routing">

''' <summary>
''' Stand-in for the NavTeq Map24 web services (Map24Geocoder51.searchFree and
''' Map24Routing.calculateRoute), in their RPC/encoded SOAP, answering from the gazetteer and the
''' stand-ins' routing. Coordinates travel in degrees times 60, lengths in metres, times in
''' seconds. A Map24ID that data/keys.txt does not hold gets a fault.
''' </summary>
Public Module NavTeqStandIn

    Public Function SearchFree(ByVal envelope As XElement) As Reply
        Inline(envelope)
        If Not IsMapKey(SoapRequest.Value(envelope, "Map24ID")) Then Return Reply.SoapFault("Invalid Map24ID")
        Dim most As Integer = CInt(If(SoapRequest.Value(envelope, "MaxNoOfAlternatives"), "10"))
        Dim matches = Gazetteer.Find(SoapRequest.Value(envelope, "SearchText")).Take(most).ToList()
        Return Encoded(<geo:searchFreeResponse>
                           <MapSearchResponse xsi:type="geo:MapSearchResponse">
                               <Alternatives xsi:type="soapenc:Array" soapenc:arrayType=<%= "geo:MapSearchAlternative[" & matches.Count & "]" %>>
                                   <%= From m In matches
                                       Select <Item xsi:type="geo:MapSearchAlternative">
                                                  <%= Coordinate("Coordinate", "geo:Coordinate", m.Place) %>
                                                  <PropertiesMajor xsi:type="soapenc:Array" soapenc:arrayType="geo:Property[6]">
                                                      <%= From p In {"Street", m.Place.AddressLine, "City", m.Place.Locality, "Sta", m.Place.AdminDistrict, "Zip", m.Place.PostalCode, "Cty", m.Place.County, "Ctry", m.Place.CountryRegion}.Select(Function(text, i) New With {text, i}).GroupBy(Function(x) x.i \ 2)
                                                          Select <Item xsi:type="geo:Property"><Key><%= p(0).text %></Key><Value><%= p(1).text %></Value></Item> %>
                                                  </PropertiesMajor>
                                                  <Similarity xsi:type="xsd:float"><%= CSng(m.Similarity) %></Similarity>
                                              </Item> %>
                               </Alternatives>
                           </MapSearchResponse>
                       </geo:searchFreeResponse>)
    End Function

    ''' <summary>
    ''' A route from Start through the ViaPoints to Destination: one RouteSegment for each leg.
    ''' </summary>
    Public Function CalculateRoute(ByVal envelope As XElement) As Reply
        Inline(envelope)
        If Not IsMapKey(SoapRequest.Value(envelope, "Map24ID")) Then Return Reply.SoapFault("Invalid Map24ID")
        Dim request As XElement = envelope.Descendants().First(Function(e) e.Name.LocalName = "CalculateRouteRequest")
        Dim points As New List(Of XElement) From {request.<Start>.<Coordinate>.FirstOrDefault()}
        points.AddRange(request.<ViaPoints>.<Item>.<Coordinate>)
        points.Add(request.<Destination>.<Coordinate>.FirstOrDefault())
        If points.Contains(Nothing) Then Return Reply.SoapFault("Start and Destination need a Coordinate")
        Dim legs As List(Of Leg) = Routing.Legs(points.Select(Function(c) Gazetteer.PlaceAt(CDbl(c.<Latitude>.Value) / 60, CDbl(c.<Longitude>.Value) / 60)).ToList())
        Return Encoded(<rt:calculateRouteResponse>
                           <CalculateRouteResponse xsi:type="rt:CalculateRouteResponse">
                               <Route xsi:type="rt:Route">
                                   <Segments xsi:type="soapenc:Array" soapenc:arrayType=<%= "rt:RouteSegment[" & legs.Count & "]" %>>
                                       <%= From i In Enumerable.Range(0, legs.Count) Let leg = legs(i)
                                           Select <Item xsi:type="rt:RouteSegment">
                                                      <%= Coordinate("Start", "rt:Coordinate", leg.Start) %>
                                                      <SegmentLength xsi:type="xsd:int"><%= CInt(leg.Kilometres * 1000) %></SegmentLength>
                                                      <Time xsi:type="xsd:int"><%= leg.Seconds %></Time>
                                                      <Direction xsi:type="rt:RouteSegmentDirectionHint"><Hint><%= If(i = 0, "Straight", Routing.Turn(legs(i - 1), leg)) %></Hint></Direction>
                                                      <StreetName><%= Street(leg.Start).Item2 %></StreetName>
                                                      <StreetNumber><%= Street(leg.Start).Item1 %></StreetNumber>
                                                      <City><%= leg.Start.Locality %></City>
                                                      <Country><%= leg.Start.CountryRegion %></Country>
                                                      <Descriptions xsi:type="soapenc:Array" soapenc:arrayType="rt:RouteSegmentDescription[2]">
                                                          <Item xsi:type="rt:RouteSegmentDescription">
                                                              <Text>[b]Depart[/b] <%= Routing.Compass(leg.Start, leg.Finish) %> toward [b]<%= leg.Finish.Name %>[/b]</Text>
                                                              <%= Coordinate("Coordinate", "rt:Coordinate", leg.Start) %>
                                                          </Item>
                                                          <Item xsi:type="rt:RouteSegmentDescription">
                                                              <Text>[b]Arrive[/b] at [b]<%= leg.Finish.FormattedAddress %>[/b]</Text>
                                                              <%= Coordinate("Coordinate", "rt:Coordinate", leg.Finish) %>
                                                          </Item>
                                                      </Descriptions>
                                                  </Item> %>
                                   </Segments>
                                   <TotalLength xsi:type="xsd:int"><%= CInt(legs.Sum(Function(l) l.Kilometres) * 1000) %></TotalLength>
                                   <TotalTime xsi:type="xsd:int"><%= legs.Sum(Function(l) l.Seconds) %></TotalTime>
                               </Route>
                           </CalculateRouteResponse>
                       </rt:calculateRouteResponse>)
    End Function

    Private Function Coordinate(ByVal name As String, ByVal type As String, ByVal point As Place) As XElement
        Return <<%= name %> xsi:type=<%= type %>>
                   <Longitude xsi:type="xsd:double"><%= point.Longitude * 60 %></Longitude>
                   <Latitude xsi:type="xsd:double"><%= point.Latitude * 60 %></Latitude>
               </>
    End Function

    ''' <summary>
    ''' "1600 Pennsylvania Ave NW" is number "1600" and street "Pennsylvania Ave NW".
    ''' </summary>
    Private Function Street(ByVal point As Place) As Tuple(Of String, String)
        Dim parts As String() = point.AddressLine.Split(New Char() {" "c}, 2)
        If parts.Length = 2 AndAlso Char.IsDigit(parts(0)(0)) Then Return Tuple.Create(parts(0), parts(1))
        Return Tuple.Create("", point.AddressLine)
    End Function

    ''' <summary>
    ''' The literals declare the prefixes they use in names; xsd, used only in xsi:type values, is
    ''' declared here.
    ''' </summary>
    Private Function Encoded(ByVal content As XElement) As Reply
        If content.Attribute(XNamespace.Xmlns + "xsd") Is Nothing Then content.Add(New XAttribute(XNamespace.Xmlns + "xsd", GetXmlNamespace(xsd).NamespaceName))
        Return Reply.Soap(content)
    End Function

    ''' <summary>
    ''' Encoded SOAP may send a parameter as a reference (href="#id") to an element beside it;
    ''' this copies each referenced content into the referring element, level by level.
    ''' </summary>
    Private Sub Inline(ByVal envelope As XElement)
        Dim byId = envelope.Descendants().Where(Function(e) e.Attribute("id") IsNot Nothing).ToDictionary(Function(e) "#" & e.Attribute("id").Value)
        Dim open = envelope.Descendants().Where(Function(e) e.Attribute("href") IsNot Nothing AndAlso Not e.HasElements).ToList()
        While open.Count > 0
            open.ForEach(Sub(e) e.Add(byId(e.Attribute("href").Value).Nodes()))
            open = envelope.Descendants().Where(Function(e) e.Attribute("href") IsNot Nothing AndAlso Not e.HasElements AndAlso byId(e.Attribute("href").Value).HasElements).ToList()
        End While
    End Sub

End Module
