Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsInsight
    
    ''' <summary>
    ''' Callback signature for when the asynchronous GetMessages call finishes. The outcome arrives
    ''' in e.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetMessagesCompletedEventHandler(ByVal sender As Object, ByVal e As GetMessagesCompletedEventArgs)
    
    ''' <summary>
    ''' The type is named the same as in wsTeletrac but lives in this namespace, so imports decide
    ''' which one binds.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub GetVehiclesCompletedEventHandler(ByVal sender As Object, ByVal e As GetVehiclesCompletedEventArgs)
    
    ''' <summary>
    ''' Callback signature for when the asynchronous SendJob call finishes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927")>  _
    Public Delegate Sub SendJobCompletedEventHandler(ByVal sender As Object, ByVal e As SendJobCompletedEventArgs)
    
End Namespace
