''' <summary>
''' Lists route-step manoeuvres for COM clients. Its names and values from 0 to 23 match
''' MapPointv4.DirectionAction one for one, so an integer cast between the two keeps each member.
''' </summary>
<System.Runtime.InteropServices.ComVisible(True)> _
Public Enum DirectionAction
    Other = 0
    Depart = 1
    Arrive = 2
    TurnLeft = 3
    TurnRight = 4
    BearLeft = 5
    BearRight = 6
    Merge = 7
    [Continue] = 8
    TurnBack = 9
    TakeRoundabout = 10
    ConstructionDelay = 11
    ConstructionStop = 12
    NameChange = 13
    LeftLeft = 14
    LeftRight = 15
    RightLeft = 16
    RightRight = 17
    TakeRamp = 18
    TakeRampLeft = 19
    TakeRampRight = 20
    KeepStraight = 21
    KeepLeft = 22
    KeepRight = 23
End Enum
