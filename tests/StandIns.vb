Imports System.Configuration
Imports System.Reflection

''' <summary>
''' The shared fixture: starts the stand-ins of stubs/ in this process, once, on the port that
''' App.config points every service setting at.
''' </summary>
Public Class StandIns

    Public Const Port As Integer = 8182
    Public Const MapKey As String = "stand-in-map-key"
    Private Shared server As Stubs.StandInServer

    Public Sub New()
        SyncLock GetType(StandIns)
            If server Is Nothing Then
                ReadAppConfigUnderMono()
                server = New Stubs.StandInServer(Port)
            End If
        End SyncLock
    End Sub

    ''' <summary>
    ''' Two things of Mono keep a test run from its App.config. The first web service proxy starts
    ''' System.Web, which puts its own configuration system under ConfigurationManager, so the WCF
    ''' clients would no longer find their endpoints: System.Web is started here and the client
    ''' configuration system put back. And application settings are read from the entry assembly's
    ''' .config, which a test run lacks, or from the file of a web configuration map when one is
    ''' set: this App.config is set that way, and both libraries' settings are read at once.
    ''' </summary>
    Private Shared Sub ReadAppConfigUnderMono()
        Dim settingsProvider As Type = GetType(LocalFileSettingsProvider).Assembly.GetType("System.Configuration.CustomizableFileSettingsProvider")
        If settingsProvider Is Nothing Then Return
        Dim configSystem As FieldInfo = GetType(ConfigurationManager).GetField("configSystem", BindingFlags.NonPublic Or BindingFlags.Static)
        Dim clientConfigSystem As Object = configSystem.GetValue(Nothing)
        Runtime.CompilerServices.RuntimeHelpers.RunClassConstructor(Type.GetType("System.Web.HttpRuntime, System.Web, Version=4.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a").TypeHandle)
        configSystem.SetValue(Nothing, clientConfigSystem)

        settingsProvider.GetField("webConfigurationFileMapType", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, GetType(TestConfigurationMap))
        For Each library As Assembly In {GetType(BeaconGeocode.Geocoder).Assembly, GetType(BeaconGps.GpsGateway).Assembly}
            Dim settings = CType(library.GetType(library.GetName().Name & ".My.MySettings").GetProperty("Default").GetValue(Nothing), ApplicationSettingsBase)
            Dim anySetting = settings(settings.Properties.Cast(Of SettingsProperty)().First().Name)
        Next
    End Sub

    ''' <summary>
    ''' Runs a call on this thread as a server set to German would: a comma for decimals, a point
    ''' between thousands.
    ''' </summary>
    Public Shared Function InGermanCulture(Of T)(ByVal [call] As Func(Of T)) As T
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            Return [call]()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Function

    Private Class TestConfigurationMap
        Inherits ConfigurationFileMap
        Public Sub New()
            MyBase.New(AppDomain.CurrentDomain.SetupInformation.ConfigurationFile)
        End Sub
    End Class

End Class
