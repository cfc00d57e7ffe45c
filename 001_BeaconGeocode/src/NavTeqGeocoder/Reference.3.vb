Option Strict On
Option Explicit On


Namespace NavTeqGeocoder
    
    ''' <summary>
    ''' The SOAP type name GeocodedAddress.Quality differs from this .NET name, and the attribute
    ''' maps the two. The enum itself can be renamed, but TypeName and the member names must stay as
    ''' the service uses them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([TypeName]:="GeocodedAddress.Quality", [Namespace]:="urn:Map24Geocoder51")>  _
    Public Enum GeocodedAddressQuality
        
        ''' <summary>
        ''' Mismatch is the zero value and is what an unassigned field of this type holds.
        ''' </summary>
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
    ''' This has the same members in the same order as GeocodedAddressQuality, but it is a distinct
    ''' type. Converting between them must go by name or by position, and a cast by value stays
    ''' correct only while the two orders match.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([TypeName]:="MapSearchAlternative.Quality", [Namespace]:="urn:Map24Geocoder51")>  _
    Public Enum MapSearchAlternativeQuality
        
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
    ''' This is not marked Flags, so a value carries exactly one of Crossings or Housenumbers. A
    ''' combined value has no name and cannot be written.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.4016"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([TypeName]:="MapSearchRequest.SearchOption", [Namespace]:="urn:Map24Geocoder51")>  _
    Public Enum MapSearchRequestSearchOption
        
        Crossings
        
        Housenumbers
    End Enum
    
    ''' <summary>
    ''' A method attached to a completion event must have this (sender, e) shape, with e of the args
    ''' type named after the same operation. The _async_ operations and their plain namesakes have
    ''' separate handler and args types, so one handler method cannot serve both.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub _async_geocodeAddressesCompletedEventHandler(ByVal sender As Object, ByVal e As _async_geocodeAddressesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub _async_job_abortCompletedEventHandler(ByVal sender As Object, ByVal e As _async_job_abortCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub _async_job_retrieve_geocodeAddressesCompletedEventHandler(ByVal sender As Object, ByVal e As _async_job_retrieve_geocodeAddressesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub _async_job_retrieve_reverseGeocodeAddressesCompletedEventHandler(ByVal sender As Object, ByVal e As _async_job_retrieve_reverseGeocodeAddressesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub _async_job_retrieve_searchFreeCompletedEventHandler(ByVal sender As Object, ByVal e As _async_job_retrieve_searchFreeCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub _async_job_retrieve_searchQualifiedCompletedEventHandler(ByVal sender As Object, ByVal e As _async_job_retrieve_searchQualifiedCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub _async_job_statusCompletedEventHandler(ByVal sender As Object, ByVal e As _async_job_statusCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub _async_reverseGeocodeAddressesCompletedEventHandler(ByVal sender As Object, ByVal e As _async_reverseGeocodeAddressesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub _async_searchFreeCompletedEventHandler(ByVal sender As Object, ByVal e As _async_searchFreeCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub _async_searchQualifiedCompletedEventHandler(ByVal sender As Object, ByVal e As _async_searchQualifiedCompletedEventArgs)
    
    ''' <summary>
    ''' Changing any of these signatures breaks every method already attached to the matching event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub geocodeAddressesCompletedEventHandler(ByVal sender As Object, ByVal e As geocodeAddressesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub geocodeIntersectionsCompletedEventHandler(ByVal sender As Object, ByVal e As geocodeIntersectionsCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub getConfigurationCompletedEventHandler(ByVal sender As Object, ByVal e As getConfigurationCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub reverseGeocodeAddressesCompletedEventHandler(ByVal sender As Object, ByVal e As reverseGeocodeAddressesCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub searchFreeCompletedEventHandler(ByVal sender As Object, ByVal e As searchFreeCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016")>  _
    Public Delegate Sub searchQualifiedCompletedEventHandler(ByVal sender As Object, ByVal e As searchQualifiedCompletedEventArgs)
    
End Namespace
