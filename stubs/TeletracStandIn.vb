Imports <xmlns="http://xmlgateway.teletrac.net/">

''' <summary>
''' Stand-in for the Teletrac XML gateway, in its document/literal SOAP: GetVehicles(userName,
''' password), one Vehicle for each vehicle of the account, and SendOutboundMessage(userName,
''' password, vehicleName, messageText), which keeps the message (SentMessages) and acknowledges it
''' with a ServerAck. An unknown login gets a fault.
''' </summary>
Public Module TeletracStandIn

    ''' <summary>
    ''' Each message sent: vehicle name and text.
    ''' </summary>
    Public ReadOnly SentMessages As New List(Of Tuple(Of String, String))

    Public Function Answer(ByVal envelope As XElement) As Reply
        Dim operation As XElement = SoapRequest.Operation(envelope)
        Dim accountId As String = Fleet.Account("teletrac", Nothing, SoapRequest.Value(operation, "userName"), SoapRequest.Value(operation, "password"))
        If accountId Is Nothing Then Return Reply.SoapFault("Invalid user name or password")
        Dim vehicles As List(Of Vehicle) = Fleet.VehiclesOf("teletrac", accountId)
        Select Case operation.Name.LocalName
            Case "GetVehicles"
                Return Reply.Soap(<GetVehiclesResponse>
                                      <GetVehiclesResult>
                                          <%= From v In vehicles
                                              Select <Vehicle>
                                                         <VehicleName><%= v.VehicleId %></VehicleName>
                                                         <StatusAbbr><%= If(v.SpeedKmh > 0, "MOV", "STP") %></StatusAbbr>
                                                         <EventDateTime><%= v.Time.ToString("s") %></EventDateTime>
                                                         <Latitude><%= v.Position.Latitude %></Latitude>
                                                         <Longitude><%= v.Position.Longitude %></Longitude>
                                                     </Vehicle> %>
                                      </GetVehiclesResult>
                                  </GetVehiclesResponse>)
            Case "SendOutboundMessage"
                Dim vehicleName As String = SoapRequest.Value(operation, "vehicleName")
                Dim known As Boolean = vehicles.Any(Function(v) v.VehicleId = vehicleName)
                If known Then
                    SyncLock SentMessages
                        SentMessages.Add(Tuple.Create(vehicleName, SoapRequest.Value(operation, "messageText")))
                    End SyncLock
                End If
                Return Reply.Soap(<SendOutboundMessageResponse>
                                      <SendOutboundMessageResult>
                                          <ServerAck>
                                              <AckSuccess><%= If(known, "true", "false") %></AckSuccess>
                                              <AckName>SendOutboundMessage</AckName>
                                              <ServerDateTime><%= Date.Now.ToString("s") %></ServerDateTime>
                                          </ServerAck>
                                      </SendOutboundMessageResult>
                                  </SendOutboundMessageResponse>)
        End Select
        Return Reply.SoapFault("Unknown operation " & operation.Name.LocalName)
    End Function

End Module
