' Base for managers that build SOAP client proxies: subclasses supply a default URL template,
' machine name, port and config key, and GetSettingUrl resolves these into the service URL.
Imports Obtavo.Common
Imports System.Web.Services.Protocols

Public MustInherit Class GenericDataManager
    Inherits GenericManager

    Protected MustOverride ReadOnly Property DefaultUrl() As String
    Protected MustOverride ReadOnly Property DefaultMachineName() As String
    Protected MustOverride ReadOnly Property DefaultPort() As String
    Protected MustOverride ReadOnly Property SettingName() As String


    Protected Friend Overridable Function CreateService() As System.Web.Services.Protocols.SoapHttpClientProtocol
        Return Nothing
    End Function

    Public Function GetSettingUrl() As String
        Dim url As String = DefaultUrl
        Dim urlSetting As Object = AppConfig.GetValue(Nothing, SettingName)
        url = AsString(urlSetting, url)
        Dim sett As RegistrySettingsManager = RegConfig
        Dim machineName As String = AsString(sett.Settings("DBMachineName"), DefaultMachineName)
        Dim port As String = AsString(sett.Settings("DBPort"), DefaultPort)
        If Not IsEmpty(port) Then
            port = ":" & port
        End If
        url = url.Replace("%%DBMACHINENAME%%", machineName & port)
        Return url
    End Function
End Class
