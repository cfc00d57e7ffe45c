' Lists the outcomes a Bing REST response can report for its credentials, each pinned to a number
' from 0 to 5.
Namespace BingRest
    <System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")> _
    <System.SerializableAttribute()> _
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/search/local/ws/rest/v1")> _
    Public Enum AuthenticationResultCode
        ''' <summary>
        ''' XmlSerializer reads and writes these members by name rather than number, so renaming one
        ''' stops matching values in responses.
        ''' </summary>
        None = 0
        NoCredentials = 1
        ValidCredentials = 2
        InvalidCredentials = 3
        CredentialsExpired = 4
        NotAuthorized = 5
    End Enum
End Namespace
