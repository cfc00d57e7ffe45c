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
                UseThisAppConfigForSettings()
                server = New Stubs.StandInServer(Port)
            End If
        End SyncLock
    End Sub

    ''' <summary>
    ''' Mono reads application settings from the entry assembly's .config, and a test run has no
    ''' entry assembly; its settings provider takes the file of a web configuration map instead
    ''' when one is given, so this test assembly's App.config is handed over that way.
    ''' </summary>
    Private Shared Sub UseThisAppConfigForSettings()
        Dim provider As Type = GetType(LocalFileSettingsProvider).Assembly.GetType("System.Configuration.CustomizableFileSettingsProvider")
        If provider IsNot Nothing Then
            provider.GetField("webConfigurationFileMapType", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, GetType(TestConfigurationMap))
        End If
    End Sub

    Private Class TestConfigurationMap
        Inherits ConfigurationFileMap
        Public Sub New()
            MyBase.New(AppDomain.CurrentDomain.SetupInformation.ConfigurationFile)
        End Sub
    End Class

End Class
