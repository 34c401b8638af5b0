' Exposes a flat name/value collection, either the application's appSettings section or a
' caller-supplied NameValueCollection, through the GenericSettingsManager interface. Every read,
' write and existence check goes through the default Settings indexer on the single _Settings
' collection. The path or section arguments of the overrides are ignored. The shared helpers build
' a short-lived manager around a source and perform one lookup or write on it.
Imports System.Configuration
Imports System.Collections.Specialized


Public Class AppSettingsManager : Inherits GenericSettingsManager

    Private _Settings As NameValueCollection

    ' -----------------        Property          --------------------

    Default Public Overrides Property Settings(ByVal name As String) As Object
        Get
            Return _Settings.Item(name)
        End Get
        Set(ByVal value As Object)
            ' Values are stored as strings: CType converts with Visual Basic rules, so a number
            ' becomes its text and an unconvertible object raises InvalidCastException.
            _Settings.Item(name) = CType(value, String)
        End Set
    End Property

    Public Overrides ReadOnly Property Exists() As Boolean
        Get
            Return Not _Settings Is Nothing
        End Get
    End Property


    ' -----------------        Constructor          --------------------

    Public Sub New(ByVal config As GenericSettingsManager)
        MyBase.New(config)

        ' Another AppSettingsManager passes on its own collection reference, so both managers read
        ' and write the same entries; any other manager type falls back to the application's
        ' appSettings.
        If TypeOf config Is AppSettingsManager Then
            _Settings = DirectCast(config, AppSettingsManager)._Settings
        Else
            _Settings = ConfigurationManager.AppSettings
        End If
    End Sub


    Protected Sub New(ByVal source As NameValueCollection)
        MyBase.New(source)

        _Settings = source
    End Sub

    ' -----------------        Methods            --------------------
    Public Overrides Function GetValue(ByVal path As String, ByVal name As String) As Object
        ' The path is not used, so "anySection" with "Key" returns the same value as "appSettings"
        ' with "Key".
        Return Settings(name)
    End Function

    Public Overrides Sub SetValue(ByVal path As String, ByVal name As String, ByVal value As Object)
        Settings(name) = value
    End Sub

    Public Overrides Function Contains(ByVal path As String, ByVal name As String) As Boolean
        Dim SettingValue As Object = Settings(name)
        ' Presence is decided by the stored value, not the key: a name whose value Basic.IsEmpty
        ' reports as empty counts as absent, the same as a missing name.
        Return Not Basic.IsEmpty(SettingValue)
    End Function


    ''' <summary>
    ''' Publicly shared method to create this setting manager.
    ''' </summary>
    ''' 
    ''' <param name="config">
    ''' The collection of the name/value pairs in the "appSettings" section of the Web.Config file.
    ''' </param>
    ''' 
    ''' <returns>
    ''' An AppSettings object.
    ''' </returns>
    Public Shared Function CreateAppSettingsManager(ByVal config As NameValueCollection) As AppSettingsManager
        Return New AppSettingsManager(config)
    End Function

    Public Shared Function GetSetting(ByVal source As NameValueCollection, ByVal name As String) As String
        ' Wraps source for a single read and returns the raw string, or Nothing when the name is
        ' missing.
        Return CType(New AppSettingsManager(source).Settings(name), String)
    End Function

    Public Shared Function GetSettingValue( _
        ByVal config As GenericSettingsManager, _
        ByVal sectionName As String, _
        ByVal name As String) As Object

        Return New AppSettingsManager(config).GetValue(sectionName, name)
    End Function

    Public Shared Sub SetSettingValue( _
        ByVal config As GenericSettingsManager, _
        ByVal sectionName As String, _
        ByVal name As String, ByVal value As Object)

        Dim mySetting As AppSettingsManager = New AppSettingsManager(config)
        mySetting.SetValue(sectionName, name, value)
    End Sub

End Class
