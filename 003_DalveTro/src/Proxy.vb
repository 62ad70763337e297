Imports System.Net
Imports System.Web.Services.Protocols

''' <summary>
''' Applies the HTTP proxy held in TELVARIX_PROXY to a web-service client. Callers only call it
''' when IP is filled in.
''' </summary>
<System.Runtime.InteropServices.ComVisible(False)> Module Proxy
    Public Sub InicializaServicoProxy(ByVal ws As SoapHttpClientProtocol, ByVal oProxy As TELVARIX_PROXY)
        Dim wp As New WebProxy(oProxy.IP.Trim, oProxy.Porta)
        If Trim(oProxy.Usuario & "") <> "" Then
            wp.Credentials = New NetworkCredential(oProxy.Usuario, oProxy.Senha)
        End If
        ws.Proxy = wp
    End Sub
End Module
