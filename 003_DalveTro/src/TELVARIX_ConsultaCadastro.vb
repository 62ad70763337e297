''' <summary>
''' Queries a taxpayer's registration status with a state web service and keeps the outcome in
''' Retorno. A caller creates the object, optionally fills Proxy, then calls ConsultaCadastro. That
''' method checks the inputs and loads the certificate held by TELVARIX_Certificado if it is not
''' loaded yet. It then builds a ConsCad request, sends it through one of two generated service
''' proxies chosen by state code, parses the reply into Retorno and writes the raw reply to disk.
''' Failures are not rethrown: the result is False and Retorno.xMotivo carries the reason.
''' </summary>
<ComClass()> Public Class TELVARIX_ConsultaCadastro

    ''' <summary>
    ''' Replaced by a fresh object on every call and then by the parsed reply on success, so read it
    ''' after ConsultaCadastro returns to get cStat and xMotivo.
    ''' </summary>
    Public Property Retorno() As TELVARIX_RETORNO

    Public Property Proxy() As TELVARIX_PROXY

    ''' <summary>
    ''' Creating Proxy here lets the later Proxy.IP checks run without a null property; a blank IP
    ''' means no proxy is applied to the service.
    ''' </summary>
    Public Sub New()
        Proxy = New TELVARIX_PROXY
    End Sub

    ''' <summary>
    ''' Returns True only when the service answered and the reply was parsed and saved; on the early
    ''' validation exits only xMotivo is filled in the new Retorno.
    ''' </summary>
    Public Function ConsultaCadastro(ByVal SalvaRetorno As String, ByVal IE As String, ByVal CNPJ As String, ByVal CodigoEstado As Byte, ByVal Ambiente As Util.eAmbiente, Optional ByVal ContigenciaScan As Util.TipoEmissao = Util.TipoEmissao.NORMAL, Optional ByVal VersaoAtualNfe As String = "2.00") As Boolean

        Dim _Retorno As System.Xml.XmlElement
        Dim Dados As String = "", DadosSalva As String = ""
        ConsultaCadastro = False

        'Inicializa Retorno
        Retorno = New TELVARIX_RETORNO

        ' Both checks run before any certificate or network work and reject zero or negative
        ' values.
        If Ambiente <= 0 Then
            Retorno.xMotivo = "Você precisa selecionar o ambiente de consulta."
            Exit Function
        End If

        If CodigoEstado <= 0 Then
            Retorno.xMotivo = "Você precisa selecionar o estado de consulta."
            Exit Function
        End If

        'Carrega Certificado
        If Trim(TELVARIX_Certificado.sSubject & "") = "" Then
            ' A certificate is selected only when no subject is loaded yet, so it is picked once
            ' through the class and reused by later calls.
            If Not TELVARIX_Certificado.SelecionarCertificado("") Then
                Retorno.xMotivo = "Verifique Certificado"
                Exit Function
            End If
        End If

        ' Adds a trailing backslash so the file name can be appended directly: C:\xml becomes
        ' C:\xml\ and the reply is saved as C:\xml\<IE>-sitCad.xml; a blank folder leaves just the
        ' bare file name.
        If Trim(SalvaRetorno) <> "" Then
            If Right(SalvaRetorno, 1) <> "\" Then
                SalvaRetorno = SalvaRetorno & "\"
            End If
        End If

        ' A non-blank IE takes precedence; CNPJ is used only when IE is blank, even if CNPJ is
        ' blank too, and the saved file name follows the same choice.
        If Trim(IE) <> "" Then
            DadosSalva = "<?xml version=""1.0"" encoding=""UTF-8""?><ConsCad xmlns=""http://www.portalfiscal.inf.br/nfe"" versao=""" & VersaoAtualNfe _
                & """><infCons><xServ>CONS-CAD</xServ><UF>" & Util.ConverteEstado(CodigoEstado) _
                & "</UF><IE>" & IE & "</IE></infCons></ConsCad>"
        Else
            DadosSalva = "<?xml version=""1.0"" encoding=""UTF-8""?><ConsCad xmlns=""http://www.portalfiscal.inf.br/nfe"" versao=""" & VersaoAtualNfe _
                & """><infCons><xServ>CONS-CAD</xServ><UF>" & Util.ConverteEstado(CodigoEstado) _
                & "</UF><CNPJ>" & CNPJ & "</CNPJ></infCons></ConsCad>"
        End If

        Try

            ' Code 41 uses the ConsultaCadastro3 proxy classes and every other code uses
            ' ConsultaCadastro; apart from the proxy types, both branches run the same steps.
            If CodigoEstado = 41 Then

                'ConsultaCadastroV3
                Dim ws As New ConsultaCadastro3.CadConsultaCadastro2
                ' The endpoint comes from URL.BuscaURL, keyed by state, environment and emission
                ' type, so ContigenciaScan can change the address.
                ws.Url = URL.BuscaURL(Convert.ToString(CodigoEstado), Ambiente, ContigenciaScan).UrlNfeConsultaCadastro

                If Trim(Proxy.IP & "") <> "" Then DalveTro.Proxy.InicializaServicoProxy(ws, Proxy)

                ' The SOAP header carries the data version and state code alongside the request
                ' body.
                Dim wsHeader3 As New ConsultaCadastro3.nfeCabecMsg
                wsHeader3.versaoDados = VersaoAtualNfe
                wsHeader3.cUF = CodigoEstado

                ws.nfeCabecMsgValue = wsHeader3

                ws.ClientCertificates.Add(TELVARIX_Certificado.oCertificado)

                ' Timeout is in milliseconds, so the call waits up to 120 seconds.
                ws.Timeout = 120000
                ws.InitializeLifetimeService()

                'Executa a chamada do serviço
                Try
                    ' Dispose runs in Finally so the proxy is released even when the call throws;
                    ' the exception still reaches the outer Catch.
                    _Retorno = ws.consultaCadastro2(Util.StringTOXml(DadosSalva))
                Finally
                    'Descarrega o objeto da memória
                    ws.Dispose()
                End Try
                ws = Nothing
                wsHeader3 = Nothing

                Dados = "" : Dados = _Retorno.OuterXml

                Retorno = Util.LerReciboConsulta(Dados)

                'Salva Retorno Consulta
                If Trim(IE) <> "" Then
                    Call Util.GravarXML(SalvaRetorno + IE + "-sitCad.xml", Dados)
                Else
                    Call Util.GravarXML(SalvaRetorno + CNPJ + "-sitCad.xml", Dados)
                End If

                ConsultaCadastro = True

            Else

                Dim ws As New ConsultaCadastro.CadConsultaCadastro2
                ws.Url = URL.BuscaURL(Convert.ToString(CodigoEstado), Ambiente, ContigenciaScan).UrlNfeConsultaCadastro

                If Trim(Proxy.IP & "") <> "" Then DalveTro.Proxy.InicializaServicoProxy(ws, Proxy)

                Dim wsHeader As New ConsultaCadastro.nfeCabecMsg
                wsHeader.versaoDados = VersaoAtualNfe
                wsHeader.cUF = CodigoEstado

                ws.nfeCabecMsgValue = wsHeader

                ws.ClientCertificates.Add(TELVARIX_Certificado.oCertificado)

                ws.Timeout = 120000
                ws.InitializeLifetimeService()

                'Executa a chamada do serviço
                Try
                    _Retorno = ws.consultaCadastro2(Util.StringTOXml(DadosSalva))
                Finally
                    'Descarrega o objeto da memória
                    ws.Dispose()
                End Try
                ws = Nothing
                wsHeader = Nothing

                Dados = "" : Dados = _Retorno.OuterXml

                Retorno = Util.LerReciboConsulta(Dados)

                'Salva Retorno Consulta
                If Trim(IE) <> "" Then
                    Call Util.GravarXML(SalvaRetorno + IE + "-sitCad.xml", Dados)
                Else
                    Call Util.GravarXML(SalvaRetorno + CNPJ + "-sitCad.xml", Dados)
                End If

            End If

            ConsultaCadastro = True

        Catch ex As Exception

            ' Any exception from the call, the parsing or the file write ends here with False
            ' returned; if parsing already succeeded, these two fields overwrite the parsed
            ' values.
            Retorno.cStat = "999"
            Retorno.xMotivo = Err.Description

        Finally

            _Retorno = Nothing
            Dados = "" : DadosSalva = ""

        End Try

    End Function

End Class
