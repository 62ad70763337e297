Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Xml
Imports System.Web.Services.Protocols

''' <summary>
''' Header of every tax-authority call: state code and layout version of the data sent.
''' </summary>
Public Class CabecalhoSefaz
    ''' <summary>
    ''' State code written as the header's cUF element; it is concatenated into the envelope as is,
    ''' without escaping.
    ''' </summary>
    Public Property cUF() As String
    ''' <summary>
    ''' Data layout version sent as versaoDados, for example "4.00" as set by TELVARIX_Inutiliza.
    ''' </summary>
    Public Property versaoDados() As String
End Class

''' <summary>
''' SOAP 1.2 client shared by the tax-authority web-service classes: the message goes inside
''' nfeDadosMsg, the header in nfeCabecMsg, and the reply is the XML inside the result element.
''' The request is made by the protocol's own GetWebRequest, so Url, Timeout, Proxy and
''' ClientCertificates apply as set by the callers. A SOAP fault is raised as SoapException.
''' </summary>
Public MustInherit Class ClienteSoapSefaz
    Inherits SoapHttpClientProtocol

    ''' <summary>
    ''' SOAP 1.2 envelope namespace, used both to write the envelope and to find Fault and Body in
    ''' the reply.
    ''' </summary>
    Private Const SOAP12 As String = "http://www.w3.org/2003/05/soap-envelope"

    ''' <summary>
    ''' Builds the envelope as text, posts it and returns the first element child of the first
    ''' element inside Body, which is the content of the result element. NamespaceWsdl is the
    ''' namespace of nfeCabecMsg and nfeDadosMsg and, together with Operacao, forms the action. If
    ''' Cabecalho is Nothing, no Header is sent.
    ''' </summary>
    Protected Function Chamar(ByVal NamespaceWsdl As String, ByVal Operacao As String, ByVal Cabecalho As CabecalhoSefaz, ByVal Dados As XmlNode) As XmlNode
        Dim conteudo As XmlNode = Dados
        ' An XmlDocument's OuterXml would include its XML declaration, which cannot sit inside the
        ' body, so only the root element is embedded.
        If TypeOf Dados Is XmlDocument Then conteudo = CType(Dados, XmlDocument).DocumentElement

        Dim envelope As New StringBuilder
        envelope.Append("<?xml version=""1.0"" encoding=""utf-8""?>")
        envelope.Append("<soap12:Envelope xmlns:soap12=""" & SOAP12 & """>")
        If Cabecalho IsNot Nothing Then
            envelope.Append("<soap12:Header><nfeCabecMsg xmlns=""" & NamespaceWsdl & """>")
            envelope.Append("<cUF>" & Cabecalho.cUF & "</cUF><versaoDados>" & Cabecalho.versaoDados & "</versaoDados>")
            envelope.Append("</nfeCabecMsg></soap12:Header>")
        End If
        envelope.Append("<soap12:Body><nfeDadosMsg xmlns=""" & NamespaceWsdl & """>")
        ' Inserted as markup, not as escaped text, so the note's elements become real children of
        ' nfeDadosMsg.
        envelope.Append(conteudo.OuterXml)
        envelope.Append("</nfeDadosMsg></soap12:Body></soap12:Envelope>")

        ' UTF8Encoding(False) writes no byte-order mark, so the bytes begin with the declaration
        ' that states utf-8.
        Dim bytes As Byte() = New UTF8Encoding(False).GetBytes(envelope.ToString)
        ' Url must be set to an absolute address before the call, because New Uri throws on a
        ' relative or missing value.
        Dim pedido As HttpWebRequest = CType(GetWebRequest(New Uri(Url)), HttpWebRequest)
        pedido.Method = "POST"
        ' SOAP 1.2 carries the action inside Content-Type, e.g. the namespace, then "/", then
        ' "nfeInutilizacaoNF" for the voiding call.
        pedido.ContentType = "application/soap+xml; charset=utf-8; action=""" & NamespaceWsdl & "/" & Operacao & """"
        pedido.ContentLength = bytes.Length
        ' The Using block closes the request stream before GetResponse, which completes the body
        ' that was sent.
        Using fluxo As Stream = pedido.GetRequestStream()
            fluxo.Write(bytes, 0, bytes.Length)
        End Using

        Dim resposta As WebResponse
        ' A WebException without a response, such as a timeout or a refused connection, is not
        ' caught and reaches the caller.
        Try
            resposta = pedido.GetResponse()
        Catch ex As WebException When ex.Response IsNot Nothing
            ' A SOAP fault comes back with HTTP status 500 and is read below.
            resposta = ex.Response
        End Try

        Dim doc As New XmlDocument
        ' With no resolver, the reply cannot make the parser fetch external DTDs or entities.
        doc.XmlResolver = Nothing
        Try
            Using fluxo As Stream = resposta.GetResponseStream()
                doc.Load(fluxo)
            End Using
        Finally
            ' The response is closed even when Load throws on a reply that is not well-formed XML.
            resposta.Close()
        End Try

        ' The fault is matched by the SOAP 1.2 namespace, and its whole trimmed text, code and
        ' reason run together, becomes the exception message.
        Dim falha As XmlNodeList = doc.GetElementsByTagName("Fault", SOAP12)
        If falha.Count > 0 Then
            Throw New SoapException(falha(0).InnerText.Trim, SoapException.ServerFaultCode)
        End If
        ' The reply must contain a SOAP 1.2 Body, otherwise corpo is Nothing and the loop below
        ' fails.
        Dim corpo As XmlNode = doc.GetElementsByTagName("Body", SOAP12)(0)
        ' Two levels are walked: first the response wrapper element, then its first element child.
        ' Whitespace and comment nodes are skipped at both levels, and a wrapper that has no
        ' element child is passed over.
        For Each resultado As XmlNode In corpo.ChildNodes
            If resultado.NodeType = XmlNodeType.Element Then
                For Each retorno As XmlNode In resultado.ChildNodes
                    If retorno.NodeType = XmlNodeType.Element Then Return retorno
                Next
            End If
        Next
        ' Reached when no element in Body has an element child, for example an empty result.
        Throw New SoapException("Resposta sem conteúdo", SoapException.ServerFaultCode)
    End Function
End Class

Namespace NfeAutorizacao
    ''' <summary>
    ''' Each namespace's header type adds nothing to CabecalhoSefaz and exists only to type that
    ''' client's nfeCabecMsgValue field.
    ''' </summary>
    Public Class nfeCabecMsg
        Inherits CabecalhoSefaz
    End Class
    ''' <summary>
    ''' The binding attribute is metadata only; the namespace actually sent is the literal passed to
    ''' Chamar.
    ''' </summary>
    <System.Web.Services.WebServiceBinding(Name:="NFeAutorizacao4Soap12", [Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NFeAutorizacao4")>
    Public Class NfeAutorizacao
        Inherits ClienteSoapSefaz
        ''' <summary>
        ''' Header sent with each call; if it is left Nothing, Chamar sends no Header element.
        ''' </summary>
        Public nfeCabecMsgValue As nfeCabecMsg
        ''' <summary>
        ''' Passes straight through to Chamar, and the operation name becomes the end of the SOAP
        ''' action.
        ''' </summary>
        Public Function nfeAutorizacaoLote(ByVal nfeDadosMsg As XmlNode) As XmlNode
            Return Chamar("http://www.portalfiscal.inf.br/nfe/wsdl/NFeAutorizacao4", "nfeAutorizacaoLote", nfeCabecMsgValue, nfeDadosMsg)
        End Function
    End Class
End Namespace

Namespace NfeAutorizacao3
    Public Class nfeCabecMsg
        Inherits CabecalhoSefaz
    End Class
    ''' <summary>
    ''' Same namespace and operation as NfeAutorizacao.NfeAutorizacao, so both classes send
    ''' identical requests.
    ''' </summary>
    <System.Web.Services.WebServiceBinding(Name:="NFeAutorizacao4Soap12", [Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NFeAutorizacao4")>
    Public Class NfeAutorizacao
        Inherits ClienteSoapSefaz
        Public nfeCabecMsgValue As nfeCabecMsg
        Public Function nfeAutorizacaoLote(ByVal nfeDadosMsg As XmlNode) As XmlNode
            Return Chamar("http://www.portalfiscal.inf.br/nfe/wsdl/NFeAutorizacao4", "nfeAutorizacaoLote", nfeCabecMsgValue, nfeDadosMsg)
        End Function
    End Class
End Namespace

Namespace NfeRetAutorizacao
    Public Class nfeCabecMsg
        Inherits CabecalhoSefaz
    End Class
    <System.Web.Services.WebServiceBinding(Name:="NFeRetAutorizacao4Soap12", [Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NFeRetAutorizacao4")>
    Public Class NfeRetAutorizacao
        Inherits ClienteSoapSefaz
        Public nfeCabecMsgValue As nfeCabecMsg
        Public Function nfeRetAutorizacaoLote(ByVal nfeDadosMsg As XmlNode) As XmlNode
            Return Chamar("http://www.portalfiscal.inf.br/nfe/wsdl/NFeRetAutorizacao4", "nfeRetAutorizacaoLote", nfeCabecMsgValue, nfeDadosMsg)
        End Function
    End Class
End Namespace

Namespace NfeRetAutorizacao3
    Public Class nfeCabecMsg
        Inherits CabecalhoSefaz
    End Class
    <System.Web.Services.WebServiceBinding(Name:="NFeRetAutorizacao4Soap12", [Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NFeRetAutorizacao4")>
    Public Class NfeRetAutorizacao
        Inherits ClienteSoapSefaz
        Public nfeCabecMsgValue As nfeCabecMsg
        Public Function nfeRetAutorizacao(ByVal nfeDadosMsg As XmlNode) As XmlNode
            ' Sends the "nfeRetAutorizacaoLote" action, exactly as
            ' NfeRetAutorizacao.nfeRetAutorizacaoLote does.
            Return Chamar("http://www.portalfiscal.inf.br/nfe/wsdl/NFeRetAutorizacao4", "nfeRetAutorizacaoLote", nfeCabecMsgValue, nfeDadosMsg)
        End Function
    End Class
End Namespace

Namespace RecepcaoEvento
    Public Class nfeCabecMsg
        Inherits CabecalhoSefaz
    End Class
    <System.Web.Services.WebServiceBinding(Name:="NFeRecepcaoEvento4Soap12", [Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NFeRecepcaoEvento4")>
    Public Class NfeRecepcaoEvento
        Inherits ClienteSoapSefaz
        Public nfeCabecMsgValue As nfeCabecMsg
        Public Function nfeRecepcaoEvento(ByVal nfeDadosMsg As XmlNode) As XmlNode
            ' Sends event batches under the reception-event namespace and operation.
            Return Chamar("http://www.portalfiscal.inf.br/nfe/wsdl/NFeRecepcaoEvento4", "nfeRecepcaoEvento", nfeCabecMsgValue, nfeDadosMsg)
        End Function
    End Class
End Namespace

Namespace ConsultaChaveNFe
    Public Class nfeCabecMsg
        Inherits CabecalhoSefaz
    End Class
    <System.Web.Services.WebServiceBinding(Name:="NFeConsultaProtocolo4Soap12", [Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NFeConsultaProtocolo4")>
    Public Class NfeConsulta2
        Inherits ClienteSoapSefaz
        Public nfeCabecMsgValue As nfeCabecMsg
        Public Function nfeConsultaNF2(ByVal nfeDadosMsg As XmlNode) As XmlNode
            ' Protocol query; NfeConsulta3.nfeConsultaNF below sends the same namespace and
            ' action.
            Return Chamar("http://www.portalfiscal.inf.br/nfe/wsdl/NFeConsultaProtocolo4", "nfeConsultaNF", nfeCabecMsgValue, nfeDadosMsg)
        End Function
    End Class
End Namespace

Namespace ConsultaChaveNFe3
    Public Class nfeCabecMsg
        Inherits CabecalhoSefaz
    End Class
    <System.Web.Services.WebServiceBinding(Name:="NFeConsultaProtocolo4Soap12", [Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NFeConsultaProtocolo4")>
    Public Class NfeConsulta3
        Inherits ClienteSoapSefaz
        Public nfeCabecMsgValue As nfeCabecMsg
        Public Function nfeConsultaNF(ByVal nfeDadosMsg As XmlNode) As XmlNode
            Return Chamar("http://www.portalfiscal.inf.br/nfe/wsdl/NFeConsultaProtocolo4", "nfeConsultaNF", nfeCabecMsgValue, nfeDadosMsg)
        End Function
    End Class
End Namespace

Namespace ConsultaCadastro
    Public Class nfeCabecMsg
        Inherits CabecalhoSefaz
    End Class
    <System.Web.Services.WebServiceBinding(Name:="CadConsultaCadastro4Soap12", [Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/CadConsultaCadastro4")>
    Public Class CadConsultaCadastro2
        Inherits ClienteSoapSefaz
        Public nfeCabecMsgValue As nfeCabecMsg
        Public Function consultaCadastro2(ByVal nfeDadosMsg As XmlNode) As XmlNode
            ' The "consultaCadastro" action; ConsultaCadastro3 repeats this client unchanged.
            Return Chamar("http://www.portalfiscal.inf.br/nfe/wsdl/CadConsultaCadastro4", "consultaCadastro", nfeCabecMsgValue, nfeDadosMsg)
        End Function
    End Class
End Namespace

Namespace ConsultaCadastro3
    Public Class nfeCabecMsg
        Inherits CabecalhoSefaz
    End Class
    <System.Web.Services.WebServiceBinding(Name:="CadConsultaCadastro4Soap12", [Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/CadConsultaCadastro4")>
    Public Class CadConsultaCadastro2
        Inherits ClienteSoapSefaz
        Public nfeCabecMsgValue As nfeCabecMsg
        Public Function consultaCadastro2(ByVal nfeDadosMsg As XmlNode) As XmlNode
            Return Chamar("http://www.portalfiscal.inf.br/nfe/wsdl/CadConsultaCadastro4", "consultaCadastro", nfeCabecMsgValue, nfeDadosMsg)
        End Function
    End Class
End Namespace

Namespace DownloadNFe
    Public Class nfeCabecMsg
        Inherits CabecalhoSefaz
    End Class
    <System.Web.Services.WebServiceBinding(Name:="NfeDownloadNFSoap12", [Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NfeDownloadNF")>
    Public Class NfeDownloadNF
        Inherits ClienteSoapSefaz
        Public nfeCabecMsgValue As nfeCabecMsg
        Public Function nfeDownloadNF(ByVal nfeDadosMsg As XmlNode) As XmlNode
            Return Chamar("http://www.portalfiscal.inf.br/nfe/wsdl/NfeDownloadNF", "nfeDownloadNF", nfeCabecMsgValue, nfeDadosMsg)
        End Function
    End Class
End Namespace

Namespace NfeStatusServico
    Public Class nfeCabecMsg
        Inherits CabecalhoSefaz
    End Class
    <System.Web.Services.WebServiceBinding(Name:="NFeStatusServico4Soap12", [Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NFeStatusServico4")>
    Public Class NfeStatusServico2
        Inherits ClienteSoapSefaz
        Public nfeCabecMsgValue As nfeCabecMsg
        Public Function nfeStatusServicoNF2(ByVal nfeDadosMsg As XmlNode) As XmlNode
            ' Status query; the callers' XML goes in nfeDadosMsg unchanged.
            Return Chamar("http://www.portalfiscal.inf.br/nfe/wsdl/NFeStatusServico4", "nfeStatusServicoNF", nfeCabecMsgValue, nfeDadosMsg)
        End Function
    End Class
End Namespace

Namespace NfeInutilizacao
    Public Class nfeCabecMsg
        Inherits CabecalhoSefaz
    End Class
    <System.Web.Services.WebServiceBinding(Name:="NFeInutilizacao4Soap12", [Namespace]:="http://www.portalfiscal.inf.br/nfe/wsdl/NFeInutilizacao4")>
    Public Class NfeInutilizacao2
        Inherits ClienteSoapSefaz
        Public nfeCabecMsgValue As nfeCabecMsg
        Public Function nfeInutilizacaoNF2(ByVal nfeDadosMsg As XmlNode) As XmlNode
            ' Used by TELVARIX_Inutiliza, which passes the signed inutNFe document.
            Return Chamar("http://www.portalfiscal.inf.br/nfe/wsdl/NFeInutilizacao4", "nfeInutilizacaoNF", nfeCabecMsgValue, nfeDadosMsg)
        End Function
    End Class
End Namespace
