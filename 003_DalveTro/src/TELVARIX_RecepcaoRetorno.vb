Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml
Imports System.IO
Imports System.Threading
Imports System.Security.Cryptography.X509Certificates

''' <summary>
''' Queries the authority for the result of a submitted batch and saves the request and reply XML.
''' It writes the distribution file when the invoice key in the reply matches the signed file.
''' </summary>
<ComClass()> _
Public Class TELVARIX_RecepcaoRetorno

    ''' <summary>
    ''' This public field backs Retorno, so both reach the same object, which RetRecepcao replaces
    ''' on each call.
    ''' </summary>
    Public xRetorno As TELVARIX_RETORNORETRECEPCAO

    Public Property Retorno() As TELVARIX_RETORNORETRECEPCAO
        Get
            Retorno = xRetorno
        End Get
        Set(ByVal value As TELVARIX_RETORNORETRECEPCAO)
            xRetorno = value
        End Set
    End Property

    Private _proxy As TELVARIX_PROXY
    Public Property Proxy() As TELVARIX_PROXY
        Get
            Proxy = _proxy
        End Get
        Set(ByVal value As TELVARIX_PROXY)
            _proxy = value
        End Set
    End Property

    ''' <summary>
    ''' Shared across all instances. Each RetRecepcao call overwrites it and the shared
    ''' LerRetornoLote reads it, so the folder from the last call wins.
    ''' </summary>
    Private Shared PastaImpressao As String

    ''' <summary>
    ''' Returns True once a non-blank reply arrives, even if the reply reports a rejection or a key
    ''' mismatch, so callers must read Retorno.cStat and xMotivo. Every early exit and every
    ''' exception returns False.
    ''' </summary>
    Public Function RetRecepcao(ByVal SalvaRetorno As String, ByVal SalvaArqAutorizadoEm As String, ByVal XMLAssinado As String, ByVal NumRecibo As String, ByVal CodigoEstado As Byte, ByVal Ambiente As Util.eAmbiente, Optional ByVal Contigencia As Util.TipoEmissao = Util.TipoEmissao.NORMAL, Optional ByVal VersaoAtualNfe As String = "3.10", Optional ByVal Modelo As Util.NFeNFCE = Util.NFeNFCE.NFe, Optional ByVal indSinc As Integer = 0) As Boolean

        Dim RetornoOD As Boolean = False

        Dim Config As New TELVARIX_LerXML

        ' Production is refused before Retorno is recreated, so this exit leaves the previous
        ' call's Retorno in place.
        If Ambiente = Util.eAmbiente.Amb_Producao Then
            MsgBox("Permitido somente em HOMOLOGAÇÃO", MsgBoxStyle.Critical, "Atenção")
            Exit Function
        End If

        ' A fresh result is made for each call, so messages from the checks below are not mixed
        ' with an earlier reply.
        Me.Retorno = New TELVARIX_RETORNORETRECEPCAO

        'Verifica se existe o arquivo assinado
        If Util.VerificaFile(XMLAssinado) = False Then
            Me.Retorno.xMotivo = "Arquivo Assinado: " & XMLAssinado & " ,não localizado na pasta"
            Me.Retorno.cStat = "999"
            Exit Function
        End If


        'Se Certificado não esta carregado executa o seletor de certificado
        If (Trim(TELVARIX_Certificado.sSubject) = "") Then
            ' The certificate lives in shared TELVARIX_Certificado state. The selector runs only
            ' when no subject is loaded yet.
            If (TELVARIX_Certificado.SelecionarCertificado("") = False) Then
                Me.Retorno.xMotivo = "Verifique Certificado"
                Exit Function
            End If
        End If

        If Ambiente <= 0 Then
            Me.Retorno.xMotivo = "Você precisa selecionar o ambiente de consulta."
            Exit Function
        End If

        If CodigoEstado <= 0 Then
            Me.Retorno.xMotivo = "Você precisa selecionar o estado de consulta."
            Exit Function
        End If

        ' A missing reply folder only disables saving. The authorized folder below is mandatory.
        If Util.VerificaDiretorio(SalvaRetorno) = False Then SalvaRetorno = ""

        If Util.VerificaDiretorio(SalvaArqAutorizadoEm) = False Then
            Me.Retorno.xMotivo = "Informe Caminho para salvar arquivo Autorizado(SalvaArqAutorizadoEm)"
            Me.Retorno.cStat = "999"
            Exit Function
        End If


        If SalvaRetorno.Trim() <> "" Then
            If Right(SalvaRetorno, 1) <> "\" Then SalvaRetorno &= "\"
        End If

        If Right(SalvaArqAutorizadoEm, 1) <> "\" Then SalvaArqAutorizadoEm &= "\"

        PastaImpressao = SalvaArqAutorizadoEm

        If Right(PastaImpressao, 1) <> "\" Then PastaImpressao &= "\"

        '3 enviar solicitação
        Dim oiRec As XmlElement
        ' The versao attribute in the body and the SOAP header both take VersaoAtualNfe.
        ' Ambiente is concatenated as its numeric enum value.
        Dim TextoXML As String

        '=======================================================================================
        ' 3.1 preparar variaveis
        '=======================================================================================
        TextoXML = "<?xml version=""1.0"" encoding=""UTF-8""?><consReciNFe xmlns=""http://www.portalfiscal.inf.br/nfe"" versao=""" & VersaoAtualNfe & """>" & _
                                                               "<tpAmb>" & Ambiente & "</tpAmb>" & _
                                                               "<nRec>" & NumRecibo.Trim & "</nRec>" & _
                                                           "</consReciNFe>"

        Dim NomeArquivoSalvo As String = ""

        '=======================================================================================
        'Se ativado SalvaRetorno, salvar arquivo de envio
        '=======================================================================================
        If (SalvaRetorno.Trim() <> "") Then
            ' The request is saved as receipt plus "-pedInfRec.xml" (receipt 123 gives
            ' 123-pedInfRec.xml). This happens before the signed file is read or the service is
            ' called.
            NomeArquivoSalvo = SalvaRetorno & NumRecibo & "-pedInfRec.xml"
            Call Util.GravarXML(NomeArquivoSalvo, TextoXML)
        End If

        ' Reads Ambiente and ChaveNFe from the signed file; both are compared below.
        Config.Nfe(XMLAssinado)

        ' Checked before any web call, so an environment mismatch sends nothing.
        If Ambiente <> Config.Ambiente Then
            Me.Retorno.xMotivo = "Ambiente informado para retorno Envio: " & Ambiente & vbCr & "Ambiente do XML Assinado: " & Config.Ambiente
            Me.Retorno.cStat = "999"
            Exit Function
        End If

        Try
            ' State 41 uses the NfeRetAutorizacao3 proxy and its nfeRetAutorizacao operation.
            ' Every other state uses nfeRetAutorizacaoLote, and both branches otherwise run the
            ' same steps.
            If (CodigoEstado <> 41) Then
                Dim retRecepcao2 As New NfeRetAutorizacao.NfeRetAutorizacao

                ' The URL depends on state, environment and emission mode. The proxy is applied
                ' only when its IP is not blank.
                retRecepcao2.Url = URL.BuscaURL(Convert.ToString(CodigoEstado), Ambiente, Contigencia).UrlNfeRetRecepcao

                'Implementa a classe Proxy
                If Trim(Me.Proxy.IP) <> "" Then Call DalveTro.Proxy.InicializaServicoProxy(retRecepcao2, Me.Proxy)

                Dim cabecMsg As New NfeRetAutorizacao.nfeCabecMsg

                'Versão do Layout
                cabecMsg.versaoDados = VersaoAtualNfe
                'Código do Estado
                cabecMsg.cUF = CodigoEstado

                retRecepcao2.nfeCabecMsgValue = cabecMsg

                'Carrega/Seleciona Certificado
                retRecepcao2.ClientCertificates.Add(TELVARIX_Certificado.oCertificado)

                ' The value is in milliseconds, so 120000 allows two minutes before the call times
                ' out.
                retRecepcao2.Timeout = 120000

                retRecepcao2.InitializeLifetimeService()

                Try
                    oiRec = retRecepcao2.nfeRetAutorizacaoLote(Util.StringTOXml(TextoXML))
                Finally
                    retRecepcao2.Dispose()
                End Try

                retRecepcao2 = Nothing
                cabecMsg = Nothing

                System.Threading.Thread.Sleep(100)

                ' From here TextoXML holds the reply instead of the request, and everything below
                ' uses the reply.
                TextoXML = oiRec.OuterXml

                If (Trim(TextoXML) <> "") Then
                    RetornoOD = True

                    ' Replaces the object made at the start, so messages set by the earlier checks
                    ' are lost.
                    Retorno = Util.RetornoRetRecepcao(TextoXML)

                    ' Below, a path made only of backslashes counts as no path. Without a reply
                    ' folder the reply goes to the authorized folder under the receipt-number
                    ' "-InfRecERRO" name, whatever nProt holds.
                    Thread.Sleep(50)

                    'Se foi informado o caminho de retorno grava o arquivo...
                    If (Replace(Trim(SalvaRetorno), "\", "") <> "") Then

                        'So salva se tiver o numero do protocolo
                        If Trim(Retorno.nProt) <> "" Then

                            'Adiciona conteudo XML de retorno do recibo
                            Call Util.GravarXML(SalvaRetorno & Retorno.nProt & "-InfRec.xml", TextoXML)

                        Else 'Salva o XML com o numero do recibo com erro

                            'Adiciona conteudo XML de retorno do recibo
                            Call Util.GravarXML(SalvaRetorno & NumRecibo & "-InfRecERRO.xml", TextoXML)
                        End If
                    Else 'Salva no caminho do xml Assinado.

                        'Adiciona conteudo XML de retorno do recibo
                        Call Util.GravarXML(SalvaArqAutorizadoEm & NumRecibo & "-InfRecERRO.xml", TextoXML)
                    End If
                End If
            Else
                Dim retRecepcao3 As New NfeRetAutorizacao3.NfeRetAutorizacao

                retRecepcao3.Url = URL.BuscaURL(Convert.ToString(CodigoEstado), Ambiente, Contigencia).UrlNfeRetRecepcao

                'Implementa a classe Proxy
                If Trim(Me.Proxy.IP) <> "" Then Call DalveTro.Proxy.InicializaServicoProxy(retRecepcao3, Me.Proxy)

                Dim cabecMsg3 As New NfeRetAutorizacao3.nfeCabecMsg

                'Versão do Layout
                cabecMsg3.versaoDados = VersaoAtualNfe
                'Código do Estado
                cabecMsg3.cUF = CodigoEstado

                retRecepcao3.nfeCabecMsgValue = cabecMsg3

                'Carrega/Seleciona Certificado
                retRecepcao3.ClientCertificates.Add(TELVARIX_Certificado.oCertificado)

                retRecepcao3.Timeout = 120000

                retRecepcao3.InitializeLifetimeService()

                Try
                    oiRec = retRecepcao3.nfeRetAutorizacao(Util.StringTOXml(TextoXML))
                Finally
                    retRecepcao3.Dispose()
                End Try

                retRecepcao3 = Nothing
                cabecMsg3 = Nothing

                System.Threading.Thread.Sleep(100)

                TextoXML = oiRec.OuterXml

                If (Trim(TextoXML) <> "") Then
                    RetornoOD = True

                    Retorno = Util.RetornoRetRecepcao(TextoXML)

                    System.Threading.Thread.Sleep(50)

                    'Se foi informado o caminho de retorno grava o arquivo...
                    If (Replace(Trim(SalvaRetorno), "\", "") <> "") Then

                        'So salva se tiver o numero do protocolo
                        If Trim(Retorno.nProt) <> "" Then

                            'Adiciona conteudo XML de retorno do recibo
                            Call Util.GravarXML(SalvaRetorno & Retorno.nProt & "-InfRec.xml", TextoXML)

                        Else 'Salva o XML com o numero do recibo com erro

                            'Adiciona conteudo XML de retorno do recibo
                            Call Util.GravarXML(SalvaRetorno & NumRecibo & "-InfRecERRO.xml", TextoXML)
                        End If
                    Else 'Salva no caminho do xml Assinado.

                        'Adiciona conteudo XML de retorno do recibo
                        Call Util.GravarXML(SalvaArqAutorizadoEm & NumRecibo & "-InfRecERRO.xml", TextoXML)
                    End If
                End If
            End If

            ' Runs after either branch. A key mismatch rewrites xMotivo and sets cStat to 999 but
            ' leaves RetornoOD unchanged, so the call can still return True.
            Thread.Sleep(50)

            'Verifica se a Chave da NFe é a mesma que esta no arquivo Assinado.
            If Config.ChaveNFe.Trim() = Trim(Retorno.chNFe) Then
                ' Only statuses 100, 150, 302 and 110 reach LerRetornoLote, which itself writes
                ' output only for per-invoice 100, 150 and 302. The path it receives is the
                ' -InfRec.xml name used when a reply folder was given.
                If Me.Retorno.cStat = "100" Or Me.Retorno.cStat = "150" Or Me.Retorno.cStat = "302" Or Me.Retorno.cStat = "110" Then
                    'Salva Arq Autorizado no Caminho especifico
                    If Trim(Replace(PastaImpressao, "\", "")) <> "" Then Call LerRetornoLote(TextoXML, XMLAssinado, SalvaRetorno & Retorno.nProt & "-InfRec.xml")
                    RetornoOD = True
                    Return RetornoOD
                End If

            ElseIf Trim(Retorno.chNFe) <> "" Then
                Me.Retorno.xMotivo = "Chave Autorizado no Fisco : " & Me.Retorno.chNFe & vbCr & "Chave do xml informado : " & Config.ChaveNFe & vbCr & "Recibo Informado :" & NumRecibo
                Me.Retorno.cStat = "999"
            End If


            Thread.Sleep(50)

        Catch ex As Exception
            ' Any failure, such as a SOAP fault, a timeout or a missing element, ends as False.
            ' The exception message is kept in Retorno.xMotivo with cStat 999.
            RetornoOD = False
            If Not Me.Retorno Is Nothing Then
                Me.Retorno.xMotivo = ex.Message
                Me.Retorno.cStat = "999"
            End If
        Finally
            oiRec = Nothing
            TextoXML = Nothing
        End Try

        Return RetornoOD

    End Function

    ''' <summary>
    ''' Parses the reply and, for each invoice protocol in a processed batch (104), has
    ''' TELVARIX_GeraImpressao write the distribution file. Batches 105 and 106 produce nothing.
    ''' Exceptions are rethrown, and RetRecepcao turns them into False.
    ''' </summary>
    Private Shared Sub LerRetornoLote(ByVal TextoXML As String, ByVal strArquivoNFe As String, ByVal NomeArquivoAutorizado As String)

        Dim mstream As MemoryStream = TELVARIX_LerXML.StringXmlToStream(TextoXML)
        Dim chNFe As String

        '=====================================================================================================
        Dim ArqEnvXml As New XmlDocument
        Dim nodeLista As XmlNodeList
        Dim el As XmlElement

        Dim nodeLote As XmlNodeList
        Dim elLote As XmlElement

        Dim nodeProtNFe As XmlNodeList
        Dim elProtNFe As XmlElement
        '=====================================================================================================

        Try
            ' With no resolver, loading the reply does not fetch external resources such as DTDs.
            ArqEnvXml.XmlResolver = Nothing
            ArqEnvXml.Load(mstream)
            nodeLista = ArqEnvXml.GetElementsByTagName("retConsReciNFe")

            For Each Node As XmlNode In nodeLista
                el = CType(Node, XmlElement)

                ' Indexing a missing element yields Nothing, so a reply without cStat throws here.
                Select Case (el.GetElementsByTagName("cStat")(0).InnerText)
                    Case "104" 'Lote Processado
                        Dim NRec As String = el.GetElementsByTagName("nRec")(0).InnerText

                        nodeLote = el.GetElementsByTagName("protNFe")

                        For Each Node1 As XmlNode In nodeLote
                            elLote = CType(Node1, XmlElement)
                            nodeProtNFe = elLote.GetElementsByTagName("infProt")
                            For Each Node2 As XmlNode In nodeProtNFe
                                elProtNFe = CType(Node2, XmlElement)
                                chNFe = elProtNFe.GetElementsByTagName("chNFe")(0).InnerText
                                Dim Id As String = "NFe" & elProtNFe.GetElementsByTagName("chNFe")(0).InnerText
                                Dim _cStat As String = elProtNFe.GetElementsByTagName("cStat")(0).InnerText
                                Dim _nProt As String = ""

                                ' nProt can be absent, so it is checked before reading. The other
                                ' elements read here are assumed present.
                                If Not elProtNFe.GetElementsByTagName("nProt")(0) Is Nothing Then
                                    _nProt = elProtNFe.GetElementsByTagName("nProt")(0).InnerText
                                End If

                                ' 100, 150 and 302 all write the distribution file, 301 is listed
                                ' but writes nothing, and any other status is ignored.
                                Select Case _cStat
                                    Case "100"

                                        Dim NFeProcessada As Object = CreateObject("GALNEVO.TELVARIX_GeraImpressao")

                                        ' The whole reply text is passed, not just this protocol,
                                        ' together with the shared PastaImpressao.
                                        Call NFeProcessada.CriarXmlDistNFe(strArquivoNFe, NomeArquivoAutorizado, PastaImpressao, TextoXML, 0)
                                        NFeProcessada = Nothing
                                    Case "150"
                                        Dim NFeProcessada As Object = CreateObject("GALNEVO.TELVARIX_GeraImpressao")

                                        Call NFeProcessada.CriarXmlDistNFe(strArquivoNFe, NomeArquivoAutorizado, PastaImpressao, TextoXML, 0)
                                        NFeProcessada = Nothing
                                    Case "301" 'Denegado

                                    Case "302" 'Denegado
                                        Dim NFeProcessada As Object = CreateObject("GALNEVO.TELVARIX_GeraImpressao")

                                        Call NFeProcessada.CriarXmlDistNFe(strArquivoNFe, NomeArquivoAutorizado, PastaImpressao, TextoXML, 0)
                                        NFeProcessada = Nothing
                                End Select
                                ' Only the first infProt of each protNFe is handled.
                                Exit For
                            Next


                        Next

                    Case "105" 'Lote em Processamento

                    Case "106" 'Lote Não Localizado

                End Select

            Next

        Catch ex As Exception
            Throw ex
        Finally
            'limpa os campos da memória e do dom
            mstream.Dispose()
            ' Disposed in Finally, so the stream is released on success and on error.
            mstream = Nothing
            ArqEnvXml = Nothing
            nodeLista = Nothing
            el = Nothing
            nodeLote = Nothing
            elLote = Nothing
            nodeProtNFe = Nothing
            elProtNFe = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Proxy starts as an empty TELVARIX_PROXY, so RetRecepcao can read Proxy.IP without a null
    ''' check unless a caller sets Proxy to Nothing.
    ''' </summary>
    Sub New()
        Proxy = New TELVARIX_PROXY
    End Sub

End Class
