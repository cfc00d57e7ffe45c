' Credentials are checked against Fleet's "c3" accounts; a bad login answers errorMessage and no
' devices, an unknown deviceId an empty result without errorMessage.
Imports <xmlns="http://tempuri.org/C3/">

''' <summary>
''' Stand-in for the C3 location service, in its document/literal SOAP: locateDevice(userName,
''' password, deviceId) and locateAllDevices(userName, password), one UnitLocation for each device
''' of the account found (speed in mph), or an errorMessage for an unknown login.
''' </summary>
Public Module C3StandIn

    Public Function Answer(ByVal envelope As XElement) As Reply
        Dim operation As XElement = SoapRequest.Operation(envelope)
        Dim name As String = operation.Name.LocalName
        Dim accountId As String = Fleet.Account("c3", Nothing, SoapRequest.Value(operation, "userName"), SoapRequest.Value(operation, "password"))
        Dim devices As List(Of Vehicle) = If(accountId Is Nothing, New List(Of Vehicle), Fleet.VehiclesOf("c3", accountId))
        If name = "locateDevice" Then devices = devices.Where(Function(d) d.VehicleId = SoapRequest.Value(operation, "deviceId")).ToList()
        Return Reply.Soap(<<%= GetXmlNamespace() + (name & "Response") %>>
                              <<%= GetXmlNamespace() + (name & "Result") %>>
                                  <%= If(accountId Is Nothing, <errorMessage>Invalid user name or password</errorMessage>, Nothing) %>
                                  <%= From d In devices
                                      Select <UnitLocation>
                                                 <deviceId><%= d.VehicleId %></deviceId>
                                                 <latitude><%= d.Position.Latitude %></latitude>
                                                 <longitude><%= d.Position.Longitude %></longitude>
                                                 <speed><%= d.SpeedMph %></speed>
                                                 <heading><%= d.Heading %></heading>
                                                 <locationTime><%= d.Time.ToString("s") %></locationTime>
                                             </UnitLocation> %>
                              </>
                          </>)
    End Function

End Module
