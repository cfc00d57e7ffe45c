Option Strict On
Option Explicit On


Namespace NavTeqRouting
    
    ''' <summary>
    ''' The members are written as their exact upper-case names. XML text is case-sensitive, so
    ''' TRANSIT and EXACT must keep this casing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([TypeName]:="CalculateRouteRequest.ViaPointProperty", [Namespace]:="urn:Map24Routing")>  _
    Public Enum CalculateRouteRequestViaPointProperty
        
        TRANSIT
        
        EXACT
    End Enum
    
    ''' <summary>
    ''' This is a separate type from the geocoder's GeocodedAddressQuality, bound to the routing
    ''' service namespace. A value from one client cannot be assigned to the other without
    ''' conversion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([TypeName]:="GeocodedAddress.Quality", [Namespace]:="urn:Map24Routing")>  _
    Public Enum GeocodedAddressQuality
        
        Mismatch
        
        Exact
        
        Street
        
        ZIP
        
        District
        
        City
        
        State
        
        Country
    End Enum
    
    ''' <summary>
    ''' The lower-case names wgs84 and pixel are the exact wire text and must not be recased.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([TypeName]:="ReRouteRequest.ShapeType", [Namespace]:="urn:Map24Routing")>  _
    Public Enum ReRouteRequestShapeType
        
        wgs84
        
        pixel
    End Enum
    
    ''' <summary>
    ''' Fastest is the zero value, so an unassigned mode means Fastest.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Map24Routing")>  _
    Public Enum RouteCalculationMode
        
        Fastest
        
        Shortest
        
        Matrix
    End Enum
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Map24Routing")>  _
    Public Enum RouteSegmentStreetClass
        
        Freeway
        
        FederalRoad1
        
        FederalRoad2
        
        FederalRoad3
        
        LocalRoad1
        
        LocalRoad2
        
        LocalRoad3
        
        LocalRoad4
        
        LocalRoad5
        
        OtherRoad
        
        Ferry
        
        TrainFerry
    End Enum
    
    ''' <summary>
    ''' Truck is the zero value. A vehicle type left unassigned holds Truck, not Car.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:Map24Routing")>  _
    Public Enum RoutingRequestVehicleType
        
        Truck
        
        Car
        
        Pedestrian
    End Enum
    
    ''' <summary>
    ''' Each routing handler takes the args type named after the same operation. Changing a
    ''' signature breaks every method attached to that completion event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub calculateRouteCompletedEventHandler(ByVal sender As Object, ByVal e As calculateRouteCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub calculateRouteTimeCompletedEventHandler(ByVal sender As Object, ByVal e As calculateRouteTimeCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub calculateRoutesIsolineCompletedEventHandler(ByVal sender As Object, ByVal e As calculateRoutesIsolineCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub fetchRouteCompletedEventHandler(ByVal sender As Object, ByVal e As fetchRouteCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub fetchRouteLinksCompletedEventHandler(ByVal sender As Object, ByVal e As fetchRouteLinksCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub fetchRouteShapeCompletedEventHandler(ByVal sender As Object, ByVal e As fetchRouteShapeCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub linkInfoCompletedEventHandler(ByVal sender As Object, ByVal e As linkInfoCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub reRouteCompletedEventHandler(ByVal sender As Object, ByVal e As reRouteCompletedEventArgs)
    
End Namespace
