' Carries the outcome of asynchronous locate calls to a SOAP service back to event handlers. Each
' class holds the raw result array, together with the error, cancellation flag and caller state
' kept by AsyncCompletedEventArgs. Reading Result first runs RaiseExceptionIfNecessary, so a
' failed or cancelled call throws instead of returning data. Otherwise Result casts the first
' array element to C3UnitLocationResponse.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace wsC3
    
    ''' <summary>
    ''' Completion data for the locateDevice operation, handed to whoever subscribed when the
    ''' asynchronous call finishes.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(false)>  _
    Public Class locateDeviceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the deserialized return values of the call; only element 0 is ever read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly builds these; the base keeps the error,
        ''' cancellation flag and user state.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As C3UnitLocationResponse
            Get
                ' Throws a TargetInvocationException wrapping the stored error, or
                ' InvalidOperationException when cancelled, so no handler can read a half-filled
                ' result.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),C3UnitLocationResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape as the single-device class, but delivered when the locateGroupDevices call
    ''' completes.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(false)>  _
    Public Class locateGroupDevicesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As C3UnitLocationResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),C3UnitLocationResponse)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape again, delivered when the locateAllDevices call completes; its Result uses the
    ''' same response type as the other two.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(false)>  _
    Public Class locateAllDevicesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As C3UnitLocationResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),C3UnitLocationResponse)
            End Get
        End Property
    End Class
    
End Namespace
