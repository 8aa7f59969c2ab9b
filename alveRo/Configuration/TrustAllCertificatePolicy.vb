' Installs a process-wide server certificate check that accepts a certificate only when the
' platform's TLS validation found no policy errors.
Imports System.Net.Security
Imports System.Security.Cryptography.X509Certificates
Imports System.Net

Namespace Configuration
  Public Class TrustAllCertificatePolicy
    Public Sub New()

      ' Each construction replaces any earlier callback for every connection in the process.
      ServicePointManager.ServerCertificateValidationCallback = AddressOf ValidateCertificate

    End Sub

    Private Function ValidateCertificate(sender As Object, certificate As X509Certificate, chain As X509Chain, sslPolicyErrors As SslPolicyErrors) As Boolean

      Return sslPolicyErrors = SslPolicyErrors.None

    End Function

  End Class
End Namespace
