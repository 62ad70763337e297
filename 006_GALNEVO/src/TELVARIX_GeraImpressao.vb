' Builds the distribution XML of an authorised NF-e by placing the invoice's NFe element and its
' matching protNFe inside an nfeProc root, then saves it to a file. CriarXmlDistNFe stores the
' invoice key in _ChaveProt before calling SeparaProtocolo, which matches protocols against that
' field, so the key must be set first. The outcome goes to Retorno: cStat 100 with the built XML,
' or 999 with the exception message.
Imports System.IO
Imports System.Web.Services.Protocols
Imports System.Xml


<ComClass()>
Public Class TELVARIX_GeraImpressao
    Public _Retorno As TELVARIX_RETORNOGENERICO

    Private _ChaveProt As String = ""


    Public Property Retorno As TELVARIX_RETORNOGENERICO
        Get
            Return _Retorno
        End Get
        Set(ByVal value As TELVARIX_RETORNOGENERICO)
            _Retorno = value
        End Set
    End Property

    ''' <summary>
    ''' A blank GravarImpressao returns True with an empty Retorno and writes nothing, although the
    ''' invoice has already been loaded. The protocol is extracted before the Try, so a failure to
    ''' load it reaches the caller instead of setting cStat 999.
    ''' </summary>
    Public Function CriarXmlDistNFe(ByVal strArqNFe As String, ByVal strProtNfe As String, ByVal GravarImpressao As String,
                                    ByVal XMLStringProt As String, ByVal indSinc As Integer) As Boolean
        Dim SW2 As StreamWriter = Nothing
        Dim Nfe2 As New TELVARIX_LerXML
        Dim ret As Boolean
        Nfe2.Nfe(strArqNFe) 'Carrega o XML da Nota Fiscal

        ret = False
        Retorno = New TELVARIX_RETORNOGENERICO

        If Trim(GravarImpressao) = "" Then
            ret = True
            Return ret
        End If
        ' The folder must end in a backslash before the file name is appended, so saida becomes
        ' saida\.
        If Right(GravarImpressao, 1) <> "\" Then
            GravarImpressao = GravarImpressao & "\"
        End If
        Dim strProtRec As String
        ' Every occurrence of NFe is removed so the key can be compared with the plain chNFe text.
        _ChaveProt = Replace(Nfe2.ChaveNFe, "NFe", "")

        ' A non-blank XMLStringProt takes precedence, and the protocol file path is then ignored.
        If Trim(XMLStringProt) = "" Then
            strProtRec = SeparaProtocolo(strProtNfe, "", indSinc)
        Else
            strProtRec = SeparaProtocolo("", XMLStringProt, indSinc)
        End If
        Try

            Dim xmlDoc As New XmlDocument
            Dim node As XmlNode
            Dim xmlLista As XmlNodeList

            'inicio
            xmlDoc.Load(strArqNFe)

            ' processando os itens do XML
            xmlLista = xmlDoc.GetElementsByTagName("NFe")
            node = xmlLista(0)

            Dim xml As String = node.OuterXml
            ' With no protNFe found strProtRec is empty; no file is written and cStat 999 is
            ' returned.
            If Trim(strProtRec) = "" Then
                Throw New Exception("Protocolo de autorização da NF-e não encontrado.")
            End If
            ' The XML is built by string concatenation, so both elements are copied verbatim and
            ' versao is fixed at 4.00.
            xml = "<?xml version=""1.0"" encoding=""utf-8"" ?>" & "<nfeProc xmlns=""http://www.portalfiscal.inf.br/nfe"" versao=""4.00"">" & xml & strProtRec & "</nfeProc>"
            Dim ArqDest As String = GravarImpressao & Nfe2.ChaveNFe & "-procNFe.xml"
            'Cria o arquivo
            SW2 = File.CreateText(ArqDest)
            SW2.Write(xml)
            Retorno.ArqXml = xml
            Retorno.xMotivo = "XML de Impressão criado com sucesso!!"
            Retorno.cStat = "100"
            ret = True
        Catch ex As Exception
            Retorno.xMotivo = ex.Message
            Retorno.cStat = "999"
            ret = False
        Finally
            If SW2 IsNot Nothing Then
                SW2.Close()
            End If
            Nfe2 = Nothing
        End Try
        Return ret
    End Function
    ''' <summary>
    ''' indSinc 0 reads retConsReciNFe, any other value retEnviNFe. Returns "" with no protNFe
    ''' whose chNFe matches the invoice key.
    ''' </summary>
    Private Function SeparaProtocolo(ByVal strArqProRec As String, ByVal XMLString As String, ByVal indSinc As Integer) As String
        Dim xml As String = String.Empty
        Dim xmlDoc As New XmlDocument
        If XMLString.Trim = "" Then
            xmlDoc.Load(strArqProRec)
        Else
            xmlDoc.LoadXml(XMLString)
        End If

        Dim xmlLista As XmlNodeList
        If indSinc = 0 Then
            xmlLista = xmlDoc.GetElementsByTagName("retConsReciNFe")
        Else
            xmlLista = xmlDoc.GetElementsByTagName("retEnviNFe")
        End If

        ' The scan never stops early, so when several protNFe elements match the key, the last one
        ' found is returned.
        For Each node As XmlNode In xmlLista
            Dim elem As XmlElement = DirectCast(node, XmlElement)
            Dim xmlLista3 As XmlNodeList

            xmlLista3 = elem.GetElementsByTagName("protNFe")
            For Each node3 As XmlNode In xmlLista3
                Dim elem3 As XmlElement = DirectCast(node3, XmlElement)
                Dim listaCh As XmlNodeList = elem3.GetElementsByTagName("chNFe")
                If listaCh.Count > 0 AndAlso listaCh(0).InnerText.Trim = _ChaveProt Then
                    xml = elem3.OuterXml
                End If
            Next
        Next
        Return xml
    End Function
End Class
