Option Strict On
Option Explicit On


Namespace NavTeqRouting
    
    ''' <summary>
    ''' This holds the outcome of an asynchronous calculateRoute call. The response is expected as
    ''' the first element of results, and Result reads only that element.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class calculateRouteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' The array reference is stored as passed and is not copied. Changes the creator makes to
        ''' the array later will show through Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' This is Friend, so only code in this assembly can create these arguments.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As CalculateRouteResponse
            Get
                ' This throws before results is touched. It raises TargetInvocationException
                ' wrapping Error when the call failed, and InvalidOperationException when it was
                ' cancelled. A failed or cancelled call therefore never yields a value.
                Me.RaiseExceptionIfNecessary
                ' Under Option Strict, an element of another type throws InvalidCastException and
                ' a Nothing element returns Nothing. An empty or Nothing array throws when
                ' indexed.
                Return CType(Me.results(0),CalculateRouteResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class calculateRoutesIsolineCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This follows the same pattern as calculateRouteCompletedEventArgs; the first element
        ''' must be a CalculateRoutesIsolineResponse.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As CalculateRoutesIsolineResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),CalculateRoutesIsolineResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class fetchRouteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This follows the same pattern as calculateRouteCompletedEventArgs; the first element
        ''' must be a FetchRouteResponse.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As FetchRouteResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),FetchRouteResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class fetchRouteLinksCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This follows the same pattern as calculateRouteCompletedEventArgs; the first element
        ''' must be a FetchRouteLinksResponse.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As FetchRouteLinksResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),FetchRouteLinksResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class fetchRouteShapeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This follows the same pattern as calculateRouteCompletedEventArgs; the first element
        ''' must be a FetchRouteShapeResponse.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As FetchRouteShapeResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),FetchRouteShapeResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class linkInfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This follows the same pattern as calculateRouteCompletedEventArgs; the first element
        ''' must be a LinkInfoResponse.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As LinkInfoResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),LinkInfoResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class reRouteCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This follows the same pattern as calculateRouteCompletedEventArgs; the first element
        ''' must be a ReRouteResponse.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As ReRouteResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),ReRouteResponse)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class calculateRouteTimeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This follows the same pattern as calculateRouteCompletedEventArgs; the first element
        ''' must be a CalculateRouteTimeResponse.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As CalculateRouteTimeResponse
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),CalculateRouteTimeResponse)
            End Get
        End Property
    End Class
End Namespace
