' Builds, signs and sends a cancellation event. TELVARIX_Cancelamento writes the event XML to a
' temp folder and has TELVARIX_Assinatura sign its infEvento element into a second file. It wraps
' that file into a lot through TELVARIX_LoteNFe, sends the lot text to the RecepcaoEvento web
' service and parses the reply with Util.RetornoEvento. Every file name is derived from
' _chaveEvento: -ped-can.xml, -Eventocan.xml, then -canProt.xml or -sit-can_ERRO.xml.
Imports System.Xml

<ComClass()>
Public Class TELVARIX_Cancelamento


#Region "PROPRIEDADES"
    Public _Retorno As TELVARIX_RETORNOEVENTO
    Public Property Retorno() As TELVARIX_RETORNOEVENTO
        Get
            Return _Retorno
        End Get
        Set(ByVal value As TELVARIX_RETORNOEVENTO)
            _Retorno = value
        End Set
    End Property

    Dim _proxy As TELVARIX_PROXY
    Public Property Proxy() As TELVARIX_PROXY
        Get
            Return _proxy
        End Get
        Set(ByVal value As TELVARIX_PROXY)
            _proxy = value
        End Set
    End Property


#End Region

    ''' <summary>
    ''' Returns True only when the service answers cStat 135 or 155. A validation failure, write
    ''' error, signing failure or exception returns False with cStat "999" and the reason in
    ''' Retorno.xMotivo, while a rejection keeps the service's own status.
    ''' </summary>
    Public Function TELVARIX_Cancelamento(ByVal PastaArqTemporario As String, ByVal SalvarAutorizado_XML_Em As String, ByVal Schema As String,
                                      ByVal Ambiente As Util.eAmbiente, ByVal CodigoEstado As Byte, ByVal CNPJ_CPF As String, ByVal ChaveNotaEmitida As String,
                                      ByVal DataHora As String, ByVal SequEvento As String, ByVal Justificativa As String,
                                      ByVal NumeroProtocoloAutorizacao As String, Optional ByVal CodigoEvento As String = "110111",
                               Optional ByVal VersaoEvento As String = "1.00", Optional ByVal Contigencia As Util.TipoEmissao = Util.TipoEmissao.NORMAL, Optional TZD As TELVARIX_DIVERSOS.eTZD = TELVARIX_DIVERSOS.eTZD.TZD_Brasilia, Optional ByVal Modelo As Util.NFeNFCE = Util.NFeNFCE.NFe) As Boolean
        Dim oAssinatura As New TELVARIX_Assinatura
        Dim oValida As New TELVARIX_Validar


        TELVARIX_Cancelamento = False
        _Retorno = New TELVARIX_RETORNOEVENTO()

        ' An existing folder gets a trailing backslash; otherwise the system temp path, which
        ' already ends with a separator, is used instead.
        If Util.VerificaDiretorio(PastaArqTemporario) Then
            If Not Microsoft.VisualBasic.Right(PastaArqTemporario.Trim, 1) = "\" Then
                PastaArqTemporario += "\"
            End If
        Else
            PastaArqTemporario = IO.Path.GetTempPath
        End If

        If Ambiente <= 0 Then
            _Retorno.xMotivo = "Você precisa selecionar o ambiente de Cancelamento."
            _Retorno.cStat = "999"
            Exit Function
        End If
        ' CodigoEstado is a Byte, so this check only rejects 0.
        If CodigoEstado <= 0 Then
            _Retorno.xMotivo = "Você precisa selecionar o estado de Cancelamento."
            _Retorno.cStat = "999"
            Exit Function
        End If
        If SalvarAutorizado_XML_Em.Trim = "" Then
            _Retorno.xMotivo = "Informe Caminho para salvar arquivo de Retorno"
            _Retorno.cStat = "999"
            TELVARIX_Cancelamento = False
            Exit Function
        End If

        ' Trailing backslashes let file names be appended directly, e.g. "C:\xml" plus "x.xml"
        ' becomes "C:\xml\x.xml".
        If Not Microsoft.VisualBasic.Right(PastaArqTemporario.Trim, 1) = "\" Then
            PastaArqTemporario += "\"
        End If
        If Not Microsoft.VisualBasic.Right(SalvarAutorizado_XML_Em.Trim, 1) = "\" Then
            SalvarAutorizado_XML_Em += "\"
        End If
        If Not Microsoft.VisualBasic.Right(Schema.Trim, 1) = "\" Then
            Schema += "\"
        End If
        Dim oRetorno As XmlElement

        'gerando o arquivo de cancelamento
        Dim _chaveEvento As String = CodigoEvento.Trim + ChaveNotaEmitida.Trim + CDbl(SequEvento.Trim).ToString("00")
        ' CreateText runs outside the Try and overwrites any earlier request file with the same
        ' event key.
        Dim oSTW As IO.StreamWriter = IO.File.CreateText(PastaArqTemporario + _chaveEvento + "-ped-can.xml")
        Try
            oSTW.WriteLine("<evento versao=""" + VersaoEvento.Trim + """ xmlns=""http://www.portalfiscal.inf.br/nfe"">")
            ' The Id is "ID" plus the event key; Assinar turns it into the signature reference
            ' "#ID...".
            oSTW.WriteLine("<infEvento Id=""ID" + _chaveEvento.Trim + """>")
            oSTW.WriteLine("<cOrgao>" + CStr(CodigoEstado) + "</cOrgao>")
            oSTW.WriteLine("<tpAmb>" + CStr(Ambiente) + "</tpAmb>")
            oSTW.WriteLine("<CNPJ>" + CNPJ_CPF.Trim + "</CNPJ>")
            oSTW.WriteLine("<chNFe>" + ChaveNotaEmitida.Trim + "</chNFe>")
            oSTW.WriteLine("<dhEvento>" + TELVARIX_DIVERSOS.FormataCampo(DataHora, TELVARIX_DIVERSOS.FormatarEM.DataHora, "", TZD) + "</dhEvento>")
            oSTW.WriteLine("<tpEvento>" + CodigoEvento.Trim() + "</tpEvento>")
            ' nSeqEvento goes through CInt, so "01" is written as "1", while the Id keeps two
            ' digits.
            oSTW.WriteLine("<nSeqEvento>" + CStr(CInt(SequEvento.Trim)) + "</nSeqEvento>")
            oSTW.WriteLine("<verEvento>" + VersaoEvento + "</verEvento>")
            oSTW.WriteLine("<detEvento versao=""" + VersaoEvento + """>")
            oSTW.WriteLine("<descEvento>Cancelamento</descEvento>")
            oSTW.WriteLine("<nProt>" + NumeroProtocoloAutorizacao.Trim + "</nProt>")
            ' Only the justification is escaped: SecurityElement.Escape replaces <, >, &, quotes
            ' and apostrophes, while the other values are inserted as given.
            oSTW.WriteLine("<xJust>" + Security.SecurityElement.Escape(Justificativa.Trim) + "</xJust>")
            oSTW.WriteLine("</detEvento>")
            oSTW.WriteLine("</infEvento>")
            oSTW.WriteLine("</evento>")
            ' Closing flushes the file, which must be complete before Assinar reads it below.
            oSTW.Close()
        Catch ex As Exception
            _Retorno.xMotivo = ex.Message
            _Retorno.cStat = "999"
            oSTW.Close()
            TELVARIX_Cancelamento = False
            Exit Function
        Finally
            oSTW = Nothing
        End Try
        ' A certificate is selected only if none is loaded yet, judged by an empty sSubject.
        If Trim(TELVARIX_Certificado.sSubject) = "" Then
            If Not TELVARIX_Certificado.SelecionarCertificado("") Then
                _Retorno.xMotivo = "Verifique Certificado!!"
                _Retorno.cStat = "999"
                Exit Function
            End If


        End If
        If Not oAssinatura.Assinar(PastaArqTemporario + _chaveEvento + "-ped-can.xml", "infEvento", PastaArqTemporario + _chaveEvento + "-Eventocan.xml", "") Then
            _Retorno.xMotivo = "Não assinado,verifique Certificado!!! - " + oAssinatura.Retorno.xMotivo
            _Retorno.cStat = "999"
        Else
            ' The lot text is read from TELVARIX_LoteNFe.xSalvarLoteEm right after GerarLoteNfe,
            ' so these two calls must stay in this order.
            TELVARIX_LoteNFe.GerarLoteNfe(PastaArqTemporario + _chaveEvento + "-Eventocan.xml", Util.eLote.LoteCan, PastaArqTemporario, "1.00", SalvarAutorizado_XML_Em, False)
            Dim eXmlEnv As String = Util.XmlToString(TELVARIX_LoteNFe.xSalvarLoteEm)
            Try
                Dim oWSRecepcao As New RecepcaoEvento.NfeRecepcaoEvento
                ' The proxy is configured only when an IP is set; New creates an empty
                ' TELVARIX_PROXY so this read works on a fresh instance.
                If Not (Trim(Me.Proxy.IP) = "") Then
                    DalveTro.Proxy.InicializaServicoProxy(oWSRecepcao, Me.Proxy)
                End If
                oWSRecepcao.Url = URL.BuscaURL(Convert.ToString(CodigoEstado), CStr(Ambiente), CByte(Contigencia)).UrlNfeEvento
                Dim oCabec As New RecepcaoEvento.nfeCabecMsg
                oCabec.versaoDados = VersaoEvento
                oCabec.cUF = CodigoEstado.ToString
                oWSRecepcao.nfeCabecMsgValue = oCabec
                ' The certificate is attached as the client certificate of the web service
                ' request; Timeout is in milliseconds, so 120000 allows two minutes.
                oWSRecepcao.ClientCertificates.Add(TELVARIX_Certificado.oCertificado)
                oWSRecepcao.Timeout = 120000
                oWSRecepcao.InitializeLifetimeService()
                Try
                    oRetorno = oWSRecepcao.nfeRecepcaoEvento(Util.StringTOXml(eXmlEnv))
                Finally
                    ' Dispose runs even when the call throws; the outer Catch then regenerates the
                    ' lot and reports Err.Description.
                    oWSRecepcao.Dispose()
                End Try
                oWSRecepcao = Nothing
                oCabec = Nothing
                eXmlEnv = oRetorno.OuterXml
                ' Parsing replaces _Retorno with a new object, so ChaveEvento must be set after
                ' this line.
                _Retorno = Util.RetornoEvento(eXmlEnv)
                _Retorno.ChaveEvento = _chaveEvento
                If _Retorno.cStat <> "135" And _Retorno.cStat <> "155" Then
                    TELVARIX_Cancelamento = False
                    ' On any other status the lot is regenerated with the last argument True and
                    ' the raw reply is kept as -sit-can_ERRO.xml.
                    TELVARIX_LoteNFe.GerarLoteNfe(PastaArqTemporario + _chaveEvento + "-Eventocan.xml", Util.eLote.LoteCan, PastaArqTemporario, "1.00", SalvarAutorizado_XML_Em, True)
                    Util.GravarXML(PastaArqTemporario + _chaveEvento + "-sit-can_ERRO.xml", eXmlEnv)
                Else
                    TELVARIX_Cancelamento = True
                    ' On success the reply is saved as -canProt.xml, and its path, the lot path
                    ' and the event key are then passed to Util.CriarXmlAutorizado with
                    ' SalvarAutorizado_XML_Em as the target.
                    Util.GravarXML(PastaArqTemporario + _chaveEvento + "-canProt.xml", eXmlEnv)
                    Util.CriarXmlAutorizado(TELVARIX_LoteNFe.xSalvarLoteEm, PastaArqTemporario + _chaveEvento + "-canProt.xml", SalvarAutorizado_XML_Em, _chaveEvento)
                End If
            Catch ex As Exception
                TELVARIX_LoteNFe.GerarLoteNfe(PastaArqTemporario + _chaveEvento + "-Eventocan.xml", Util.eLote.LoteCan, PastaArqTemporario, "1.00", SalvarAutorizado_XML_Em, True)
                _Retorno.xMotivo = Err.Description
                _Retorno.cStat = "999"
                TELVARIX_Cancelamento = False
            Finally
                oRetorno = Nothing
                oAssinatura = Nothing
                oValida = Nothing
                Proxy = Nothing
            End Try
            Exit Function
        End If
    End Function

    Public Sub New()
        _proxy = New TELVARIX_PROXY
    End Sub
End Class
