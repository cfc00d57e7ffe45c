Option Strict On
Option Explicit On


Namespace BingSoapGeocoder
    
    ''' <summary>
    ''' DataContractSerializer reads and writes these by member name, because no EnumMember Value is
    ''' given. Renaming a member changes the wire form; renumbering does not. This type is separate
    ''' from BingSoapRouting.ResponseStatusCode even though the names and values match, so convert
    ''' between them by value or name rather than assigning.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")>  _
    <System.Runtime.Serialization.DataContractAttribute(Name:="ResponseStatusCode", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common")>  _
    Public Enum ResponseStatusCode
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Success = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BadRequest = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        ServerError = 2
    End Enum
    
    ''' <summary>
    ''' Values 5 and 6 are unused. NotAuthorized is 7 here but 5 in
    ''' BingRest.AuthenticationResultCode, so an integer cast between those two types gets that
    ''' member wrong.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")>  _
    <System.Runtime.Serialization.DataContractAttribute(Name:="AuthenticationResultCode", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common")>  _
    Public Enum AuthenticationResultCode
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        None = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        NoCredentials = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        ValidCredentials = 2
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        InvalidCredentials = 3
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        CredentialsExpired = 4
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        NotAuthorized = 7
    End Enum
    
    ''' <summary>
    ''' High is 0, so a Confidence field that is never set reads as High, not Low.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="Confidence", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common")>  _
    Public Enum Confidence
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        High = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Medium = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Low = 2
    End Enum
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")>  _
    <System.Runtime.Serialization.DataContractAttribute(Name:="DeviceType", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common")>  _
    Public Enum DeviceType
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Desktop = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Mobile = 1
    End Enum
    
    ''' <summary>
    ''' Kilometer is 0, so a unit that is never set means kilometres.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")>  _
    <System.Runtime.Serialization.DataContractAttribute(Name:="DistanceUnit", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common")>  _
    Public Enum DistanceUnit
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Kilometer = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Mile = 1
    End Enum
End Namespace
