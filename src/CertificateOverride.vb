Imports System.Net.Security
Imports System.Security.Cryptography.X509Certificates
Public Class CertificateOverride
    'Allows the use of self signed certificates, like IIS Express uses via the ssl option.
    Public Function RemoteCertificateValidationCallback(sender As Object, certificate As X509Certificate, chain As X509Chain, sslPolicyErrors As SslPolicyErrors) As [Boolean]
        Return True
    End Function
End Class
