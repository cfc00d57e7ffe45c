Imports <xmlns="http://webservice.insightmobiledata.com/VehicleData.asmx">

''' <summary>
''' Stand-in for the StreetEagle (Insight) VehicleData web service, in its document/literal SOAP:
''' GetVehicles(companyId) from the fleet (speed in mph), SendJob(companyId, vehicleId, job), which
''' keeps a message about each job sent, and GetMessages(companyId, previousMessageId), which
''' answers the messages after previousMessageId, each with its ETA at the stand-ins' average speed
''' from the vehicle to the job's first waypoint.
''' </summary>
Public Module StreetEagleStandIn

    Public Const JobSent As Short = 1
    Private ReadOnly messages As New List(Of XElement)

    Public Function Answer(ByVal envelope As XElement) As Reply
        Dim operation As XElement = SoapRequest.Operation(envelope)
        Dim companyId As String = SoapRequest.Value(operation, "companyId")
        If Fleet.Account("streeteagle", companyId, Nothing, Nothing) Is Nothing Then Return Reply.SoapFault("Unknown company " & companyId)
        Dim vehicles As List(Of Vehicle) = Fleet.VehiclesOf("streeteagle", companyId)
        Select Case operation.Name.LocalName
            Case "GetVehicles"
                Return Reply.Soap(<GetVehiclesResponse>
                                      <GetVehiclesResult>
                                          <%= From v In vehicles
                                              Select <GPSVehicle>
                                                         <CompanyId><%= companyId %></CompanyId>
                                                         <VehicleId><%= v.VehicleId %></VehicleId>
                                                         <LocationTime><%= v.Time.ToString("s") %></LocationTime>
                                                         <Latitude><%= v.Position.Latitude %></Latitude>
                                                         <Longitude><%= v.Position.Longitude %></Longitude>
                                                         <Speed><%= v.SpeedMph %></Speed>
                                                         <Direction><%= v.Heading %></Direction>
                                                     </GPSVehicle> %>
                                      </GetVehiclesResult>
                                  </GetVehiclesResponse>)
            Case "SendJob"
                Return Reply.Soap(<SendJobResponse><SendJobResult><%= SendJob(companyId, vehicles, operation) %></SendJobResult></SendJobResponse>)
            Case "GetMessages"
                Dim previous As Integer
                Integer.TryParse(SoapRequest.Value(operation, "previousMessageId"), previous)
                SyncLock messages
                    Return Reply.Soap(<GetMessagesResponse>
                                          <GetMessagesResult>
                                              <%= messages.Where(Function(m) m.<CompanyId>.Value = companyId AndAlso CInt(m.<MessageID>.Value) > previous) %>
                                          </GetMessagesResult>
                                      </GetMessagesResponse>)
                End SyncLock
        End Select
        Return Reply.SoapFault("Unknown operation " & operation.Name.LocalName)
    End Function

    Private Function SendJob(ByVal companyId As String, ByVal vehicles As List(Of Vehicle), ByVal operation As XElement) As String
        Dim vehicle As Vehicle = vehicles.FirstOrDefault(Function(v) v.VehicleId = SoapRequest.Value(operation, "vehicleId"))
        If vehicle Is Nothing Then Return "error: unknown vehicle " & SoapRequest.Value(operation, "vehicleId")
        Dim job As XElement = operation.<job>.First()
        Dim sent As Date = Date.Now.AddTicks(-(Date.Now.Ticks Mod TimeSpan.TicksPerSecond))
        Dim firstStop As XElement = job...<gpsWaypoint>.FirstOrDefault()
        Dim eta As Date = If(firstStop Is Nothing, sent, sent.AddSeconds(New Leg(vehicle.Position, Gazetteer.At(firstStop.<WaypointName>.Value, CDbl(firstStop.<Latitude>.Value), CDbl(firstStop.<Longitude>.Value))).Seconds))
        SyncLock messages
            messages.Add(<GPSMessage>
                             <CompanyId><%= companyId %></CompanyId>
                             <MessageID><%= messages.Count + 1 %></MessageID>
                             <MessageTime><%= sent.ToString("s") %></MessageTime>
                             <VehicleId><%= vehicle.VehicleId %></VehicleId>
                             <VehicleStatus>0</VehicleStatus>
                             <JobID><%= job.<JobID>.Value %></JobID>
                             <JobStatus><%= JobSent %></JobStatus>
                             <ETA><%= eta.ToString("s") %></ETA>
                             <Speed><%= vehicle.SpeedMph %></Speed>
                             <Direction><%= vehicle.Heading %></Direction>
                             <StatusMessage><%= "Sent to " & vehicle.VehicleId & ": " & job.<JobDescription>.Value %></StatusMessage>
                         </GPSMessage>)
        End SyncLock
        Return "success"
    End Function

End Module
