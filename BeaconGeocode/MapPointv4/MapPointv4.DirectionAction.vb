' Holds the step manoeuvre codes of the MapPoint XML schema namespace, for XML serialization only.
Namespace MapPointv4
    ''' <summary>
    ''' ComVisible False keeps this copy out of the COM type library, so COM callers see only the
    ''' matching public DirectionAction.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053")> _
    <System.SerializableAttribute()> _
    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/")> _
    <System.Runtime.InteropServices.ComVisibleAttribute(False)> _
    Public Enum DirectionAction
        ''' <summary>
        ''' XmlSerializer maps these members by name, so each name must stay as the service sends
        ''' it. Values 0 to 23 mirror the public DirectionAction, so numeric casts between the two
        ''' stay valid.
        ''' </summary>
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
End Namespace
