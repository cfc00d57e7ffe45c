' Fetches vehicle positions from the iTrak service over HTTP and turns its line-based text reply
' into GpsVehicle objects. Each request puts a quoted command and the URL-encoded account
' credentials into the query string of the configured ITrakUrl. GetVehicle and GetVehicles block
' on GetResponse. GetVehiclesAsync instead starts BeginGetResponse, lets GetResponseComplete
' finish it and raise the completed event, and arms TimeoutCallback to abort the request if no
' answer arrives in time. Every path reads the response stream through GetVehiclesFromResponse and
' closes the response afterwards.
Imports System.Web
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Net
Imports System.Threading

''' <summary>
''' ComClass exposes the gateway to COM clients under the three GUIDs below, so they must stay fixed
''' once clients are registered against them.
''' </summary>
<ComClass(ITrakGateway.ClassId, ITrakGateway.InterfaceId, ITrakGateway.EventsId)> _
Public Class ITrakGateway : Inherits BaseGateway


    Public Const ClassId As String = "489041c9-4994-42a0-9508-4e5946f30785"
    Public Const InterfaceId As String = "538fb2b1-9abb-487e-8bc2-55bde4d1cd86"
    Public Const EventsId As String = "e9b7d866-a350-48db-bf95-122f75ac90b2"
    ''' <summary>
    ''' Value returned by GatewayId to identify this gateway.
    ''' </summary>
    Friend Const ITrakGatewayId As Integer = 4
    ''' <summary>
    ''' Matches one vehicle per reply line and captures id, latitude, longitude, direction, speed,
    ''' time and date. The lck value is matched but discarded. The pattern is anchored only at the
    ''' start, so trailing text is allowed, and lines that do not match are skipped by the parser.
    ''' </summary>
    Private Const vehicleRegEx As String = "^Vehicle ID:(?<vehicleId>[\d.]+) lat:(?<lat>[\d.-]+) lon:(?<lon>[\d.-]+) dir:(?<dir>[\d.-]+) spd:(?<spd>[\d.-]+) lck:\d+ time:(?<time>\d+) date:(?<date>\d+)"
    ''' <summary>
    ''' Passed as milliseconds to RegisterWaitForSingleObject, so an async fleet request is aborted
    ''' if no response arrives within six seconds.
    ''' </summary>
    Private Const Timeout As Integer = 6000


#Region " Overrides "

    Public Overrides ReadOnly Property GatewayId() As Integer
        Get
            Return ITrakGateway.ITrakGatewayId
        End Get
    End Property

    Public Overrides ReadOnly Property GatewayName() As String
        Get
            Return "iTrak"
        End Get
    End Property

    Public Overrides ReadOnly Property GatewayWebsite() As String
        Get
            Return "http://www.itrak.com"
        End Get
    End Property

#End Region


#Region " Declarations "

#End Region


#Region " Execute iTrak Requests "


    Friend Overrides Function GetVehicle(ByVal vehicleId As String) As GpsVehicle

        ' {0} is the base URL and {4} the vehicle id inside the quoted command; {1} to {3} are
        ' account id, user name and password in the second quoted part. The doubled quotes become
        ' literal quote characters.
        Dim UrlTemplate As String = "{0}?""vehicle loc:{4}"",""{1},{2},{3}"""
        Dim itrakUri As New Uri(String.Format(UrlTemplate, My.Settings.ITrakUrl, HttpUtility.UrlEncode(Me.GpsAccount.AccountId), HttpUtility.UrlEncode(Me.GpsAccount.AccountUserName), HttpUtility.UrlEncode(Me.GpsAccount.AccountPassword), HttpUtility.UrlEncode(vehicleId)))

        Dim itrakRequest As HttpWebRequest = WebRequest.Create(itrakUri)

        ' this request gets the complete response synchronously
        Dim itrakResponse As HttpWebResponse = Nothing
        Try

            itrakResponse = CType(itrakRequest.GetResponse(), HttpWebResponse)
            Dim vehicles As List(Of GpsVehicle) = GetVehiclesFromResponse(itrakResponse)
            ' Only the first parsed vehicle is returned; an empty reply or one with no matching
            ' lines is treated as an invalid id, and Finally still closes the response.
            If vehicles.Count > 0 Then
                Return vehicles(0)
            Else
                Throw New Exception("Invalid VehicleId or AccountId")
            End If

        Finally
            If itrakResponse IsNot Nothing Then
                itrakResponse.Close()
            End If
        End Try

    End Function

    Friend Overrides Function GetVehicles() As System.Collections.Generic.List(Of GpsVehicle)

        Dim vehicles As New List(Of GpsVehicle)
        ' Same shape as GetVehicle but with the FleetLastSet command, filling {4} and {5} with the
        ' fleet id and fleet password.
        Dim UrlTemplate As String = "{0}?""FleetLastSet:{4},{5}"",""{1},{2},{3}"""
        Dim itrakUri As New Uri(String.Format(UrlTemplate, My.Settings.ITrakUrl, HttpUtility.UrlEncode(Me.GpsAccount.AccountId), HttpUtility.UrlEncode(Me.GpsAccount.AccountUserName), HttpUtility.UrlEncode(Me.GpsAccount.AccountPassword), HttpUtility.UrlEncode(Me.GpsAccount.FleetId), HttpUtility.UrlEncode(Me.GpsAccount.FleetPassword)))

        Dim itrakRequest As HttpWebRequest = WebRequest.Create(itrakUri)

        ' this request gets the complete response synchronously
        Dim itrakResponse As HttpWebResponse = Nothing
        Try

            itrakResponse = CType(itrakRequest.GetResponse(), HttpWebResponse)
            ' Exceptions from GetResponse or from parsing reach the caller, and the response is
            ' closed first.
            vehicles = GetVehiclesFromResponse(itrakResponse)

        Finally
            If itrakResponse IsNot Nothing Then
                itrakResponse.Close()
            End If
        End Try
        ' Empty when no reply line matched the vehicle pattern.
        Return vehicles

    End Function

    Friend Overrides Sub GetVehiclesAsync()
        ' Builds the same URL as GetVehicles, so the two must be changed together.
        Dim UrlTemplate As String = "{0}?""FleetLastSet:{4},{5}"",""{1},{2},{3}"""
        Dim itrakUri As New Uri(String.Format(UrlTemplate, My.Settings.ITrakUrl, HttpUtility.UrlEncode(Me.GpsAccount.AccountId), HttpUtility.UrlEncode(Me.GpsAccount.AccountUserName), HttpUtility.UrlEncode(Me.GpsAccount.AccountPassword), HttpUtility.UrlEncode(Me.GpsAccount.FleetId), HttpUtility.UrlEncode(Me.GpsAccount.FleetPassword)))
        Dim itrakRequest As HttpWebRequest = WebRequest.Create(itrakUri)
        ' The state carries the request so the timeout can abort it, and the account so the
        ' completed event can say whose vehicles these are.
        Dim requestState As New GpsAsyncRequestState(Of HttpWebRequest)(itrakRequest, Me.GpsAccount)
        Dim result As IAsyncResult = itrakRequest.BeginGetResponse(AddressOf GetResponseComplete, requestState)
        ' The wait handle is signalled when the response completes; if that takes longer than
        ' Timeout, TimeoutCallback runs once with timedOut True.
        ThreadPool.RegisterWaitForSingleObject(result.AsyncWaitHandle, AddressOf TimeoutCallback, requestState, Timeout, True)
    End Sub

    ''' <summary>
    ''' The completed event is raised once the response has been read and parsed, or with GpsError
    ''' set when the request failed, timed out or could not be read.
    ''' </summary>
    Private Sub GetResponseComplete(ByVal result As IAsyncResult)

        ' Recovers the state object handed to BeginGetResponse in GetVehiclesAsync.
        Dim requestState As GpsAsyncRequestState(Of HttpWebRequest) = CType(result.AsyncState, GpsAsyncRequestState(Of HttpWebRequest))
        Dim eventArgs As New GetVehiclesEventArgs()
        eventArgs.GpsAccount = requestState.GpsAccount
        Dim request As WebRequest = requestState.Request

        ' complete the async request
        Dim itrakResponse As HttpWebResponse = Nothing
        Try
            ' After TimeoutCallback aborts the request this call throws, so a timeout ends up in
            ' Catch and is reported through GpsError with Vehicles left unset.
            itrakResponse = CType(request.EndGetResponse(result), HttpWebResponse)
            eventArgs.Vehicles = GetVehiclesFromResponse(itrakResponse).ToArray
        Catch ex As Exception
            eventArgs.GpsError = New GpsError
            With eventArgs.GpsError
                .Message = ex.Message
                .Source = ex.Source
                .StackTrace = ex.StackTrace
            End With
        Finally
            If itrakResponse IsNot Nothing Then
                itrakResponse.Close()
            End If
        End Try

        ' fire the completed event
        RaiseGetVehiclesCompleted(eventArgs)
    End Sub

    Private Sub TimeoutCallback(ByVal state As Object, ByVal timedOut As Boolean)
        ' Completion also signals the handle and calls here with timedOut False, and then there is
        ' nothing to do.
        If timedOut Then
            Dim requestState As GpsAsyncRequestState(Of HttpWebRequest) = CType(state, GpsAsyncRequestState(Of HttpWebRequest))
            requestState.Request.Abort()
        End If
    End Sub

#End Region


#Region " Convert iTrak Responses "

    ''' <summary>
    ''' Reads the stream line by line to its end and builds a vehicle from each line that matches
    ''' vehicleRegEx.
    ''' </summary>
    Private Function GetVehiclesFromResponse(ByRef response As HttpWebResponse) As List(Of GpsVehicle)

        Dim Vehicles As New List(Of GpsVehicle)
        Dim reader As New StreamReader(response.GetResponseStream())
        While Not reader.EndOfStream

            Dim match As Match = Regex.Match(reader.ReadLine(), vehicleRegEx)
            If match.Success Then

                Dim vehicle As New GpsVehicle
                With vehicle
                    .VehicleId = match.Groups("vehicleId").Value
                    ' Invariant culture makes "." the decimal separator whatever the server
                    ' culture is. The capture patterns accept strings such as "1.2.3", which make
                    ' Double.Parse throw and end the whole parse.
                    .Latitude = Double.Parse(match.Groups("lat").Value, System.Globalization.CultureInfo.InvariantCulture)
                    .Longitude = Double.Parse(match.Groups("lon").Value, System.Globalization.CultureInfo.InvariantCulture)
                    Dim speed As Integer
                    ' A decimal speed such as "12.5" fails TryParse and leaves both Speed and
                    ' Direction unset. Otherwise the speed is scaled and rounded by CInt, for
                    ' example 100 becomes 62.137, which is stored as 62.
                    If Integer.TryParse(match.Groups("spd").Value, speed) Then
                        .Speed = CInt(speed * 0.621371192)
                        ' Direction is set only for a moving vehicle; a stopped one keeps the
                        ' default.
                        If .Speed > 0 Then
                            .Direction = CInt(match.Groups("dir").Value)
                        End If
                    End If
                    Dim locationTime As Date
                    ' The time is padded to six digits, so "93005" becomes "093005" and parses as
                    ' 09:30:05, and the date must be eight digits in MMddyyyy order. A failed
                    ' parse leaves LocationTime at its default.
                    If Date.TryParseExact(match.Groups("date").Value & " " & match.Groups("time").Value.PadLeft(6, "0"c), "MMddyyyy HHmmss", Nothing, System.Globalization.DateTimeStyles.None, locationTime) Then
                        .LocationTime = locationTime
                    End If
                End With

                Vehicles.Add(vehicle)

            End If

        End While
        reader.Close()

        Return Vehicles

    End Function

#End Region


End Class
