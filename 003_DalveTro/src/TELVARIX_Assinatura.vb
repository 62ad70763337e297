' Signs an XML document with the selected X509 certificate and returns the signed text. Assinar
' loads the XML from a file or a string and requires the element named by strUri to appear exactly
' once. It then builds an enveloped RSA-SHA1 signature over that element's Id and appends it to
' the root. The result goes to vXMLStringAssinado and, optionally, to disk, while Retorno,
' replaced on each call, carries the outcome.
Imports System.Xml

<ComClass()>
Public Class TELVARIX_Assinatura

    'classes de retorno
    Private _Retorno As TELVARIX_RETORNOGENERICO

#Region "PROPRIEDADES"
    Public Property Retorno() As TELVARIX_RETORNOGENERICO
        Get
            Return _Retorno
        End Get
        Set(ByVal value As TELVARIX_RETORNOGENERICO)
            _Retorno = value
        End Set
    End Property
    Dim _vXMLStringAssinado As String
    Public Property vXMLStringAssinado() As String
        Get
            Return _vXMLStringAssinado
        End Get
        Set(ByVal value As String)
            _vXMLStringAssinado = value
        End Set
    End Property
#End Region

    Private XMLDoc As XmlDocument
    ''' <summary>
    ''' Returns True only after a new signature has been appended and stored; every other path ends
    ''' with the initial False.
    ''' </summary>
    Public Function Assinar(ByVal ArquivoXML_Assinar As String, ByVal strUri As String, ByVal PastaArqXML_Assinado As String, Optional ByVal xmlMontado As String = "") As Boolean
        Assinar = False
        'pega  o certificado digital
        _Retorno = New TELVARIX_RETORNOGENERICO
        _Retorno.cStat = 0
        ' Without a selected certificate nothing is read or signed; cStat stays 0 and only xMotivo
        ' explains the failure.
        If Not TELVARIX_Certificado.SelecionarCertificado("") Then
            _Retorno.xMotivo = "Você precisa selecionar o certificado digital para realizar a consulta de status."
        Else
            Dim oStreamReader As System.IO.StreamReader = Nothing
            Try
                Dim sXML As String = ""
                ' An empty or blank xmlMontado means the XML comes from the file at
                ' ArquivoXML_Assinar; any other text is signed directly and the file argument is
                ' not read.
                If xmlMontado.Trim = "" Then
                    '''''''''''''''''''''''''''''''''''''''''''''''''
                    'obtendo dados do arquivo XML no HD
                    oStreamReader = System.IO.File.OpenText(ArquivoXML_Assinar)
                    sXML = oStreamReader.ReadToEnd
                    oStreamReader.Close()
                    '''''''''''''''''''''''''''''''''''''''''''''''''
                Else
                    sXML = xmlMontado
                End If
                '''''''''''''''''''''''''''''''''''''''''''''''''
                'carregando o arquivo XML...
                Dim xmlDoc As New XmlDocument
                xmlDoc.PreserveWhitespace = False
                ' With no resolver, external DTDs or entities referenced by the document are not
                ' fetched while loading.
                xmlDoc.XmlResolver = Nothing
                xmlDoc.LoadXml(sXML)
                '''''''''''''''''''''''''''''''''''''''''''''''''
                Dim totAssinaturas As Integer = xmlDoc.GetElementsByTagName(strUri).Count
                If totAssinaturas = 0 Then
                    Throw New Exception("A tag de assinatura " + strUri.Trim() + " não existe no XML. (Código do Erro: 4)")
                ElseIf Not totAssinaturas = 1 Then
                    Throw New Exception("A tag de assinatura " + strUri.Trim() + " não é unica. (Código do Erro: 5)")
                End If

                ' If the document already contains any Signature element, signing is skipped and
                ' the function falls through to return False without setting a message.
                If xmlDoc.GetElementsByTagName("Signature").Count = 0 Then

                    '''''''''''''''''''''''''''''''''''''''''''''''''
                    'INICIO DO PROCESSO DE ASSINATURA DIGITAL DO ARQUIVO XML
                    'objetos
                    Dim signedXml As New Security.Cryptography.Xml.SignedXml(xmlDoc)
                    ' NF-e signatures are RSA-SHA1 with a SHA1 digest; since .NET 4.7.1 SignedXml defaults to SHA256.
                    signedXml.SignedInfo.SignatureMethod = Security.Cryptography.Xml.SignedXml.XmlDsigRSASHA1Url
                    'chave privada do certificado para assinar
                    signedXml.SigningKey = TELVARIX_Certificado.oCertificado.PrivateKey
                    'reference
                    Dim reference As New Security.Cryptography.Xml.Reference
                    reference.DigestMethod = Security.Cryptography.Xml.SignedXml.XmlDsigSHA1Url
                    'pegando o valor do atributo Id
                    Dim attributes As XmlAttributeCollection = xmlDoc.GetElementsByTagName(strUri).Item(0).Attributes
                    'percorrendo os atributos da tag que será assinada para pegar o atributo Id
                    For Each attr As XmlAttribute In attributes
                        If attr.Name = "Id" Then
                            reference.Uri = "#" + attr.InnerText
                        End If
                    Next

                    '' Adicionando o envelope.
                    Dim envelopedSignature As New Security.Cryptography.Xml.XmlDsigEnvelopedSignatureTransform()
                    ' Transforms run in the order they are added: first the enveloped-signature
                    ' transform, then C14N canonicalization of what remains.
                    reference.AddTransform(envelopedSignature)

                    Dim c14 As New Security.Cryptography.Xml.XmlDsigC14NTransform()
                    reference.AddTransform(c14)
                    signedXml.AddReference(reference)

                    ' Pega o keyinfo
                    Dim keyInfo As New Security.Cryptography.Xml.KeyInfo
                    keyInfo.AddClause(New Security.Cryptography.Xml.KeyInfoX509Data(TELVARIX_Certificado.oCertificado))

                    ' Add the KeyInfo object to the SignedXml object
                    signedXml.KeyInfo = keyInfo


                    signedXml.ComputeSignature()
                    Dim xmlDigitalSignature As XmlElement = signedXml.GetXml()
                    ' GetXml returns an element owned by another document, so ImportNode copies it
                    ' into xmlDoc before it is appended as the last child of the root, outside the
                    ' signed element.
                    xmlDoc.DocumentElement.AppendChild(xmlDoc.ImportNode(xmlDigitalSignature, True))
                    'FIM DO PROCESSO DE ASSINATURA DIGITAL DO ARQUIVO XML
                    '''''''''''''''''''''''''''''''''''''''''''''''''
                    Me.XMLDoc = New XmlDocument
                    Me.XMLDoc.PreserveWhitespace = False
                    Me.XMLDoc = xmlDoc
                    Me.vXMLStringAssinado = Me.XMLDoc.OuterXml
                    ' PastaArqXML_Assinado is a full file path and CreateText overwrites an
                    ' existing file; a blank value skips writing, so only vXMLStringAssinado holds
                    ' the result.
                    If PastaArqXML_Assinado.Trim <> "" Then
                        'gravando o arquivo XML assinado
                        Dim oStreamWriter As System.IO.StreamWriter = System.IO.File.CreateText(PastaArqXML_Assinado)
                        oStreamWriter.Write(Me.vXMLStringAssinado)
                        oStreamWriter.Close()
                        '''''''''''''''''''''''''''''''''''''''''''''''''
                    End If
                    Return True
                End If

            Catch ex As Exception
                ' cStat is set to 999 only when no earlier status was recorded, while xMotivo
                ' always ends up holding the exception message.
                If Retorno.cStat = 0 Then
                    Retorno.xMotivo = ex.Message
                    Retorno.cStat = "999"
                End If
                Retorno.xMotivo = ex.Message
            Finally
                oStreamReader = Nothing
            End Try
        End If
    End Function
    ''' <summary>
    ''' Signs a file in place by passing the same path as source and destination; the function's
    ''' Boolean result is discarded, so failures show only in Retorno.
    ''' </summary>
    Private Sub Assinar(ByVal strArqXMLAssinar As String, ByVal strUri As String)
        Try
            '''''''''''''''''''''''''''''''''''''''''''''''''
            'chama o método e grava a assinatura no próprio arquivo XML
            Assinar(strArqXMLAssinar, strUri, strArqXMLAssinar, "")
            '''''''''''''''''''''''''''''''''''''''''''''''''
        Catch ex As Exception
            '''''''''''''''''''''''''''''''''''''''''''''''''
            'gera exceção
            Throw ex
            '''''''''''''''''''''''''''''''''''''''''''''''''
        End Try
    End Sub
End Class
