Option Strict On
Option Explicit On

Namespace BingSoapRouting

    ''' <summary>
    ''' ConfigurationName must match the contract named by an endpoint in the application
    ''' configuration, or the client cannot find its endpoint.
    ''' </summary>
    <System.ServiceModel.ServiceContractAttribute([Namespace]:="http://dev.virtualearth.net/webservices/v1/route/contracts", ConfigurationName:="BingSoapRouting.IRouteService")>  _
    Public Interface IRouteService

        ''' <summary>
        ''' Faults from this operation arrive as FaultException(Of ResponseSummary).
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://dev.virtualearth.net/webservices/v1/route/contracts/IRouteService/CalculateRoute", ReplyAction:="http://dev.virtualearth.net/webservices/v1/route/contracts/IRouteService/CalculateRouteResponse"), _
         System.ServiceModel.FaultContractAttribute(GetType(ResponseSummary), Action:="http://dev.virtualearth.net/webservices/v1/route/contracts/IRouteService/CalculateRouteResponseSummaryFault", Name:="ResponseSummary", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common")>  _
        Function CalculateRoute(ByVal request As RouteRequest) As RouteResponse
    End Interface

    ''' <summary>
    ''' Reads the one endpoint configured for IRouteService. After a failed call the channel is
    ''' Faulted, so create a new client.
    ''' </summary>
    Public Class RouteServiceClient
        Inherits System.ServiceModel.ClientBase(Of IRouteService)
        Implements IRouteService

        Public Sub New()
            MyBase.New
        End Sub

        Public Function CalculateRoute(ByVal request As RouteRequest) As RouteResponse Implements IRouteService.CalculateRoute
            Return MyBase.Channel.CalculateRoute(request)
        End Function
    End Class

    ''' <summary>
    ''' A warning on one itinerary item, such as a toll road or a country change.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute(Name:="ItineraryItemWarning", [Namespace]:="http://dev.virtualearth.net/webservices/v1/route"),  _
     System.SerializableAttribute()>  _
    Public Class ItineraryItemWarning
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Severity As ItineraryWarningSeverity
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Text As String
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property WarningType As ItineraryWarningType
    End Class
End Namespace
