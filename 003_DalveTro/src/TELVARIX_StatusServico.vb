''' <summary>
''' Asks the tax authority whether its web services are working (consStatServ). Each call replaces
''' Retorno; cStat 107 means the service is running.
''' </summary>
<ComClass()> Public Class TELVARIX_StatusServico

    Public Property Retorno() As TELVARIX_RETORNOSTATUS

    Public Property Proxy() As TELVARIX_PROXY

    Public Sub New()
        ' Proxy exists from construction, so the IP check before the call needs no Nothing test,
        ' and leaving its IP blank calls the service directly.
        Proxy = New TELVARIX_PROXY
    End Sub

    ''' <summary>
    ''' Returns True once the reply is read. Validation failures return False with the reason in
    ''' Retorno.xMotivo, and a failed call returns False with cStat "999". The reply is saved in
    ''' SalvaRetorno when that folder exists.
    ''' </summary>
    Public Function StatusServico(ByVal SalvaRetorno As String, ByVal CodigoEstado As Integer, ByVal Ambiente As Util.eAmbiente, Optional ByVal Contigencia As Util.TipoEmissao = Util.TipoEmissao.NORMAL, Optional ByVal VersaoAtualNfe As String = "4.00", Optional ByVal Modelo As Util.NFeNFCE = Util.NFeNFCE.NFe) As Boolean

        StatusServico = False
        Retorno = New TELVARIX_RETORNOSTATUS

        ' The checks run in this order, so a missing environment or state is reported before any
        ' certificate is selected.
        If Ambiente <= 0 Then
            Retorno.xMotivo = "Você precisa selecionar o ambiente de consulta."
            Exit Function
        End If

        If CodigoEstado <= 0 Then
            Retorno.xMotivo = "Você precisa selecionar o estado de consulta."
            Exit Function
        End If

        ' Concatenating "" turns a Nothing subject into "", so selection runs only while no
        ' certificate is loaded.
        If Trim(TELVARIX_Certificado.sSubject & "") = "" Then
            If Not TELVARIX_Certificado.SelecionarCertificado("") Then
                Retorno.xMotivo = "Verifique Certificado"
                Exit Function
            End If
        End If

        If Util.VerificaDiretorio(SalvaRetorno) Then
            ' The trailing backslash lets the timestamped file name be appended directly. A folder
            ' that does not exist blanks SalvaRetorno, which turns saving off.
            If Right(SalvaRetorno, 1) <> "\" Then SalvaRetorno = SalvaRetorno & "\"
        Else
            SalvaRetorno = ""
        End If

        ' CInt writes the environment's number, not its enum name.
        Dim Dados As String = "<?xml version=""1.0"" encoding=""UTF-8""?><consStatServ xmlns=""http://www.portalfiscal.inf.br/nfe"" versao=""" & VersaoAtualNfe _
            & """><tpAmb>" & CInt(Ambiente) & "</tpAmb><cUF>" & CodigoEstado & "</cUF><xServ>STATUS</xServ></consStatServ>"

        Try
            Dim ws As New NfeStatusServico.NfeStatusServico2
            ws.Url = URL.BuscaURL(Convert.ToString(CodigoEstado), Ambiente, Contigencia).UrlNfeStatusServico

            If Trim(Proxy.IP & "") <> "" Then DalveTro.Proxy.InicializaServicoProxy(ws, Proxy)

            Dim wsHeader As New NfeStatusServico.nfeCabecMsg
            wsHeader.versaoDados = VersaoAtualNfe
            wsHeader.cUF = CodigoEstado
            ws.nfeCabecMsgValue = wsHeader

            ws.ClientCertificates.Add(TELVARIX_Certificado.oCertificado)
            ' 120000 milliseconds gives the call two minutes.
            ws.Timeout = 120000

            Try
                Dados = Convert.ToString(ws.nfeStatusServicoNF2(Util.StringTOXml(Dados)).OuterXml)
            Finally
                ws.Dispose()
            End Try

            Retorno = Util.RetornoStatus(Dados)

            If SalvaRetorno <> "" Then
                Util.GravarXML(SalvaRetorno & Format(Now, "yyyyMMddHHmmss") & "-sta.xml", Dados)
            End If
            StatusServico = True

        Catch ex As Exception
            ' If the failure comes after the reply was parsed, such as while saving it, the parsed
            ' Retorno keeps its other fields but cStat becomes "999".
            Retorno.cStat = "999"
            Retorno.xMotivo = ex.Message
        End Try

    End Function

End Class
