Option Strict On
Option Explicit On


Namespace BingSoapRouting
    
    ''' <summary>
    ''' These are written by member name on the wire. This type is separate from the geocoder's
    ''' ResponseStatusCode even though names and values match, so it cannot be assigned to it
    ''' directly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")>  _
    <System.Runtime.Serialization.DataContractAttribute(Name:="ResponseStatusCode", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common")>  _
    Public Enum ResponseStatusCode
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Success = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BadRequest = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        ServerError = 2
    End Enum
    
    ''' <summary>
    ''' Values 5 and 6 are unused. NotAuthorized is 7 here but 5 in
    ''' BingRest.AuthenticationResultCode, so casting an integer across the two gets it wrong; map
    ''' by name instead.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="AuthenticationResultCode", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common")>  _
    Public Enum AuthenticationResultCode
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        None = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        NoCredentials = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        ValidCredentials = 2
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        InvalidCredentials = 3
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        CredentialsExpired = 4
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        NotAuthorized = 7
    End Enum
    
    ''' <summary>
    ''' Kilometer is 0, the default. The values match BeaconGeocode.DistanceUnit, so an integer cast
    ''' between them keeps the meaning.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DistanceUnit", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common")>  _
    Public Enum DistanceUnit
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Kilometer = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Mile = 1
    End Enum
    
    ''' <summary>
    ''' Desktop is 0, so an unset DeviceType is sent as Desktop.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="DeviceType", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common")>  _
    Public Enum DeviceType
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Desktop = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Mobile = 1
    End Enum
    
    ''' <summary>
    ''' High is 0 and is the default. BingRest.Confidence shares the first three values but adds
    ''' Unknown as 3, which is not a member here; casting that value gives an unnamed number.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")>  _
    <System.Runtime.Serialization.DataContractAttribute(Name:="Confidence", [Namespace]:="http://dev.virtualearth.net/webservices/v1/common")>  _
    Public Enum Confidence
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        High = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Medium = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Low = 2
    End Enum
    
    ''' <summary>
    ''' This uses the route namespace rather than the common one; a wrong namespace stops the value
    ''' from deserializing. None is 0, so an unset field sends None.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="TrafficUsage", [Namespace]:="http://dev.virtualearth.net/webservices/v1/route")>  _
    Public Enum TrafficUsage
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        None = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TrafficBasedTime = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TrafficBasedRouteAndTime = 2
    End Enum
    
    ''' <summary>
    ''' None is 0, so leaving this unset sends None rather than Points.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="RoutePathType", [Namespace]:="http://dev.virtualearth.net/webservices/v1/route")>  _
    Public Enum RoutePathType
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        None = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Points = 1
    End Enum
    
    ''' <summary>
    ''' Driving is 0 and is the default. Walking is 1, while BeaconGeocode.VehicleType has Car as 1
    ''' and Pedestrian as 2. Casting a VehicleType to TravelMode therefore does not keep the
    ''' meaning.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="TravelMode", [Namespace]:="http://dev.virtualearth.net/webservices/v1/route")>  _
    Public Enum TravelMode
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Driving = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Walking = 1
    End Enum
    
    ''' <summary>
    ''' PreviousIntersection is 0, so an unset hint reads as PreviousIntersection.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ItineraryItemHintType", [Namespace]:="http://dev.virtualearth.net/webservices/v1/route")>  _
    Public Enum ItineraryItemHintType
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        PreviousIntersection = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        NextIntersection = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Landmark = 2
    End Enum
    
    ''' <summary>
    ''' Values rise from None (0) to Serious (4). A numeric comparison such as "at least Moderate"
    ''' depends on that order staying intact.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0")>  _
    <System.Runtime.Serialization.DataContractAttribute(Name:="ItineraryWarningSeverity", [Namespace]:="http://dev.virtualearth.net/webservices/v1/route")>  _
    Public Enum ItineraryWarningSeverity
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        None = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        LowImpact = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Minor = 2
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Moderate = 3
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Serious = 4
    End Enum
    
    ''' <summary>
    ''' MinimizeTime 0 and MinimizeDistance 1 line up with OptimizeRoute Quickest 0 and Shortest 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="RouteOptimization", [Namespace]:="http://dev.virtualearth.net/webservices/v1/route")>  _
    Public Enum RouteOptimization
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        MinimizeTime = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        MinimizeDistance = 1
    End Enum
    
    ''' <summary>
    ''' None (0) and Unknown (1) are distinct members, and the values run from 0 to 59 with no gaps.
    ''' The numbering differs from DirectionAction (TurnLeft is 7 here but 3 there), so converting
    ''' between them needs a per-member mapping, not a cast.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ManeuverType", [Namespace]:="http://dev.virtualearth.net/webservices/v1/route")>  _
    Public Enum ManeuverType
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        None = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Unknown = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        DepartStart = 2
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        DepartIntermediateStop = 3
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        DepartIntermediateStopReturning = 4
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        ArriveFinish = 5
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        ArriveIntermediateStop = 6
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TurnLeft = 7
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TurnRight = 8
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TurnBack = 9
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        UTurn = 10
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TurnToStayLeft = 11
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TurnToStayRight = 12
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BearLeft = 13
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BearRight = 14
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        KeepToStayLeft = 15
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        KeepToStayRight = 16
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        KeepToStayStraight = 17
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        KeepLeft = 18
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        KeepRight = 19
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        KeepStraight = 20
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Take = 21
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TakeRampLeft = 22
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TakeRampRight = 23
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TakeRampStraight = 24
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        KeepOnrampLeft = 25
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        KeepOnrampRight = 26
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        KeepOnrampStraight = 27
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Merge = 28
        
        ''' <summary>
        ''' The brackets are needed only because Continue is a Visual Basic keyword; the member
        ''' name, and the serialized name, is Continue.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        [Continue] = 29
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        RoadNameChange = 30
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        EnterRoundabout = 31
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        ExitRoundabout = 32
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TurnRightThenTurnRight = 33
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TurnRightThenTurnLeft = 34
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TurnRightThenBearRight = 35
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TurnRightThenBearLeft = 36
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TurnLeftThenTurnLeft = 37
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TurnLeftThenTurnRight = 38
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TurnLeftThenBearLeft = 39
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TurnLeftThenBearRight = 40
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BearRightThenTurnRight = 41
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BearRightThenTurnLeft = 42
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BearRightThenBearRight = 43
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BearRightThenBearLeft = 44
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BearLeftThenTurnLeft = 45
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BearLeftThenTurnRight = 46
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BearLeftThenBearRight = 47
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BearLeftThenBearLeft = 48
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        RampThenHighwayRight = 49
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        RampThenHighwayLeft = 50
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        RampToHighwayStraight = 51
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        EnterThenExitRoundabout = 52
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BearThenMerge = 53
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TurnThenMerge = 54
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BearThenKeep = 55
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Transfer = 56
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Wait = 57
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TakeTransit = 58
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Walk = 59
    End Enum
    
    ''' <summary>
    ''' The default value 0 is Accident, not None. A field that is never set reads as Accident, so
    ''' check for None (14) explicitly. NoIncident and None are separate members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "3.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="ItineraryWarningType", [Namespace]:="http://dev.virtualearth.net/webservices/v1/route")>  _
    Public Enum ItineraryWarningType
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Accident = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        AdminDivisionChange = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        BlockedRoad = 2
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        CheckTimetable = 3
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Congestion = 4
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        CountryChange = 5
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        DisabledVehicle = 6
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        GateAccess = 7
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        GetOffTransit = 8
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        GetOnTransit = 9
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        IllegalUTurn = 10
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        MassTransit = 11
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Miscellaneous = 12
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        NoIncident = 13
        
        ''' <summary>
        ''' This is 14, unlike the other enums where None is 0.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        None = 14
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Other = 15
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        OtherNews = 16
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        OtherTrafficIncidents = 17
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        PlannedEvent = 18
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        PrivateRoad = 19
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        RestrictedTurn = 20
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        RoadClosures = 21
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        RoadHazard = 22
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        ScheduledConstruction = 23
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        SeasonalClosures = 24
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Tollbooth = 25
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TollRoad = 26
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        TrafficFlow = 27
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        UnpavedRoad = 28
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        UnscheduledConstruction = 29
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        Weather = 30
    End Enum
End Namespace
