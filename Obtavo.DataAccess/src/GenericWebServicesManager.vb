' Base for managers that call WSE web services. It builds a client proxy from a type name, points
' it at a configured or default URL, and passes payloads through an encryption manager via
' EncryptData and DecryptData.
Imports Obtavo.Common

Public Class GenericWebServicesManager
    Inherits Global.Obtavo.Common.GenericManager


    Private _Encryptor As Common.EncryptionManager
    Public ReadOnly Property Encryptor() As Common.EncryptionManager
        Get
            Dim manager As Common.EncryptionManager = _Encryptor
            ' With nothing stored in _Encryptor, a new SimpleEncryptionManager is returned for
            ' this access only and is not kept.
            If IsNull(manager) Then
                manager = New SimpleEncryptionManager
            End If
            Return manager
        End Get
    End Property

    Public Sub New()
    End Sub

    Protected Function CreateDataAccessService(ByVal typeName As String, ByVal defaultUrl As String, ByVal settingsName As String) As Microsoft.Web.Services3.WebServicesClientProtocol
        ' An unresolvable type name gives Nothing here, and CreateInstance then throws.
        Dim serviceType As Type = Type.GetType(typeName)
        Dim service As Microsoft.Web.Services3.WebServicesClientProtocol = CType(Activator.CreateInstance(serviceType), Microsoft.Web.Services3.WebServicesClientProtocol)
        Dim serviceUrl As Object = AppConfig.GetValue(Nothing, settingsName)
        ' The named setting, when it has a value, overrides defaultUrl.
        If IsEmpty(serviceUrl) Then
            service.Url = defaultUrl
        Else
            service.Url = CStr(serviceUrl)
        End If
        Return service

    End Function

    Protected Function EncryptData(ByVal data As Object) As String
        Return Encryptor.Encrypt(data)
    End Function

    Protected Function DecryptData(ByVal data As String) As Object
        Return Encryptor.Decrypt(data)
    End Function
End Class
