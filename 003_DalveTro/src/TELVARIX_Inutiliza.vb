''' <summary>
''' Voids a range of unused note numbers (inutNFe): builds the request, signs infInut with the
''' certificate and sends it. Each call replaces Retorno; cStat 102 means the range was voided.
''' </summary>
<ComClass()> Public Class TELVARIX_Inutiliza

    ''' <summary>
    ''' A new object is assigned at the start of each InutilizaNFe call, so a reference kept from an
    ''' earlier call still holds that call's result.
    ''' </summary>
    Public Property Retorno() As TELVARIX_RETORNOINUTILIZA

    ''' <summary>
    ''' Proxy settings, applied only when IP is not blank.
    ''' </summary>
    Public Property Proxy() As TELVARIX_PROXY

    Public Sub New()
        ' Creating it here means the IP check in InutilizaNFe does not meet Nothing unless a
        ' caller assigns Nothing.
        Proxy = New TELVARIX_PROXY
    End Sub

    ''' <summary>
    ''' Ano may have two or four digits; its last two are used. The signed request is saved as
    ''' &lt;Id&gt;-ped-inu.xml and the reply as &lt;Id&gt;-inu.xml in SalvaRetorno. Returns True once the
    ''' reply is read, whatever its cStat; validation, signing and call failures return False with
    ''' cStat "999".
    ''' </summary>
    Public Function InutilizaNFe(ByVal SalvaRetorno As String, ByVal Schema As String, ByVal ModeloNota As String, ByVal Serie As String,
                                 ByVal NumeroInicial As String, ByVal NumeroFinal As String, ByVal Ano As String, ByVal CNPJ As String,
                                 ByVal Justificativa As String, ByVal CodigoEstado As Integer, ByVal Ambiente As Util.eAmbiente,
                                 Optional ByVal Contigencia As Util.TipoEmissao = Util.TipoEmissao.NORMAL, Optional ByVal VersaoAtualNfe As String = "4.00",
                                 Optional ByVal Modelo As Util.NFeNFCE = Util.NFeNFCE.NFe) As Boolean

        InutilizaNFe = False
        Retorno = New TELVARIX_RETORNOINUTILIZA

        ' Non-positive environment or state codes are rejected before anything is built or signed.
        If Ambiente <= 0 Then
            Retorno.xMotivo = "Você precisa selecionar o ambiente de Inutilização."
            Retorno.cStat = "999"
            Exit Function
        End If
        If CodigoEstado <= 0 Then
            Retorno.xMotivo = "Você precisa selecionar o estado de Inutilização."
            Retorno.cStat = "999"
            Exit Function
        End If
        If Not IsNumeric(NumeroInicial) Or Not IsNumeric(NumeroFinal) Or Not IsNumeric(Serie) Then
            Retorno.xMotivo = "Informe a série e os números inicial e final."
            Retorno.cStat = "999"
            Exit Function
        End If
        If Not Util.VerificaDiretorio(SalvaRetorno) Then
            Retorno.xMotivo = "Informe diretorio para salvar retorno"
            Retorno.cStat = "999"
            Exit Function
        End If
        ' Adds a trailing backslash so the file names below can be appended directly.
        If Right(SalvaRetorno, 1) <> "\" Then SalvaRetorno = SalvaRetorno & "\"

        CNPJ = TELVARIX_DIVERSOS.TiraPonto(Trim(CNPJ))
        ' Two-digit model, e.g. "55" stays "55" and "5" becomes "05".
        Dim sModelo As String = CDbl(ModeloNota).ToString("00")
        Dim sAno As String = Right(Trim(Ano), 2)
        ' "ID" + 2-digit state + 2-digit year + CNPJ + 2-digit model + 3-digit series + two
        ' 9-digit numbers; e.g. state 35, series "1" and numbers 10 to 20 give ...35..., "001",
        ' "000000010", "000000020", 43 characters with a 14-digit CNPJ.
        Dim Id As String = "ID" & CodigoEstado.ToString("00") & sAno & CNPJ & sModelo & CDbl(Serie).ToString("000") &
            CDbl(NumeroInicial).ToString("000000000") & CDbl(NumeroFinal).ToString("000000000")

        ' Accents are removed from the justification, then &, < and similar characters are
        ' escaped; the series and numbers are written unpadded through CInt and CLng.
        Dim Dados As String = "<inutNFe xmlns=""http://www.portalfiscal.inf.br/nfe"" versao=""" & VersaoAtualNfe & """>" &
            "<infInut Id=""" & Id & """><tpAmb>" & CInt(Ambiente) & "</tpAmb><xServ>INUTILIZAR</xServ><cUF>" & CodigoEstado & "</cUF>" &
            "<ano>" & sAno & "</ano><CNPJ>" & CNPJ & "</CNPJ><mod>" & sModelo & "</mod><serie>" & CInt(Serie) & "</serie>" &
            "<nNFIni>" & CLng(NumeroInicial) & "</nNFIni><nNFFin>" & CLng(NumeroFinal) & "</nNFFin>" &
            "<xJust>" & Security.SecurityElement.Escape(TELVARIX_DIVERSOS.TiraAcentos(Justificativa)) & "</xJust></infInut></inutNFe>"

        ' The certificate is shared, so one is picked only if none was selected earlier in this
        ' process.
        If Trim(TELVARIX_Certificado.sSubject & "") = "" Then
            If Not TELVARIX_Certificado.SelecionarCertificado("") Then
                Retorno.xMotivo = "Verifique Certificado"
                Retorno.cStat = "999"
                Exit Function
            End If
        End If

        Dim oAssinatura As New TELVARIX_Assinatura
        ' The reason for a signing failure is read from oAssinatura.Retorno and added to xMotivo.
        If Not oAssinatura.Assinar("", "infInut", SalvaRetorno & Id & "-ped-inu.xml", Dados) Then
            Retorno.xMotivo = "Não assinado,verifique Certificado!!! - " & oAssinatura.Retorno.xMotivo
            Retorno.cStat = "999"
            Exit Function
        End If

        Try
            Dim ws As New NfeInutilizacao.NfeInutilizacao2
            ' The endpoint depends on state, environment and emission type.
            ws.Url = URL.BuscaURL(Convert.ToString(CodigoEstado), Ambiente, Contigencia).UrlNfeInutilizacao

            If Trim(Proxy.IP & "") <> "" Then DalveTro.Proxy.InicializaServicoProxy(ws, Proxy)

            Dim wsHeader As New NfeInutilizacao.nfeCabecMsg
            wsHeader.versaoDados = VersaoAtualNfe
            ' The Integer is converted to text implicitly, so 35 becomes "35".
            wsHeader.cUF = CodigoEstado
            ws.nfeCabecMsgValue = wsHeader

            ws.ClientCertificates.Add(TELVARIX_Certificado.oCertificado)
            ' 120000 ms, i.e. two minutes.
            ws.Timeout = 120000

            Try
                ' The signed string is parsed back to XML to be sent, and Dados is reused to hold
                ' the reply element's XML.
                Dados = Convert.ToString(ws.nfeInutilizacaoNF2(Util.StringTOXml(oAssinatura.vXMLStringAssinado)).OuterXml)
            Finally
                ' The client is disposed even when the call throws; the exception then goes to the
                ' outer Catch.
                ws.Dispose()
            End Try

            Retorno = Util.RetornoInutiliza(Dados)
            Util.GravarXML(SalvaRetorno & Id & "-inu.xml", Dados)
            InutilizaNFe = True

        Catch ex As Exception
            ' Any failure from the URL lookup, the call, a SOAP fault or the parsing of the reply
            ' ends with cStat "999" and the exception message in xMotivo.
            Retorno.cStat = "999"
            Retorno.xMotivo = ex.Message
        End Try

    End Function

End Class
