Imports System.Runtime.InteropServices

''' <summary>
''' One instruction of a route segment.
''' </summary>
<ComClass(Direction.ClassId, Direction.InterfaceId, Direction.EventsId)> _
<Serializable()> _
<ComVisible(True)> _
Public Class Direction

    ''' <summary>
    ''' These three GUIDs are the COM identities that ComClass gives the class, its default
    ''' interface and its events interface; COM clients registered against them stop binding if any
    ''' value changes, so treat them as fixed.
    ''' </summary>
    Public Const ClassId As String = "c212904f-ff32-42cd-864d-84eb800cfee0"
    Public Const InterfaceId As String = "0aa09358-10bd-4b9d-afaf-792eb1b44060"
    Public Const EventsId As String = "9fc802c8-191f-4261-a5bf-e33edb450cff"

    ''' <summary>
    ''' Because the class is Serializable, these private fields rather than the properties form the
    ''' serialized state, so renaming, removing or retyping one can break reading data already
    ''' serialized by binary serialization.
    ''' </summary>
    Private actionField As DirectionAction
    Private bearingIntoTurnField As Integer
    Private bearingOutOfTurnField As Integer
    Private directionTypeField As DirectionType
    Private distanceField As Double
    Private durationField As Long
    Private formattedInstructionField As String
    Private idField As Integer
    Private instructionField As String
    Private latLongField As LatLong
    Private towardsField As String

    ''' <summary>
    ''' Each property below is a plain pass-through to its field with no range check or conversion,
    ''' so whatever a caller sets, including Nothing for the String properties, is stored and
    ''' returned unchanged.
    ''' </summary>
    Public Property Action As DirectionAction
        Get
            Return actionField
        End Get
        Set(ByVal value As DirectionAction)
            actionField = value
        End Set
    End Property

    ''' <summary>
    ''' BearingIntoTurn and BearingOutOfTurn are independent Integers; nothing normalizes them to a
    ''' range or relates one to the other.
    ''' </summary>
    Public Property BearingIntoTurn As Integer
        Get
            Return bearingIntoTurnField
        End Get
        Set(ByVal value As Integer)
            bearingIntoTurnField = value
        End Set
    End Property

    Public Property BearingOutOfTurn As Integer
        Get
            Return bearingOutOfTurnField
        End Get
        Set(ByVal value As Integer)
            bearingOutOfTurnField = value
        End Set
    End Property

    Public Property DirectionType As DirectionType
        Get
            Return directionTypeField
        End Get
        Set(ByVal value As DirectionType)
            directionTypeField = value
        End Set
    End Property

    Public Property Distance As Double
        Get
            Return distanceField
        End Get
        Set(ByVal value As Double)
            distanceField = value
        End Set
    End Property

    Public Property Duration As Long
        Get
            Return durationField
        End Get
        Set(ByVal value As Long)
            durationField = value
        End Set
    End Property

    Public Property FormattedInstruction As String
        Get
            Return formattedInstructionField
        End Get
        Set(ByVal value As String)
            formattedInstructionField = value
        End Set
    End Property

    Public Property ID As Integer
        Get
            Return idField
        End Get
        Set(ByVal value As Integer)
            idField = value
        End Set
    End Property

    Public Property Instruction As String
        Get
            Return instructionField
        End Get
        Set(ByVal value As String)
            instructionField = value
        End Set
    End Property

    Public Property LatLong As LatLong
        Get
            Return latLongField
        End Get
        Set(ByVal value As LatLong)
            latLongField = value
        End Set
    End Property

    Public Property Towards As String
        Get
            Return towardsField
        End Get
        Set(ByVal value As String)
            towardsField = value
        End Set
    End Property

    ''' <summary>
    ''' ComClass needs this public parameterless constructor so COM clients can create the object;
    ''' it leaves every field at its type's default value, zero or Nothing, until the properties are
    ''' set.
    ''' </summary>
    Public Sub New()

    End Sub

End Class
