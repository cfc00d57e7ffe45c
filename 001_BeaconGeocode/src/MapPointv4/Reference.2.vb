Option Strict On
Option Explicit On


Namespace MapPointv4
    
    ''' <summary>
    ''' Members travel as their names in the service's XML namespace, so renaming one changes what
    ''' is sent and read. Text from the service that matches no member makes deserialization throw.
    ''' ComVisible(False) keeps these types out of COM even if the assembly is visible.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
     System.SerializableAttribute(),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/")>  _
    Public Enum DirectionType
        
        Driving
        
        Border
        
        StartOfDay
        
        EndOfDay
        
        Warning
        
        Waypoint
    End Enum
    
    ''' <summary>
    ''' Kilometer is the zero value, so a field of this type that is never assigned holds Kilometer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
     System.SerializableAttribute(),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/")>  _
    Public Enum DistanceUnit
        
        Kilometer
        
        Mile
    End Enum
    
    ''' <summary>
    ''' Flags: each member is a distinct power of two so masks combine with Or. For example,
    ''' LatLongFlag Or AddressFlag Or BestMapViewFlag is 1 + 4 + 8 = 13, written as the three names
    ''' separated by spaces.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
     System.SerializableAttribute(),  _
     System.Flags(),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/")>  _
    Public Enum FindResultMask
        
        LatLongFlag = 1
        
        EntityFlag = 2
        
        AddressFlag = 4
        
        BestMapViewFlag = 8
        
        MatchDetailsFlag = 16
        
        RooftopFlag = 32
    End Enum
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
     System.SerializableAttribute(),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/")>  _
    Public Enum MapFontSize
        
        Smallest
        
        Smaller
        
        Medium
        
        Larger
        
        Largest
    End Enum
    
    ''' <summary>
    ''' ReturnImage is the zero value and is what an unassigned field of this type holds.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
     System.SerializableAttribute(),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/")>  _
    Public Enum MapReturnType
        
        ReturnImage
        
        ReturnUrl
        
        ReturnSecureUrl
    End Enum
    
    ''' <summary>
    ''' Styles are matched by name in both directions. A style the service adds can only be read
    ''' back once it is listed here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
     System.SerializableAttribute(),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/")>  _
    Public Enum MapStyle
        
        DefaultStyle
        
        Locator
        
        Terrain
        
        Road
        
        Political
        
        Small
        
        LocatorBW
        
        TerrainBW
        
        RoadBW
        
        PoliticalBW
        
        SmallBW
        
        Comprehensive
        
        PhysicalFeatures
        
        Tectonic
        
        EarthByDay
        
        EarthByNight
        
        Ecoregions
        
        Climate
        
        TemperatureJanuary
        
        TemperatureJuly
        
        PrecipitationJanuary
        
        PrecipitationJuly
        
        PrecipitationAnnual
        
        Languages
        
        Religions
        
        PopulationDensity
        
        Parks
        
        TimeZones
        
        Outline
        
        Phone
        
        PhoneBW
        
        Night
        
        Europe
    End Enum
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
     System.SerializableAttribute(),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/")>  _
    Public Enum PaletteType
        
        Color
        
        GrayScale
        
        Monochrome
    End Enum
    
    ''' <summary>
    ''' DefaultColor is the zero value, so a highlight left unassigned is DefaultColor rather than
    ''' any named colour.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
     System.SerializableAttribute(),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/")>  _
    Public Enum RouteHighlightColor
        
        DefaultColor
        
        Green
        
        Yellow
        
        Cyan
        
        Red
    End Enum
    
    ''' <summary>
    ''' Flags: Itinerary Or CalculatedRouteRepresentation is 1 + 2 = 3, which sets both bits.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
     System.SerializableAttribute(),  _
     System.Flags(),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/")>  _
    Public Enum RouteResultMask
        
        Itinerary = 1
        
        CalculatedRouteRepresentation = 2
    End Enum
    
    ''' <summary>
    ''' Quickest is the zero value, so an unassigned preference means Quickest.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
     System.SerializableAttribute(),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/")>  _
    Public Enum SegmentPreference
        
        Quickest
        
        Shortest
        
        PreferredRoads
    End Enum
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
     System.SerializableAttribute(),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/")>  _
    Public Enum SnapType
        
        Normal
        
        City
        
        NearestRoad
    End Enum
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"),  _
     System.SerializableAttribute(),  _
     System.Runtime.InteropServices.ComVisibleAttribute(False),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://s.mappoint.net/mappoint-30/")>  _
    Public Enum SpatialRelation
        
        WithinArea
        
        TouchesArea
    End Enum
    
End Namespace
