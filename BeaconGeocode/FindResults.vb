Imports System.Runtime.InteropServices

''' <summary>
''' The answer of a geocode; Results is Nothing when the provider gave none.
''' </summary>
<ComClass(FindResults.ClassId, FindResults.InterfaceId, FindResults.EventsId)> _
<Serializable()> _
<ComVisible(True)> _
Public Class FindResults

    ''' <summary>
    ''' These are the COM identities for ComClass; keep them unchanged so registered clients still
    ''' bind.
    ''' </summary>
    Public Const ClassId As String = "85284982-f2a4-48bc-98e0-2582eac9e929"
    Public Const InterfaceId As String = "074c8dec-59a9-4d99-8570-72c49df3f90d"
    Public Const EventsId As String = "0b11ddb0-0338-4b4e-b982-25c1f53ee6f2"

    ''' <summary>
    ''' NumberFound, StartIndex and TopScore are stored independently of Results; nothing here
    ''' derives them from the array or checks them against its length, so whoever fills this object
    ''' must keep them consistent.
    ''' </summary>
    Private numberFoundField As Integer
    Private startIndexField As Integer
    Private topScoreField As Double
    Private resultsField As FindResult()

    Public Property NumberFound As Integer
        Get
            Return numberFoundField
        End Get
        Set(ByVal value As Integer)
            numberFoundField = value
        End Set
    End Property

    Public Property StartIndex As Integer
        Get
            Return startIndexField
        End Get
        Set(ByVal value As Integer)
            startIndexField = value
        End Set
    End Property

    Public Property TopScore As Double
        Get
            Return topScoreField
        End Get
        Set(ByVal value As Double)
            topScoreField = value
        End Set
    End Property

    ''' <summary>
    ''' The setter stores the array reference itself, so later changes a caller makes to its
    ''' elements show through this property.
    ''' </summary>
    Public Property Results As FindResult()
        Get
            Return resultsField
        End Get
        Set(ByVal value As FindResult())
            resultsField = value
        End Set
    End Property

    ''' <summary>
    ''' This public parameterless constructor lets COM clients create the object; Results starts as
    ''' Nothing and the numeric fields at zero.
    ''' </summary>
    Public Sub New()

    End Sub

End Class
