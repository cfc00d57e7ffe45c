' Carries the outcome of an asynchronous line-drive map request to its completion handler: the
' base class holds the error, cancellation flag and caller state, and the first result element
' holds the images.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.ServiceModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace MapPointv4
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Runtime.InteropServices.ComVisibleAttribute(false)>  _
    Public Partial Class GetLineDriveMapCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        ''' <summary>
        ''' Only element zero is ever read.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As LineDriveMapImage()
            Get
                ' Throws if the call failed or was cancelled, so the cast below never runs on an
                ' unfinished request.
                Me.RaiseExceptionIfNecessary
                ' An empty results array would throw IndexOutOfRangeException here.
                Return CType(Me.results(0),LineDriveMapImage())
            End Get
        End Property
    End Class
    
    
End Namespace
