' Grades how sure a Bing REST result is.
Namespace BingRest
    <System.SerializableAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.microsoft.com/search/local/ws/rest/v1"), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.3038")> _
    Public Enum Confidence
        ''' <summary>
        ''' With no explicit values High is 0, so a Confidence field that was never set reads as
        ''' High, not Unknown.
        ''' </summary>
        High
        Medium
        Low
        Unknown
    End Enum
End Namespace
