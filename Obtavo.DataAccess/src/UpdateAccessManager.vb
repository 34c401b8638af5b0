' Asks a version web service whether an update is available, through one shared instance from
' CurrentManager. CheckForUpdate encrypts the request info and version XML, calls the lazily built
' VersionService proxy, and returns the decrypted reply as a string. The proxy comes from
' CreateDataAccessService with the VersionServicesUrl setting name and is reused after its first
' creation.
Imports Obtavo.DataAccess.Obtavo.DataServices.VersionReference
Imports Obtavo.Common

Public Class UpdateAccessManager : Inherits GenericWebServicesManager

  ''' <summary>
  ''' Private, so CurrentManager is the only way to get an instance.
  ''' </summary>
  Private Sub New()
  End Sub

  Private _VersionService As VersionServiceWse

  Public Function CheckForUpdate(ByVal versionInfoXml As String, ByVal requestInfo As String) As String

    requestInfo = EncryptData(requestInfo)

    Dim bigVersionInfoXml As String = EncryptData(versionInfoXml)
    Dim state As String = VersionService.CheckForUpdate(requestInfo, bigVersionInfoXml)

    Return Basic.AsString(DecryptData(state))

  End Function

  Private ReadOnly Property VersionService() As VersionServiceWse
    Get
      If Basic.IsEmpty(_VersionService) Then
        Dim reference As String = "Obtavo.DataAccess.Obtavo.DataServices.VersionReference.VersionServiceWse"
        Dim svcUrl As String = "http://update.example/VersionService.asmx"
        Dim settingName As String = "VersionServicesUrl"
        _VersionService = CType(CreateDataAccessService(reference, svcUrl, settingName), VersionServiceWse)
      End If

      Return _VersionService
    End Get

  End Property

  Private Shared _UpdateAccessManager As UpdateAccessManager
  Public Shared ReadOnly Property CurrentManager() As UpdateAccessManager
    Get
      If Basic.IsEmpty(_UpdateAccessManager) Then
        _UpdateAccessManager = New UpdateAccessManager
      End If

      Return _UpdateAccessManager
    End Get
  End Property
End Class
