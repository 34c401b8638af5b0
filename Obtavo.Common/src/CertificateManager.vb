' Exposes a client X.509 certificate, loaded afresh from a fixed file path on every read of the
' property.
Imports System.Security.Cryptography.X509Certificates

Public Class CertificateManager
    Inherits GenericManager

    Public ReadOnly Property ClientCertificate() As X509Certificate
        Get
            Return X509Certificate.CreateFromCertFile("c:\certnew.cer")
        End Get
    End Property

#Region " Public methods "

    Public Sub New()
    End Sub

#End Region

End Class
