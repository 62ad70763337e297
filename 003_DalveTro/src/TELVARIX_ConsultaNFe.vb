''' <summary>
''' Asks a state web service for the current status of one NF-e, identified by its access key, and
''' keeps the parsed answer in Retorno. The steps match the registration query. It validates the
''' inputs, loads the shared certificate once and builds a consSitNFe request. That request goes
''' through one of two generated proxies chosen by state code, and Util.RetornoConsulta parses the
''' reply. The raw reply is saved only when a folder is given. Errors come back as a False result
''' with the reason in Retorno rather than as exceptions.
''' </summary>
<ComClass()> Public Class TELVARIX_ConsultaNFe

    ''' <summary>
    ''' Holds a TELVARIX_RETORNOCONSULTANFE, a different type from the registration query's result,
    ''' and is replaced on every call.
    ''' </summary>
    Public Property Retorno() As TELVARIX_RETORNOCONSULTANFE

    Public Property Proxy() As TELVARIX_PROXY

    Public Sub New()
        Proxy = New TELVARIX_PROXY
    End Sub

    ''' <summary>
    ''' Returns True only after the service replied and the reply was parsed; a blank SalvaRetorno
    ''' skips only the save and still returns True.
    ''' </summary>
    Public Function ConsultaNFe(ByVal SalvaRetorno As String, ByVal ChaveNFe As String, ByVal CodigoEstado As Integer, ByVal Ambiente As Util.eAmbiente, Optional ByVal ContigenciaScan As Util.TipoEmissao = Util.TipoEmissao.NORMAL, Optional ByVal VersaoAtualNfe As String = "3.10") As Boolean

        Dim _Retorno As System.Xml.XmlElement
        Dim Dados As String = ""
        ConsultaNFe = False

        Retorno = New TELVARIX_RETORNOCONSULTANFE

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
            If Not TELVARIX_Certificado.SelecionarCertificado("") Then
                Retorno.xMotivo = "Verifique Certificado"
                Exit Function
            End If
        End If

        ' String.Trim would fail on Nothing, unlike the Trim function, so a missing folder becomes
        ' an empty string first.
        If SalvaRetorno Is Nothing Then SalvaRetorno = ""
        If SalvaRetorno.Trim() <> "" Then
            If Right(SalvaRetorno, 1) <> "\" Then
                SalvaRetorno = SalvaRetorno & "\"
            End If
        End If

        'FORMATA XML CONSULTA
        Dim NewDatas As String = ""

        ' Ambiente is concatenated as the enum's numeric value into tpAmb, and ChaveNFe goes into
        ' chNFe as given, with no length or format check.
        NewDatas = "<?xml version=""1.0"" encoding=""UTF-8""?><consSitNFe xmlns=""http://www.portalfiscal.inf.br/nfe"" versao=""" & VersaoAtualNfe _
            & """><tpAmb>" & Ambiente & "</tpAmb><xServ>CONSULTAR</xServ><chNFe>" & ChaveNFe _
            & "</chNFe></consSitNFe>"

        Try

            ' Code 41 uses NfeConsulta3 and its nfeConsultaNF operation; other codes use
            ' NfeConsulta2 and nfeConsultaNF2. Both take their endpoint from the
            ' UrlNfeConsultaProtocolo entry.
            If CodigoEstado = 41 Then

                Dim ws As New ConsultaChaveNFe3.NfeConsulta3
                ws.Url = URL.BuscaURL(Convert.ToString(CodigoEstado), Ambiente, ContigenciaScan).UrlNfeConsultaProtocolo

                If Trim(Proxy.IP & "") <> "" Then DalveTro.Proxy.InicializaServicoProxy(ws, Proxy)

                Dim wsHeader3 As New ConsultaChaveNFe3.nfeCabecMsg
                wsHeader3.versaoDados = VersaoAtualNfe
                wsHeader3.cUF = CodigoEstado

                ws.nfeCabecMsgValue = wsHeader3

                ws.ClientCertificates.Add(TELVARIX_Certificado.oCertificado)

                ws.Timeout = 120000
                ws.InitializeLifetimeService()

                'Executa a chamada do serviço
                Try
                    ' Disposing in Finally releases the proxy even if the request fails, and the
                    ' exception still reaches the outer Catch.
                    _Retorno = ws.nfeConsultaNF(Util.StringTOXml(NewDatas))
                Finally
                    'Descarrega o objeto da memória
                    ws.Dispose()
                End Try
                ws = Nothing
                wsHeader3 = Nothing

                Dados = _Retorno.OuterXml

                ' Parsing happens before the save, so a failed write leaves the parsed result in
                ' Retorno until the Catch overwrites cStat and xMotivo.
                Retorno = Util.RetornoConsulta(Dados)

                'Salva Retorno Consulta
                If SalvaRetorno.Trim() <> "" Then
                    ' The file is named <folder>\<ChaveNFe>-sitNFe.xml and is written only when a
                    ' folder was given.
                    Call Util.GravarXML(SalvaRetorno + ChaveNFe + "-sitNFe.xml", Dados)
                End If

            Else

                Dim ws As New ConsultaChaveNFe.NfeConsulta2
                ws.Url = URL.BuscaURL(Convert.ToString(CodigoEstado), Ambiente, ContigenciaScan).UrlNfeConsultaProtocolo

                If Trim(Proxy.IP & "") <> "" Then DalveTro.Proxy.InicializaServicoProxy(ws, Proxy)

                Dim wsHeader As New ConsultaChaveNFe.nfeCabecMsg
                wsHeader.versaoDados = VersaoAtualNfe
                wsHeader.cUF = CodigoEstado

                ws.nfeCabecMsgValue = wsHeader

                ws.ClientCertificates.Add(TELVARIX_Certificado.oCertificado)

                ws.Timeout = 120000
                ws.InitializeLifetimeService()

                'Executa a chamada do serviço
                Try
                    _Retorno = ws.nfeConsultaNF2(Util.StringTOXml(NewDatas))
                Finally
                    'Descarrega o objeto da memória
                    ws.Dispose()
                End Try
                ws = Nothing
                wsHeader = Nothing

                Dados = _Retorno.OuterXml

                Retorno = Util.RetornoConsulta(Dados)

                'Salva Retorno Consulta
                If SalvaRetorno.Trim() <> "" Then
                    Call Util.GravarXML(SalvaRetorno + ChaveNFe + "-sitNFe.xml", Dados)
                End If

            End If


            ConsultaNFe = True

        Catch ex As Exception

            ' Any exception from building, sending, parsing or saving is reported here as cStat
            ' 999 with the exception message, and False is returned.
            Retorno.cStat = "999"
            Retorno.xMotivo = Err.Description

        Finally

            ' The Finally clears the local reply references whether or not the call succeeded.
            _Retorno = Nothing
            Dados = ""

        End Try

    End Function

End Class
