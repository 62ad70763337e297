Imports System.Security.Cryptography.X509Certificates

''' <summary>
''' Holds the A1 digital certificate used for the web services' TLS and for XML signing. Subject ""
''' takes the first certificate with a private key in the user's personal store; any other text takes
''' the certificate whose subject contains it.
''' </summary>
<ComClass()> Public Class TELVARIX_Certificado
    Public Shared oCertificado As X509Certificate2
    Public Shared sSubject As String = ""

    Public Shared Function SelecionarCertificado(ByVal Subject As String) As Boolean
        Dim store As New X509Store(StoreName.My, StoreLocation.CurrentUser)
        store.Open(OpenFlags.ReadOnly)
        Try
            For Each cert As X509Certificate2 In store.Certificates
                If cert.HasPrivateKey AndAlso (Subject = "" OrElse cert.Subject.Contains(Subject)) Then
                    oCertificado = cert
                    sSubject = cert.Subject
                    Return True
                End If
            Next
        Finally
            store.Close()
        End Try
        Return False
    End Function
End Class
