' Sends a signed XML file as a batch to an authorization web service and stores the reply.
' Recepcao checks its inputs and writes any problem into Retorno, usually with cStat "999". It
' then builds the batch file through TELVARIX_LoteNFe and reloads it through the path left in
' TELVARIX_LoteNFe.xSalvarLoteEm. The batch is posted with the certificate from
' TELVARIX_Certificado and the optional Proxy, and the reply is parsed into Retorno and saved next
' to the batch. Callers read Retorno after the call, since the Boolean result only tells whether a
' reply was handled.
Imports System.Xml
Imports System.Windows.Forms
Imports System.Security.Cryptography.X509Certificates
Imports System.Security.Cryptography.Pkcs
Imports System.Security.Cryptography.Xml
Imports System.Security.Cryptography
Imports System.Web.Services.Protocols

''' <summary>
''' Retorno is reassigned on most paths through Recepcao and holds the outcome that callers read.
''' Proxy is created in the constructor, so Me.Proxy.IP can be read without a null check.
''' </summary>
<ComClass()> Public Class TELVARIX_Recepcao
    Private _Retorno As TELVARIX_RETORNORECEPCAO
    Private _proxy As TELVARIX_PROXY

    Public Property Retorno() As TELVARIX_RETORNORECEPCAO
        Get
            Retorno = _Retorno
        End Get
        Set(ByVal value As TELVARIX_RETORNORECEPCAO)
            _Retorno = value
        End Set
    End Property

    Public Property Proxy() As TELVARIX_PROXY
        Get
            Proxy = _proxy
        End Get
        Set(ByVal value As TELVARIX_PROXY)
            _proxy = value
        End Set
    End Property

    ''' <summary>
    ''' Returns True once a reply has been handled, including an empty reply or one without nRec.
    ''' Every Exit Function path leaves the implicit return value at False.
    ''' </summary>
    Function Recepcao(ByVal SalvaRetorno As String, ByVal XMLAssinado As String, ByVal CodigoEstado As Integer, ByVal Ambiente As Util.eAmbiente, Optional ByVal Contigencia As Util.TipoEmissao = Util.TipoEmissao.NORMAL, Optional ByVal VersaoAtualNfe As String = "3.10", Optional ByVal Modelo As Util.NFeNFCE = Util.NFeNFCE.NFe, Optional ByVal indSinc As Integer = 0, Optional ByVal SalvaArqAutorizadoEm As String = "") As Boolean
        Dim bRetorno As Boolean = False
        Dim xmlRetorno As XmlElement
        Dim cLerXml As New DalveTro.TELVARIX_LerXML()
        Dim xUrlNfeRecepcao As String
        ' A producing environment is refused with a modal box, and the call returns False without
        ' touching Retorno, so any earlier value remains.
        If Ambiente = Util.eAmbiente.Amb_Producao Then
            MsgBox("Permitido somente em HOMOLOGAÇÃO", MsgBoxStyle.Critical, "Atenção")
        Else

            If Util.VerificaFile(XMLAssinado) = False Then
                Me.Retorno = New TELVARIX_RETORNORECEPCAO
                Me.Retorno.xMotivo = "Arquivo XML assinado não encontrado na pasta : " + XMLAssinado.Trim()
                Me.Retorno.cStat = "999"
            Else

                ' Loads the signed file so its environment and key can be checked. Example:
                ' Ambiente 2 against an XML holding 1 gives a two-line xMotivo joined by Chr(13),
                ' with cStat "999".
                cLerXml.Nfe(XMLAssinado)
                Me.Retorno = New TELVARIX_RETORNORECEPCAO
                If CType(Ambiente, Integer) <> cLerXml.Ambiente Then
                    Me.Retorno.xMotivo = "Ambiente informado para Envio: " & CType(Ambiente, Integer) & Chr(13) & "Ambiente do XML Assinado: " & cLerXml.Ambiente
                    Me.Retorno.cStat = "999"
                Else
                    Me.Retorno.ChaveNFe = cLerXml.ChaveNFe
                    ' The certificate prompt appears only when no subject is stored yet. If
                    ' selection fails, xMotivo is set but cStat stays untouched.
                    If Trim(TELVARIX_Certificado.sSubject & "") = "" Then
                        If TELVARIX_Certificado.SelecionarCertificado("") = False Then
                            Me.Retorno.xMotivo = "Verifique Certificado"
                            Exit Function
                        End If
                    End If

                    ' These two checks set only xMotivo and leave cStat empty, and the call
                    ' returns False.
                    If CType(Ambiente, Integer) < 1 Then
                        Me.Retorno.xMotivo = "Você precisa selecionar o ambiente de consulta."
                    Else
                        If CodigoEstado <= 0 Then
                            Me.Retorno.xMotivo = "Você precisa selecionar o estado de consulta."
                        Else
                            ' The folder must exist. A missing trailing backslash is added so that
                            ' file names can be joined directly to it.
                            If Util.VerificaDiretorio(SalvaRetorno) = True Then
                                If SalvaRetorno.Trim() <> "" Then
                                    If Right(SalvaRetorno, 1) <> "\" Then
                                        SalvaRetorno = SalvaRetorno + "\"
                                    End If
                                End If

                            Else
                                Me.Retorno.xMotivo = "Informe diretorio para salvar retorno"
                                Me.Retorno.cStat = "999"
                                Exit Function
                            End If
                            Dim LoteNFe As String
                            ' SalvaRetorno serves as both the batch folder and the counter folder,
                            ' so the batch file, NumLote.xml and the reply all land together. The
                            ' next line reads the batch through the path GerarLoteNfe leaves in
                            ' xSalvarLoteEm.
                            TELVARIX_LoteNFe.GerarLoteNfe(XMLAssinado, Util.eLote.LoteNFe, SalvaRetorno, VersaoAtualNfe, SalvaRetorno, False)
                            LoteNFe = Util.XmlToString(TELVARIX_LoteNFe.xSalvarLoteEm)
                            ' indSinc 1 asks for the synchronous answer, which carries the protocol itself.
                            If indSinc <> 0 Then LoteNFe = LoteNFe.Replace("<indSinc>0</indSinc>", "<indSinc>" & indSinc & "</indSinc>")

                            Try

                                ' State code 41 uses the NfeAutorizacao3 proxy classes and every
                                ' other code uses NfeAutorizacao. The two branches are otherwise
                                ' identical, so a change to one must be mirrored in the other.
                                If CodigoEstado <> 41 Then
                                    Dim NfeServ As New NfeAutorizacao.NfeAutorizacao
                                    ' The endpoint comes from the state code, the numeric
                                    ' environment and the emission type.
                                    xUrlNfeRecepcao = URL.BuscaURL(Convert.ToString(CodigoEstado), CType(Ambiente, Integer), CType(Contigencia, Byte)).UrlNfeRecepcao

                                    NfeServ.Url = xUrlNfeRecepcao
                                    ' Appending "" turns a Nothing IP into an empty string, so the
                                    ' proxy is applied only when an address was given.
                                    If Trim(Me.Proxy.IP & "") <> "" Then
                                        DalveTro.Proxy.InicializaServicoProxy(NfeServ, Me.Proxy)
                                    End If
                                    Dim NfeCab As New NfeAutorizacao.nfeCabecMsg
                                    NfeCab.versaoDados = VersaoAtualNfe
                                    NfeCab.cUF = CType(CodigoEstado, String)
                                    NfeServ.nfeCabecMsgValue = NfeCab
                                    NfeServ.ClientCertificates.Add(TELVARIX_Certificado.oCertificado)
                                    ' The timeout is 120000 milliseconds, which is two minutes for
                                    ' the batch call.
                                    NfeServ.Timeout = 120000
                                    NfeServ.InitializeLifetimeService()
                                    Try
                                        ' Dispose sits in Finally so the service object is
                                        ' released even when the call throws. The exception then
                                        ' reaches the outer Catch.
                                        xmlRetorno = NfeServ.nfeAutorizacaoLote(Util.StringTOXml(LoteNFe))
                                    Finally
                                        NfeServ.Dispose()
                                    End Try
                                    NfeServ = Nothing
                                    NfeCab = Nothing
                                    System.Threading.Thread.Sleep(50)


                                    LoteNFe = xmlRetorno.OuterXml
                                    System.Threading.Thread.Sleep(50)
                                    'Grava o Retorno com Numero do Lote
                                    If Trim(LoteNFe & "") <> "" Then
                                        ' Retorno is replaced by the parsed reply object, so
                                        ' ChaveNFe is present only if that parser fills it.
                                        Me.Retorno = Util.RetornoRecepcao(LoteNFe)
                                        ' With a receipt number, the reply is saved as nRec &
                                        ' "-rec.xml". Without one, it is saved under the key as
                                        ' "-recERRO.xml".
                                        If Trim(Me.Retorno.nRec & "") <> "" Then
                                            Util.GravarXML(SalvaRetorno & Me.Retorno.nRec & "-rec.xml", LoteNFe)
                                        Else
                                            Util.GravarXML(SalvaRetorno & Me.Retorno.ChaveNFe & "-recERRO.xml", LoteNFe)
                                            bRetorno = True
                                        End If
                                    Else
                                        ' An empty reply is reported here, yet execution still
                                        ' reaches the success line below.
                                        Me.Retorno.xMotivo = "Erro Inexperado"
                                        Me.Retorno.cStat = "999"
                                    End If
                                Else
                                    ' Same sequence as the branch above, using the NfeAutorizacao3
                                    ' types.
                                    Dim NfeServ As New NfeAutorizacao3.NfeAutorizacao
                                    xUrlNfeRecepcao = URL.BuscaURL(Convert.ToString(CodigoEstado), CType(Ambiente, Integer), CType(Contigencia, Byte)).UrlNfeRecepcao

                                    NfeServ.Url = xUrlNfeRecepcao
                                    If Trim(Me.Proxy.IP & "") <> "" Then
                                        DalveTro.Proxy.InicializaServicoProxy(NfeServ, Me.Proxy)
                                    End If
                                    Dim NfeCab As New NfeAutorizacao3.nfeCabecMsg
                                    NfeCab.versaoDados = VersaoAtualNfe
                                    NfeCab.cUF = CType(CodigoEstado, String)
                                    NfeServ.nfeCabecMsgValue = NfeCab
                                    NfeServ.ClientCertificates.Add(TELVARIX_Certificado.oCertificado)
                                    NfeServ.Timeout = 120000
                                    NfeServ.InitializeLifetimeService()
                                    Try
                                        xmlRetorno = NfeServ.nfeAutorizacaoLote(Util.StringTOXml(LoteNFe))
                                    Finally
                                        NfeServ.Dispose()
                                    End Try
                                    NfeServ = Nothing
                                    NfeCab = Nothing
                                    System.Threading.Thread.Sleep(50)


                                    LoteNFe = xmlRetorno.OuterXml
                                    System.Threading.Thread.Sleep(50)
                                    'Grava o Retorno com Numero do Lote
                                    If Trim(LoteNFe & "") <> "" Then
                                        Me.Retorno = Util.RetornoRecepcao(LoteNFe)
                                        If Trim(Me.Retorno.nRec & "") <> "" Then
                                            Util.GravarXML(SalvaRetorno & Me.Retorno.nRec & "-rec.xml", LoteNFe)
                                        Else
                                            Util.GravarXML(SalvaRetorno & Me.Retorno.ChaveNFe & "-recERRO.xml", LoteNFe)
                                            bRetorno = True
                                        End If
                                    Else
                                        Me.Retorno.xMotivo = "Erro Inexperado"
                                        Me.Retorno.cStat = "999"
                                    End If
                                End If
                                ' A synchronous batch processed (104) is merged with its protocol into -procNFe.xml.
                                If indSinc <> 0 AndAlso Me.Retorno.cStat = "104" AndAlso Trim(SalvaArqAutorizadoEm) <> "" Then CreateObject("GALNEVO.TELVARIX_GeraImpressao").CriarXmlDistNFe(XMLAssinado, "", SalvaArqAutorizadoEm, LoteNFe, indSinc)
                                System.Threading.Thread.Sleep(50)
                                ' The call is marked successful once the web call and reply
                                ' handling finish without an exception, whatever cStat says.
                                bRetorno = True
                            Catch ex As Exception
                                ' Any exception from the call, the parsing or the file writes ends
                                ' up in xMotivo with cStat "999".
                                Me.Retorno.xMotivo = ex.Message
                                Me.Retorno.cStat = "999"
                                bRetorno = False
                                Exit Function
                            Finally
                                ' Finally also runs on the Exit Function in the Catch, so the
                                ' locals are always cleared.
                                xmlRetorno = Nothing
                                cLerXml = Nothing
                            End Try

                        End If
                    End If
                End If
            End If
        End If
        Return bRetorno
    End Function

    ''' <summary>
    ''' Starts with an empty proxy so that the IP check in Recepcao always has an object to read.
    ''' </summary>
    Sub New()
        Me.Proxy = New TELVARIX_PROXY
    End Sub

End Class
