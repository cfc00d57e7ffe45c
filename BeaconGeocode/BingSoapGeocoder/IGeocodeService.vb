' Declares the SOAP contract through which a WCF client geocodes addresses and reverse-geocodes
' locations against the Bing geocode service. Both operations take a request object and return the
' same GeocodeResponse type. Either one may instead end in a typed fault that carries a
' ResponseSummary. The options below forbid implicit narrowing conversions and undeclared
' variables in this file.
Option Strict On
Option Explicit On

#Region "Generated code..."

Namespace BingSoapGeocoder
    
    ''' <summary>
    ''' ConfigurationName must match the contract named by the client endpoint in configuration, or
    ''' no channel can be built from that endpoint.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="http://dev.virtualearth.net/webservices/v1/geocode/contracts", ConfigurationName:="BingSoapGeocoder.IGeocodeService")>  _
    Public Interface IGeocodeService
        
        ''' <summary>
        ''' The Action and ReplyAction strings are joined across lines, and the joined text must
        ''' equal the service's SOAP action exactly, so an edit must keep every piece intact.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://dev.virtualearth.net/webservices/v1/geocode/contracts/IGeocodeService/Geocod"& _ 
            "e", ReplyAction:="http://dev.virtualearth.net/webservices/v1/geocode/contracts/IGeocodeService/Geo"& _ 
            "codeResponse"), _
         System.ServiceModel.FaultContractAttribute(GetType(ResponseSummary), Action:="http://dev.virtualearth.net/webservices/v1/geocode/contracts/IGeocodeService/GeocodeResponseSummaryFault", Name:="ResponseSummary", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common")>  _
        Function Geocode(ByVal request As GeocodeRequest) As GeocodeResponse
        
        ''' <summary>
        ''' Shares GeocodeResponse as its reply type, so callers read results from both operations
        ''' the same way. A ResponseSummary fault arrives as a FaultException of ResponseSummary.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://dev.virtualearth.net/webservices/v1/geocode/contracts/IGeocodeService/Reverse"& _ 
            "Geocode", ReplyAction:="http://dev.virtualearth.net/webservices/v1/geocode/contracts/IGeocodeService/Rev"& _ 
            "erseGeocodeResponse"), _
         System.ServiceModel.FaultContractAttribute(GetType(ResponseSummary), Action:="http://dev.virtualearth.net/webservices/v1/geocode/contracts/IGeocodeService/R"& _ 
            "everseGeocodeResponseSummaryFault", Name:="ResponseSummary", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common")>  _
        Function ReverseGeocode(ByVal request As ReverseGeocodeRequest) As GeocodeResponse
    End Interface
End Namespace

#End Region
