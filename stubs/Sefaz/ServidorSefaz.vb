Imports System.IO
Imports System.Net
Imports System.Security
Imports System.Security.Cryptography.Xml
Imports System.Text
Imports System.Xml

' Replacement for the tax authority's NF-e / NFC-e web services (SEFAZ), on loopback only.
' It answers the SOAP 1.2 calls DalveTro makes, from what it receives: service status,
' authorisation batches (asynchronous with a receipt, or synchronous), batch results, note queries,
' cancellation events and number-range voiding. It checks the access key (check digit and the ide
' fields it is made of) and the XML signature (present, RSA-SHA1, verified with the certificate it
' carries), assigns protocol and receipt numbers, and remembers the notes, batches, cancellations
' and voided ranges for as long as it runs, so a duplicate note, an unknown key or a used number
' is refused with the authority's rejection code.
Public Class ServidorSefaz

    ''' <summary>
    ''' Escutar takes each HTTP request from the listener that Iniciar started, and Atender loads
    ''' the SOAP body and picks the operation by the first element inside nfeDadosMsg, holding trava
    ''' while it runs. Responder wraps the reply in a SOAP 1.2 envelope, or wraps a fault when
    ''' anything throws. The operations share Notas, keyed by access key, with Lotes, Inutilizadas
    ''' and Sequencia, which is the one counter that numbers both receipts and protocols. An
    ''' authorised note is stored with its protNFe, so later queries and cancellations read it back.
    ''' </summary>
    Private Const NFE As String = "http://www.portalfiscal.inf.br/nfe"
    Private Const SOAP12 As String = "http://www.w3.org/2003/05/soap-envelope"
    Private Const VERAPLIC As String = "SEFAZ-LOCAL-1.0"

    Private Class Nota
        Public Chave, nProt, tpAmb, CNPJ, Modelo As String
        Public Serie, Numero As Long
        Public Cancelada As Boolean
        Public Protocolo As String
    End Class

    Private Class Lote
        Public cUF, tpAmb, Protocolos As String
    End Class

    Private ReadOnly ouvinte As New HttpListener
    Private ReadOnly trava As New Object
    Private ReadOnly Notas As New Dictionary(Of String, Nota)
    Private ReadOnly Lotes As New Dictionary(Of String, Lote)
    Private ReadOnly Inutilizadas As New List(Of String())
    Private Sequencia As Long = 0

    Public ReadOnly Property Endereco() As String

    Public Sub New(ByVal Porta As Integer)
        Endereco = "http://127.0.0.1:" & Porta & "/"
        ouvinte.Prefixes.Add(Endereco)
    End Sub

    Public Sub Iniciar()
        ouvinte.Start()
        Dim t As New Threading.Thread(AddressOf Escutar)
        t.IsBackground = True
        t.Start()
    End Sub

    Public Sub Parar()
        ouvinte.Close()
    End Sub

    Private Sub Escutar()
        While ouvinte.IsListening
            Dim ctx As HttpListenerContext
            Try
                ctx = ouvinte.GetContext()
            Catch
                Exit While
            End Try
            Try
                Atender(ctx)
            Catch ex As Exception
                Try
                    Responder(ctx, 500, "<soap12:Fault><soap12:Code><soap12:Value>soap12:Receiver</soap12:Value></soap12:Code><soap12:Reason><soap12:Text xml:lang=""pt"">" & SecurityElement.Escape(ex.Message) & "</soap12:Text></soap12:Reason></soap12:Fault>")
                Catch
                End Try
            End Try
        End While
    End Sub

    Private Sub Atender(ByVal ctx As HttpListenerContext)
        Dim pedido As New XmlDocument
        pedido.PreserveWhitespace = True
        pedido.XmlResolver = Nothing
        pedido.Load(ctx.Request.InputStream)
        Dim dadosMsg As XmlNode = pedido.GetElementsByTagName("nfeDadosMsg")(0)
        If dadosMsg Is Nothing Then Throw New Exception("Mensagem sem nfeDadosMsg")
        Dim dados As XmlElement = Nothing
        For Each no As XmlNode In dadosMsg.ChildNodes
            If no.NodeType = XmlNodeType.Element Then dados = CType(no, XmlElement) : Exit For
        Next
        If dados Is Nothing Then Throw New Exception("nfeDadosMsg vazio")

        Dim resposta As String
        SyncLock trava
            Select Case dados.LocalName
                Case "consStatServ" : resposta = Status(dados)
                Case "enviNFe" : resposta = Autorizacao(dados)
                Case "consReciNFe" : resposta = RetAutorizacao(dados)
                Case "consSitNFe" : resposta = Consulta(dados)
                Case "envEvento" : resposta = Evento(dados)
                Case "inutNFe" : resposta = Inutilizacao(dados)
                Case Else : Throw New Exception("Operação não atendida: " & dados.LocalName)
            End Select
        End SyncLock
        Responder(ctx, 200, "<nfeResultMsg xmlns=""" & dadosMsg.NamespaceURI & """>" & resposta & "</nfeResultMsg>")
    End Sub

    Private Sub Responder(ByVal ctx As HttpListenerContext, ByVal Codigo As Integer, ByVal Corpo As String)
        Dim texto As String = "<?xml version=""1.0"" encoding=""utf-8""?><soap12:Envelope xmlns:soap12=""" & SOAP12 & """><soap12:Body>" & Corpo & "</soap12:Body></soap12:Envelope>"
        Dim bytes As Byte() = New UTF8Encoding(False).GetBytes(texto)
        ctx.Response.StatusCode = Codigo
        ctx.Response.ContentType = "application/soap+xml; charset=utf-8"
        ctx.Response.ContentLength64 = bytes.Length
        ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
        ctx.Response.Close()
    End Sub

    ' ---------------------------------------------------------------- operações

    Private Function Status(ByVal cons As XmlElement) As String
        ' Always answers 107 (service in operation); the authority's service can also answer that
        ' it is stopped (108 or 109), which this server never does.
        Return "<retConsStatServ xmlns=""" & NFE & """ versao=""4.00"">" & Tag("tpAmb", Campo(cons, "tpAmb")) & Tag("verAplic", VERAPLIC) &
            Tag("cStat", "107") & Tag("xMotivo", "Serviço em Operação") & Tag("cUF", Campo(cons, "cUF")) & Tag("dhRecbto", Agora()) &
            Tag("tMed", "1") & "</retConsStatServ>"
    End Function

    Private Function Autorizacao(ByVal envi As XmlElement) As String
        Dim nfes As XmlNodeList = envi.GetElementsByTagName("NFe", NFE)
        ' Only a batch with no NFe at all gets 225; the notes are not checked against the schema
        ' as the authority does.
        If nfes.Count = 0 Then
            Return "<retEnviNFe xmlns=""" & NFE & """ versao=""4.00"">" & Tag("tpAmb", "2") & Tag("verAplic", VERAPLIC) & Tag("cStat", "225") &
                Tag("xMotivo", "Rejeição: Falha no Schema XML do lote de NFe") & Tag("cUF", "") & Tag("dhRecbto", Agora()) & "</retEnviNFe>"
        End If
        Dim ide As XmlElement = CType(CType(nfes(0), XmlElement).GetElementsByTagName("ide", NFE)(0), XmlElement)
        Dim cUF As String = Campo(ide, "cUF")
        Dim tpAmb As String = Campo(ide, "tpAmb")
        Dim protocolos As New StringBuilder
        For Each elNFe As XmlElement In nfes
            protocolos.Append(Autorizar(elNFe))
        Next
        Dim inicio As String = "<retEnviNFe xmlns=""" & NFE & """ versao=""4.00"">" & Tag("tpAmb", tpAmb) & Tag("verAplic", VERAPLIC)
        If Campo(envi, "indSinc") = "1" Then
            Return inicio & Tag("cStat", "104") & Tag("xMotivo", "Lote processado") & Tag("cUF", cUF) & Tag("dhRecbto", Agora()) &
                protocolos.ToString & "</retEnviNFe>"
        End If
        ' A batch sent without indSinc 1 is authorised here at once and its result is kept under
        ' the receipt, so consReciNFe never gets 105 (batch still being processed), as it can from
        ' the authority.
        Sequencia += 1
        Dim nRec As String = cUF.PadLeft(2, "0"c) & "0" & Sequencia.ToString("000000000000")
        Lotes(nRec) = New Lote With {.cUF = cUF, .tpAmb = tpAmb, .Protocolos = protocolos.ToString}
        Return inicio & Tag("cStat", "103") & Tag("xMotivo", "Lote recebido com sucesso") & Tag("cUF", cUF) & Tag("dhRecbto", Agora()) &
            "<infRec>" & Tag("nRec", nRec) & Tag("tMed", "1") & "</infRec></retEnviNFe>"
    End Function

    ''' <summary>Checks one note and gives its protNFe: 100 with a new protocol, or the rejection.</summary>
    Private Function Autorizar(ByVal elNFe As XmlElement) As String
        Dim inf As XmlElement = CType(elNFe.GetElementsByTagName("infNFe", NFE)(0), XmlElement)
        Dim ide As XmlElement = CType(inf.GetElementsByTagName("ide", NFE)(0), XmlElement)
        Dim emit As XmlElement = CType(inf.GetElementsByTagName("emit", NFE)(0), XmlElement)
        Dim chave As String = inf.GetAttribute("Id").Replace("NFe", "")
        Dim tpAmb As String = Campo(ide, "tpAmb")
        Dim cStat As String = "100", xMotivo As String = "Autorizado o uso da NF-e"
        Dim digVal As String = ""
        Dim erroAssinatura As String = ""

        If Not inf.GetAttribute("Id").StartsWith("NFe") OrElse Not ChaveValida(chave) Then
            cStat = "236" : xMotivo = "Rejeição: Chave de Acesso com dígito verificador inválido"
        ElseIf chave.Substring(0, 2) <> Campo(ide, "cUF").PadLeft(2, "0"c) OrElse chave.Substring(6, 14) <> Campo(emit, "CNPJ") OrElse
               chave.Substring(20, 2) <> Campo(ide, "mod") OrElse CLng(chave.Substring(22, 3)) <> Val(Campo(ide, "serie")) OrElse
               CLng(chave.Substring(25, 9)) <> Val(Campo(ide, "nNF")) OrElse chave.Substring(34, 1) <> Campo(ide, "tpEmis") OrElse
               chave.Substring(35, 8) <> Campo(ide, "cNF").PadLeft(8, "0"c) OrElse chave.Substring(43, 1) <> Campo(ide, "cDV") Then
            cStat = "502" : xMotivo = "Rejeição: Erro na Chave de Acesso - Campo Id não corresponde à concatenação dos campos correspondentes"
        Else
            erroAssinatura = ConferirAssinatura(elNFe, digVal)
            If erroAssinatura <> "" Then
                cStat = erroAssinatura.Substring(0, 3) : xMotivo = erroAssinatura.Substring(4)
            ElseIf Notas.ContainsKey(chave) Then
                cStat = "204" : xMotivo = "Rejeição: Duplicidade de NF-e [nProt:" & Notas(chave).nProt & "]"
            ElseIf NumeroInutilizado(chave.Substring(6, 14), chave.Substring(20, 2), CLng(chave.Substring(22, 3)), CLng(chave.Substring(25, 9))) Then
                cStat = "206" : xMotivo = "Rejeição: NF-e já está inutilizada na Base de dados da SEFAZ"
            End If
        End If

        Dim prot As New StringBuilder
        prot.Append("<protNFe versao=""4.00""><infProt>" & Tag("tpAmb", tpAmb) & Tag("verAplic", VERAPLIC) & Tag("chNFe", chave) & Tag("dhRecbto", Agora()))
        If cStat = "100" Then
            Dim nota As New Nota With {.Chave = chave, .nProt = NovoProtocolo(chave.Substring(0, 2)), .tpAmb = tpAmb, .CNPJ = chave.Substring(6, 14),
                                       .Modelo = chave.Substring(20, 2), .Serie = CLng(chave.Substring(22, 3)), .Numero = CLng(chave.Substring(25, 9))}
            prot.Append(Tag("nProt", nota.nProt) & Tag("digVal", digVal))
            prot.Append(Tag("cStat", cStat) & Tag("xMotivo", xMotivo) & "</infProt></protNFe>")
            nota.Protocolo = prot.ToString
            Notas(chave) = nota
        Else
            prot.Append(Tag("cStat", cStat) & Tag("xMotivo", xMotivo) & "</infProt></protNFe>")
        End If
        Return prot.ToString
    End Function

    Private Function RetAutorizacao(ByVal cons As XmlElement) As String
        Dim nRec As String = Campo(cons, "nRec")
        Dim inicio As String = "<retConsReciNFe xmlns=""" & NFE & """ versao=""4.00"">" & Tag("tpAmb", Campo(cons, "tpAmb")) & Tag("verAplic", VERAPLIC) & Tag("nRec", nRec)
        If Not Lotes.ContainsKey(nRec) Then
            Return inicio & Tag("cStat", "106") & Tag("xMotivo", "Lote não localizado") & Tag("cUF", Left(nRec, 2)) & Tag("dhRecbto", Agora()) & "</retConsReciNFe>"
        End If
        Dim l As Lote = Lotes(nRec)
        Return inicio & Tag("cStat", "104") & Tag("xMotivo", "Lote processado") & Tag("cUF", l.cUF) & Tag("dhRecbto", Agora()) & l.Protocolos & "</retConsReciNFe>"
    End Function

    Private Function Consulta(ByVal cons As XmlElement) As String
        Dim chave As String = Campo(cons, "chNFe")
        Dim cStat As String, xMotivo As String, protocolo As String = ""
        If Not ChaveValida(chave) Then
            cStat = "236" : xMotivo = "Rejeição: Chave de Acesso com dígito verificador inválido"
        ElseIf Not Notas.ContainsKey(chave) Then
            cStat = "217" : xMotivo = "Rejeição: NF-e não consta na base de dados da SEFAZ"
        ElseIf Notas(chave).Cancelada Then
            ' For a cancelled note the authority also returns the cancellation event; this reply
            ' carries only the authorisation protocol.
            cStat = "101" : xMotivo = "Cancelamento de NF-e homologado" : protocolo = Notas(chave).Protocolo
        Else
            cStat = "100" : xMotivo = "Autorizado o uso da NF-e" : protocolo = Notas(chave).Protocolo
        End If
        Return "<retConsSitNFe xmlns=""" & NFE & """ versao=""4.00"">" & Tag("tpAmb", Campo(cons, "tpAmb")) & Tag("verAplic", VERAPLIC) &
            Tag("cStat", cStat) & Tag("xMotivo", xMotivo) & Tag("cUF", Left(chave, 2)) & Tag("dhRecbto", Agora()) & Tag("chNFe", chave) &
            protocolo & "</retConsSitNFe>"
    End Function

    Private Function Evento(ByVal env As XmlElement) As String
        Dim eventos As XmlNodeList = env.GetElementsByTagName("evento", NFE)
        Dim retornos As New StringBuilder
        Dim cOrgao As String = "", tpAmb As String = ""
        For Each ev As XmlElement In eventos
            Dim inf As XmlElement = CType(ev.GetElementsByTagName("infEvento", NFE)(0), XmlElement)
            Dim chave As String = Campo(inf, "chNFe")
            cOrgao = Campo(inf, "cOrgao") : tpAmb = Campo(inf, "tpAmb")
            Dim cStat As String = "135", xMotivo As String = "Evento registrado e vinculado a NF-e", nProt As String = ""
            Dim digVal As String = ""
            Dim erroAssinatura As String = ConferirAssinatura(ev, digVal)
            If erroAssinatura <> "" Then
                cStat = erroAssinatura.Substring(0, 3) : xMotivo = erroAssinatura.Substring(4)
            ElseIf Campo(inf, "tpEvento") <> "110111" Then
                cStat = "490" : xMotivo = "Rejeição: Tipo de evento não atendido"
            ElseIf Not ChaveValida(chave) Then
                cStat = "236" : xMotivo = "Rejeição: Chave de Acesso com dígito verificador inválido"
            ElseIf Not Notas.ContainsKey(chave) Then
                cStat = "217" : xMotivo = "Rejeição: NF-e não consta na base de dados da SEFAZ"
            ElseIf Notas(chave).Cancelada Then
                cStat = "573" : xMotivo = "Rejeição: Duplicidade de Evento"
            ElseIf Campo(inf, "nProt") <> Notas(chave).nProt Then
                cStat = "222" : xMotivo = "Rejeição: Protocolo de Autorização de Uso difere do cadastrado"
            Else
                nProt = NovoProtocolo(Left(chave, 2))
                Notas(chave).Cancelada = True
            End If
            retornos.Append("<retEvento versao=""1.00""><infEvento>" & Tag("tpAmb", tpAmb) & Tag("verAplic", VERAPLIC) & Tag("cOrgao", cOrgao) &
                Tag("cStat", cStat) & Tag("xMotivo", xMotivo) & Tag("chNFe", chave) & Tag("tpEvento", Campo(inf, "tpEvento")) &
                Tag("xEvento", "Cancelamento") & Tag("nSeqEvento", Campo(inf, "nSeqEvento")) & Tag("dhRegEvento", Agora()) &
                IIf(nProt <> "", Tag("nProt", nProt), "") & "</infEvento></retEvento>")
        Next
        If eventos.Count = 0 Then
            Return "<retEnvEvento xmlns=""" & NFE & """ versao=""1.00"">" & Tag("idLote", Campo(env, "idLote")) & Tag("tpAmb", "2") & Tag("verAplic", VERAPLIC) &
                Tag("cOrgao", "") & Tag("cStat", "225") & Tag("xMotivo", "Rejeição: Falha no Schema XML do lote") & "</retEnvEvento>"
        End If
        Return "<retEnvEvento xmlns=""" & NFE & """ versao=""1.00"">" & Tag("idLote", Campo(env, "idLote")) & Tag("tpAmb", tpAmb) & Tag("verAplic", VERAPLIC) &
            Tag("cOrgao", cOrgao) & Tag("cStat", "128") & Tag("xMotivo", "Lote de Evento Processado") & retornos.ToString & "</retEnvEvento>"
    End Function

    Private Function Inutilizacao(ByVal inut As XmlElement) As String
        Dim inf As XmlElement = CType(inut.GetElementsByTagName("infInut", NFE)(0), XmlElement)
        Dim CNPJ As String = Campo(inf, "CNPJ"), modelo As String = Campo(inf, "mod")
        Dim serie As Long = Val(Campo(inf, "serie")), ini As Long = Val(Campo(inf, "nNFIni")), fin As Long = Val(Campo(inf, "nNFFin"))
        Dim cStat As String = "102", xMotivo As String = "Inutilização de número homologado", nProt As String = ""
        Dim digVal As String = ""
        Dim erroAssinatura As String = ConferirAssinatura(inut, digVal)
        If erroAssinatura <> "" Then
            cStat = erroAssinatura.Substring(0, 3) : xMotivo = erroAssinatura.Substring(4)
        ElseIf ini > fin Then
            cStat = "224" : xMotivo = "Rejeição: A faixa inicial é maior que a faixa final"
        ElseIf NumeroUsado(CNPJ, modelo, serie, ini, fin) Then
            cStat = "241" : xMotivo = "Rejeição: Um número da faixa já foi utilizado"
        ElseIf FaixaInutilizada(CNPJ, modelo, serie, ini, fin) Then
            cStat = "256" : xMotivo = "Rejeição: Uma NF-e da faixa já está inutilizada na Base de dados da SEFAZ"
        Else
            nProt = NovoProtocolo(Campo(inf, "cUF"))
            Inutilizadas.Add(New String() {CNPJ, modelo, CStr(serie), CStr(ini), CStr(fin)})
        End If
        Return "<retInutNFe xmlns=""" & NFE & """ versao=""4.00""><infInut" & IIf(nProt <> "", " Id=""ID" & nProt & """", "") & ">" &
            Tag("tpAmb", Campo(inf, "tpAmb")) & Tag("verAplic", VERAPLIC) & Tag("cStat", cStat) & Tag("xMotivo", xMotivo) & Tag("cUF", Campo(inf, "cUF")) &
            Tag("ano", Campo(inf, "ano")) & Tag("CNPJ", CNPJ) & Tag("mod", modelo) & Tag("serie", CStr(serie)) & Tag("nNFIni", CStr(ini)) &
            Tag("nNFFin", CStr(fin)) & Tag("dhRecbto", Agora()) & IIf(nProt <> "", Tag("nProt", nProt), "") & "</infInut></retInutNFe>"
    End Function

    ' ---------------------------------------------------------------- regras

    ''' <summary>44 digits whose last is the modulo 11 check digit of the first 43 (weights 2 to 9 from the right; remainders 0 and 1 give 0).</summary>
    Public Shared Function ChaveValida(ByVal Chave As String) As Boolean
        If Chave Is Nothing OrElse Chave.Length <> 44 Then Return False
        For Each c As Char In Chave
            If Not Char.IsDigit(c) Then Return False
        Next
        Dim soma As Integer = 0, peso As Integer = 2
        For i As Integer = 42 To 0 Step -1
            soma += (AscW(Chave(i)) - 48) * peso
            peso = IIf(peso = 9, 2, peso + 1)
        Next
        Dim resto As Integer = soma Mod 11
        Dim dv As Integer = IIf(resto < 2, 0, 11 - resto)
        Return dv = AscW(Chave(43)) - 48
    End Function

    ''' <summary>
    ''' "" when the element carries a valid RSA-SHA1 signature; otherwise "code reason". digVal gets
    ''' the signed digest.
    ''' </summary>
    Private Function ConferirAssinatura(ByVal Elemento As XmlElement, ByRef digVal As String) As String
        Dim doc As New XmlDocument
        doc.PreserveWhitespace = True
        doc.LoadXml(Elemento.OuterXml)
        Dim assinaturas As XmlNodeList = doc.GetElementsByTagName("Signature", SignedXml.XmlDsigNamespaceUrl)
        If assinaturas.Count = 0 Then Return "225 Rejeição: Falha no Schema XML (assinatura ausente)"
        Try
            Dim sx As New SignedXml(doc)
            sx.LoadXml(CType(assinaturas(0), XmlElement))
            ' Only the signature method and the signature against the certificate it carries are
            ' checked; the authority also rejects a certificate that is expired, not issued under
            ' its chain or not the emitter's, and such a certificate passes here.
            If sx.SignatureMethod <> SignedXml.XmlDsigRSASHA1Url Then Return "298 Rejeição: Assinatura difere do padrão do Sistema"
            If Not sx.CheckSignature() Then Return "297 Rejeição: Assinatura difere do calculado"
            Dim dig As XmlNode = doc.GetElementsByTagName("DigestValue", SignedXml.XmlDsigNamespaceUrl)(0)
            If dig IsNot Nothing Then digVal = dig.InnerText
        Catch ex As Exception
            Return "297 Rejeição: Assinatura difere do calculado"
        End Try
        Return ""
    End Function

    Private Function NumeroUsado(ByVal CNPJ As String, ByVal Modelo As String, ByVal Serie As Long, ByVal Ini As Long, ByVal Fin As Long) As Boolean
        For Each n As Nota In Notas.Values
            If n.CNPJ = CNPJ AndAlso n.Modelo = Modelo AndAlso n.Serie = Serie AndAlso n.Numero >= Ini AndAlso n.Numero <= Fin Then Return True
        Next
        Return False
    End Function

    Private Function FaixaInutilizada(ByVal CNPJ As String, ByVal Modelo As String, ByVal Serie As Long, ByVal Ini As Long, ByVal Fin As Long) As Boolean
        For Each f As String() In Inutilizadas
            If f(0) = CNPJ AndAlso f(1) = Modelo AndAlso CLng(f(2)) = Serie AndAlso CLng(f(3)) <= Fin AndAlso CLng(f(4)) >= Ini Then Return True
        Next
        Return False
    End Function

    Private Function NumeroInutilizado(ByVal CNPJ As String, ByVal Modelo As String, ByVal Serie As Long, ByVal Numero As Long) As Boolean
        Return FaixaInutilizada(CNPJ, Modelo, Serie, Numero, Numero)
    End Function

    ''' <summary>15 digits: 1, the state code, the year and a sequence.</summary>
    Private Function NovoProtocolo(ByVal cUF As String) As String
        Sequencia += 1
        Return "1" & cUF.PadLeft(2, "0"c) & Now.ToString("yy") & Sequencia.ToString("0000000000")
    End Function

    Private Shared Function Agora() As String
        Return DateTimeOffset.Now.ToString("yyyy-MM-dd'T'HH:mm:sszzz")
    End Function

    ''' <summary>Text of the first element of that name under Pai, in the NF-e namespace; "" when there is none.</summary>
    Private Shared Function Campo(ByVal Pai As XmlElement, ByVal Nome As String) As String
        If Pai Is Nothing Then Return ""
        Dim no As XmlNode = Pai.GetElementsByTagName(Nome, NFE)(0)
        If no Is Nothing Then Return ""
        Return no.InnerText.Trim
    End Function

    Private Shared Function Tag(ByVal Nome As String, ByVal Valor As String) As String
        Return "<" & Nome & ">" & SecurityElement.Escape(Valor) & "</" & Nome & ">"
    End Function

End Class
