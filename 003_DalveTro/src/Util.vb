' Turns the XML replies of the NF-e web services into flat result objects, and adds small helpers
' for files, streams, state codes and decimal places. RetornoRecepcao, RetornoEvento,
' RetornoConsulta and RetornoRetRecepcao load the whole reply with StringTOXml and look elements
' up by tag name. Once parsing has succeeded, they turn any failure into cStat "999" with the
' exception message in xMotivo. LerReciboConsulta, RetornoStatus and RetornoInutiliza instead pass
' the text through StringXmlToStream into a forward-only XmlTextReader, and their exceptions reach
' the caller. CriarXmlAutorizado reads a signed event file, gets the reply fragment from
' SeparaProtocolo, and writes both into one procEventoNFe file. All members are Shared and keep no
' state between calls.
Imports System
Imports System.IO
Imports System.Xml
Imports System.Xml.Schema
Imports System.Xml.XPath

''' <summary>
''' Every member is Shared, so callers never create an instance. ComVisible(False) keeps the class
''' out of COM type exports.
''' </summary>
<System.Runtime.InteropServices.ComVisible(False)> Public Class Util

    ''' <summary>
    ''' Each environment has two names with the same value, so Amb_Producao equals Producao and
    ''' Amb_Homologacao equals Homologacao. Enum.ToString on 1 or 2 may return either name.
    ''' </summary>
    Public Enum eAmbiente
        Amb_Producao = 1
        Amb_Homologacao = 2
        Producao = 1
        Homologacao = 2
    End Enum

    ''' <summary>
    ''' NORMAL, teNormal and tpEmis_Normal are all 1, so comparisons treat them alike, but
    ''' formatting by name cannot tell them apart.
    ''' </summary>
    Public Enum TipoEmissao
        NORMAL = 1 'Emissão normal (não em contingência)
        SVC_AN = 6 'Contingência SVC (Sefaz Virtual de Contingência) - Ambiente Nacional
        SVC_RS = 7 'Contingência SVC (Sefaz Virtual de Contingência) - Rio Grande do Sul
        teNormal = 1
        tpEmis_Normal = 1
    End Enum

    ''' <summary>
    ''' Four distinct values with no aliases, unlike the two enums above.
    ''' </summary>
    Public Enum eLote
        LoteNFe = 1
        LoteCCe = 2
        LoteCan = 3
        LoteManif = 4
    End Enum

    ''' <summary>
    ''' Parses the text in memory with LoadXml. Malformed text throws XmlException, and the Retorno
    ''' callers below receive it before they enter their Try blocks.
    ''' </summary>
    Public Shared Function StringTOXml(ByVal strXml As String) As XmlDocument
        Dim doc As XmlDocument = New XmlDocument
        doc.LoadXml(strXml)
        Return doc
    End Function

    ''' <summary>
    ''' Returns the whole file as one string, decoded as UTF-8 by File.OpenText. Both Catch blocks
    ''' rethrow, so a missing or unreadable file reaches the caller, and the Finally closes the
    ''' reader on every path.
    ''' </summary>
    Public Shared Function XmlToString(ByVal parNomeArquivo As String) As String

        XmlToString = String.Empty
        Dim sr As StreamReader = Nothing

        Try
            sr = File.OpenText(parNomeArquivo)
            XmlToString = sr.ReadToEnd()
        Catch exIO As IOException
            Throw exIO
        Catch bigE As Exception
            Throw bigE
        Finally
            If sr IsNot Nothing Then
                sr.Close()
            End If
        End Try

    End Function

    ''' <summary>
    ''' Null input throws at strXml.Length before any encoding happens.
    ''' </summary>
    Public Shared Function StringXmlToStream(ByVal strXml As String) As MemoryStream

        Dim byteArray(strXml.Length - 1) As Byte
        Dim UTF8 As New System.Text.UTF8Encoding(False)
        ' GetBytes returns a new array of the exact encoded size, which replaces the array sized
        ' by character count. For example, "<a>ã</a>" is 8 characters but 9 bytes, so the presized
        ' array never limits the output.
        byteArray = UTF8.GetBytes(strXml)
        Dim strm As New MemoryStream(byteArray)
        ' The readers in LerReciboConsulta, RetornoStatus and RetornoInutiliza consume the stream
        ' from this position, the first byte.
        strm.Seek(0, SeekOrigin.Begin)

        Return strm

    End Function

    Public Shared Function RetornoRecepcao(ByVal XML As String) As TELVARIX_RETORNORECEPCAO

        Dim doc As New XmlDocument()
        Dim result As New TELVARIX_RETORNORECEPCAO

        ' StringTOXml runs outside the Try, so malformed XML escapes as an exception instead of
        ' becoming cStat "999".
        doc = StringTOXml(XML)
        Dim nodeList As XmlNodeList

        Try
            ' GetElementsByTagName searches the whole document by qualified name, and each pass
            ' overwrites the result, so the last retEnviNFe wins. Inside it, (0) is the first
            ' descendant with that name in document order, or Nothing when there is none.
            nodeList = doc.GetElementsByTagName("retEnviNFe")
            For Each element As XmlElement In nodeList
                ' xMotivo and cStat have no presence check. If either is missing, (0) is Nothing
                ' and .InnerText throws. The Catch then reports "999" and keeps the fields already
                ' filled.
                result.xMotivo = element.GetElementsByTagName("xMotivo")(0).InnerText
                result.cStat = element.GetElementsByTagName("cStat")(0).InnerText
                If Not element.GetElementsByTagName("dhRecbto")(0) Is Nothing Then
                    result.dhRecbto = element.GetElementsByTagName("dhRecbto")(0).InnerText
                End If
                If Not element.GetElementsByTagName("tpAmb")(0) Is Nothing Then
                    result.tpAmb = element.GetElementsByTagName("tpAmb")(0).InnerText
                End If
                If Not element.GetElementsByTagName("verAplic")(0) Is Nothing Then
                    result.verAplic = element.GetElementsByTagName("verAplic")(0).InnerText
                End If
                If Not element.GetElementsByTagName("cUF")(0) Is Nothing Then
                    result.cUF = element.GetElementsByTagName("cUF")(0).InnerText
                End If
            Next

            ' infRec is searched from the document root, not only inside retEnviNFe. If the reply
            ' has none, nRec and tMed stay untouched.
            nodeList = doc.GetElementsByTagName("infRec")
            For Each element As XmlElement In nodeList
                If Not element.GetElementsByTagName("nRec")(0) Is Nothing Then
                    result.nRec = element.GetElementsByTagName("nRec")(0).InnerText
                End If

                If Not element.GetElementsByTagName("tMed")(0) Is Nothing Then
                    result.tMed = element.GetElementsByTagName("tMed")(0).InnerText
                End If
            Next

        Catch bigE As Exception
            ' Only xMotivo and cStat are overwritten here. Values read before the failure stay in
            ' the result, so callers should test cStat for "999" first.
            result.xMotivo = bigE.Message
            result.cStat = "999"

        Finally
            ' Clearing these locals does not affect the object being returned.
            doc = Nothing
            nodeList = Nothing
        End Try

        Return result

    End Function

    ''' <summary>
    ''' Reads an event reply in two passes. The retEvento elements are read first, and the
    ''' retEnvEvento wrapper is read only when the first pass left cStat blank.
    ''' </summary>
    Public Shared Function RetornoEvento(ByVal XML As String) As TELVARIX_RETORNOEVENTO

        Dim doc As XmlDocument = New XmlDocument
        Dim result As New TELVARIX_RETORNOEVENTO
        Dim nodeList As XmlNodeList

        doc = StringTOXml(XML)

        Try

            ' Every field here is optional, and each retEvento overwrites the previous one, so the
            ' values of the last retEvento remain.
            nodeList = doc.GetElementsByTagName("retEvento")
            For Each element As XmlElement In nodeList
                If Not element.GetElementsByTagName("xMotivo")(0) Is Nothing Then
                    result.xMotivo = element.GetElementsByTagName("xMotivo")(0).InnerText
                End If
                If Not element.GetElementsByTagName("cStat")(0) Is Nothing Then
                    result.cStat = element.GetElementsByTagName("cStat")(0).InnerText
                End If
                If Not element.GetElementsByTagName("chNFe")(0) Is Nothing Then
                    result.chNFe = element.GetElementsByTagName("chNFe")(0).InnerText
                End If
                If Not element.GetElementsByTagName("tpAmb")(0) Is Nothing Then
                    result.tpAmb = element.GetElementsByTagName("tpAmb")(0).InnerText
                End If
                If Not element.GetElementsByTagName("verAplic")(0) Is Nothing Then
                    result.verAplic = element.GetElementsByTagName("verAplic")(0).InnerText
                End If
                If Not element.GetElementsByTagName("cUF")(0) Is Nothing Then
                    result.cUF = element.GetElementsByTagName("cUF")(0).InnerText
                End If
                If Not element.GetElementsByTagName("tpEvento")(0) Is Nothing Then
                    result.tpEvento = element.GetElementsByTagName("tpEvento")(0).InnerText
                End If
                If Not element.GetElementsByTagName("xEvento")(0) Is Nothing Then
                    result.xEvento = element.GetElementsByTagName("xEvento")(0).InnerText
                End If
                If Not element.GetElementsByTagName("nSeqEvento")(0) Is Nothing Then
                    result.nSeqEvento = element.GetElementsByTagName("nSeqEvento")(0).InnerText
                End If
                If Not element.GetElementsByTagName("CNPJDest")(0) Is Nothing Then
                    result.CNPJDest = element.GetElementsByTagName("CNPJDest")(0).InnerText
                End If
                If Not element.GetElementsByTagName("emailDest")(0) Is Nothing Then
                    result.emailDest = element.GetElementsByTagName("emailDest")(0).InnerText
                End If
                If Not element.GetElementsByTagName("dhRegEvento")(0) Is Nothing Then
                    result.dhRegEvento = element.GetElementsByTagName("dhRegEvento")(0).InnerText
                End If
                If Not element.GetElementsByTagName("nProt")(0) Is Nothing Then
                    result.nProt = element.GetElementsByTagName("nProt")(0).InnerText
                End If
            Next

            ' If cStat is still Nothing at this point, Trim throws and the Catch returns "999". An
            ' empty or whitespace cStat triggers the fallback pass.
            If result.cStat.Trim = "" Then

                ' On the wrapper, each (0) lookup takes the first descendant with that name, which
                ' can sit inside a nested element when the wrapper has no field of its own.
                nodeList = doc.GetElementsByTagName("retEnvEvento")
                For Each element As XmlElement In nodeList
                    If Not element.GetElementsByTagName("xMotivo")(0) Is Nothing Then
                        result.xMotivo = element.GetElementsByTagName("xMotivo")(0).InnerText
                    End If
                    If Not element.GetElementsByTagName("cStat")(0) Is Nothing Then
                        result.cStat = element.GetElementsByTagName("cStat")(0).InnerText
                    End If
                    If Not element.GetElementsByTagName("chNFe")(0) Is Nothing Then
                        result.chNFe = element.GetElementsByTagName("chNFe")(0).InnerText
                    End If
                    If Not element.GetElementsByTagName("tpAmb")(0) Is Nothing Then
                        result.tpAmb = element.GetElementsByTagName("tpAmb")(0).InnerText
                    End If
                    If Not element.GetElementsByTagName("verAplic")(0) Is Nothing Then
                        result.verAplic = element.GetElementsByTagName("verAplic")(0).InnerText
                    End If
                    If Not element.GetElementsByTagName("cUF")(0) Is Nothing Then
                        result.cUF = element.GetElementsByTagName("cUF")(0).InnerText
                    End If
                    If Not element.GetElementsByTagName("tpEvento")(0) Is Nothing Then
                        result.tpEvento = element.GetElementsByTagName("tpEvento")(0).InnerText
                    End If
                    If Not element.GetElementsByTagName("xEvento")(0) Is Nothing Then
                        result.xEvento = element.GetElementsByTagName("xEvento")(0).InnerText
                    End If
                    If Not element.GetElementsByTagName("nSeqEvento")(0) Is Nothing Then
                        result.nSeqEvento = element.GetElementsByTagName("nSeqEvento")(0).InnerText
                    End If
                    If Not element.GetElementsByTagName("CNPJDest")(0) Is Nothing Then
                        result.CNPJDest = element.GetElementsByTagName("CNPJDest")(0).InnerText
                    End If
                    If Not element.GetElementsByTagName("emailDest")(0) Is Nothing Then
                        result.emailDest = element.GetElementsByTagName("emailDest")(0).InnerText
                    End If
                    If Not element.GetElementsByTagName("dhRegEvento")(0) Is Nothing Then
                        result.dhRegEvento = element.GetElementsByTagName("dhRegEvento")(0).InnerText
                    End If
                    If Not element.GetElementsByTagName("nProt")(0) Is Nothing Then
                        result.nProt = element.GetElementsByTagName("nProt")(0).InnerText
                    End If
                Next

            End If

        Catch bigE As Exception
            result.xMotivo = bigE.Message
            result.cStat = "999"

        Finally
            doc = Nothing
            nodeList = Nothing
        End Try

        Return result

    End Function

    Public Shared Function RetornoConsulta(ByVal XML As String) As TELVARIX_RETORNOCONSULTANFE

        Dim doc As XmlDocument = New XmlDocument
        Dim result As New TELVARIX_RETORNOCONSULTANFE
        Dim nodeList As XmlNodeList

        doc = StringTOXml(XML)

        Try

            nodeList = doc.GetElementsByTagName("retConsSitNFe")
            For Each element As XmlElement In nodeList
                ' xMotivo, cStat and tpAmb (read below) are required. If any of them is absent,
                ' the read throws and the method returns cStat "999".
                result.xMotivo = element.GetElementsByTagName("xMotivo")(0).InnerText
                result.cStat = element.GetElementsByTagName("cStat")(0).InnerText
                If Not element.GetElementsByTagName("dhRecbto")(0) Is Nothing Then
                    ' The XML dhRecbto is stored as DataConsulta and chNFe as ChaveNFe, so the
                    ' field names differ from the tags.
                    result.DataConsulta = element.GetElementsByTagName("dhRecbto")(0).InnerText
                End If
                If Not element.GetElementsByTagName("chNFe")(0) Is Nothing Then
                    result.ChaveNFe = element.GetElementsByTagName("chNFe")(0).InnerText
                End If
                result.tpAmb = element.GetElementsByTagName("tpAmb")(0).InnerText

                If Not element.GetElementsByTagName("verAplic")(0) Is Nothing Then
                    result.verAplic = element.GetElementsByTagName("verAplic")(0).InnerText
                End If
                If Not element.GetElementsByTagName("cUF")(0) Is Nothing Then
                    result.cUF = element.GetElementsByTagName("cUF")(0).InnerText
                End If
            Next

            ' infProt is searched document-wide after the status fields. nProt is required inside
            ' each infProt, and the last one wins. With no infProt, nProt stays unchanged.
            nodeList = doc.GetElementsByTagName("infProt")
            For Each element As XmlElement In nodeList
                result.nProt = element.GetElementsByTagName("nProt")(0).InnerText
            Next

        Catch bigE As Exception
            result.xMotivo = bigE.Message
            result.cStat = "999"

        Finally
            doc = Nothing
            nodeList = Nothing
        End Try

        Return result

    End Function

    Public Shared Function RetornoRetRecepcao(ByVal XML As String) As TELVARIX_RETORNORETRECEPCAO

        Dim doc As XmlDocument = New XmlDocument
        Dim result As New TELVARIX_RETORNORETRECEPCAO
        Dim nodeList As XmlNodeList

        doc = StringTOXml(XML)

        Try

            ' First pass: batch-level fields of retConsReciNFe, all optional. Each (0) lookup
            ' takes the first descendant, which is the batch's own element when it comes before
            ' any protNFe.
            nodeList = doc.GetElementsByTagName("retConsReciNFe")
            For Each element As XmlElement In nodeList
                If Not element.GetElementsByTagName("cMsg")(0) Is Nothing Then
                    result.cMsg = element.GetElementsByTagName("cMsg")(0).InnerText
                End If
                If Not element.GetElementsByTagName("nRec")(0) Is Nothing Then
                    result.nRec = element.GetElementsByTagName("nRec")(0).InnerText
                End If
                If Not element.GetElementsByTagName("tpAmb")(0) Is Nothing Then
                    result.tpAmb = element.GetElementsByTagName("tpAmb")(0).InnerText
                End If
                If Not element.GetElementsByTagName("verAplic")(0) Is Nothing Then
                    result.verAplic = element.GetElementsByTagName("verAplic")(0).InnerText
                End If
                If Not element.GetElementsByTagName("cUF")(0) Is Nothing Then
                    result.cUF = element.GetElementsByTagName("cUF")(0).InnerText
                End If
                If Not element.GetElementsByTagName("xMsg")(0) Is Nothing Then
                    result.xMsg = element.GetElementsByTagName("xMsg")(0).InnerText
                End If
                If Not element.GetElementsByTagName("cStat")(0) Is Nothing Then
                    result.cStat = element.GetElementsByTagName("cStat")(0).InnerText
                End If
                If Not element.GetElementsByTagName("xMotivo")(0) Is Nothing Then
                    result.xMotivo = element.GetElementsByTagName("xMotivo")(0).InnerText
                End If
            Next

            ' This pass runs second, so any protNFe carrying cStat or xMotivo replaces the batch
            ' values. For example, batch cStat "A" with one protNFe cStat "B" gives result.cStat
            ' "B". With several protNFe, the last one's values remain.
            nodeList = doc.GetElementsByTagName("protNFe")
            For Each element As XmlElement In nodeList
                If (element.Name = "protNFe") Then
                    If Not element.GetElementsByTagName("nProt")(0) Is Nothing Then
                        result.nProt = element.GetElementsByTagName("nProt")(0).InnerText
                    End If
                    If Not element.GetElementsByTagName("dhRecbto")(0) Is Nothing Then
                        result.dhRecbto = element.GetElementsByTagName("dhRecbto")(0).InnerText
                    End If
                    If Not element.GetElementsByTagName("cStat")(0) Is Nothing Then
                        result.cStat = element.GetElementsByTagName("cStat")(0).InnerText
                    End If
                    If Not element.GetElementsByTagName("xMotivo")(0) Is Nothing Then
                        result.xMotivo = element.GetElementsByTagName("xMotivo")(0).InnerText
                    End If
                    If Not element.GetElementsByTagName("chNFe")(0) Is Nothing Then
                        result.chNFe = element.GetElementsByTagName("chNFe")(0).InnerText
                    End If
                End If
            Next

        Catch bigE As Exception
            result.xMotivo = bigE.Message
            result.cStat = "999"

        Finally
            doc = Nothing
            nodeList = Nothing
        End Try

        Return result

    End Function

    ''' <summary>
    ''' Makes one forward pass with XmlTextReader. Each listed tag sets its field, and later
    ''' occurrences overwrite earlier ones, so the last matching element in document order wins.
    ''' Names are compared exactly: case-sensitive and including any prefix.
    ''' </summary>
    Public Shared Function LerReciboConsulta(ByVal ArqRecibo As String) As TELVARIX_RETORNO

        Dim result As New TELVARIX_RETORNO
        Dim xmlDocStream As MemoryStream = StringXmlToStream(ArqRecibo)
        Dim xmlDoc As New XmlTextReader(xmlDocStream)

        Try

            While xmlDoc.Read

                If xmlDoc.NodeType = XmlNodeType.Element Then
                    If xmlDoc.Name = "xMotivo" Then
                        ' Read after the start tag moves to the next node, which for an element
                        ' with text is its text node. An empty element such as <x/> instead yields
                        ' the following node's Value, and that node is then consumed here rather
                        ' than examined by the loop.
                        xmlDoc.Read()
                        result.xMotivo = xmlDoc.Value
                    ElseIf xmlDoc.Name = "nRec" Then
                        xmlDoc.Read()
                        result.nRec = xmlDoc.Value
                    ElseIf xmlDoc.Name = "nProt" Then
                        xmlDoc.Read()
                        result.nProt = xmlDoc.Value
                    ElseIf xmlDoc.Name = "Signature" Then
                        ' Continue While passes over only the Signature start tag. Its child nodes
                        ' are still visited by later Reads, but none of their names match these
                        ' cases.
                        Continue While
                    ElseIf xmlDoc.Name = "cStat" Then
                        xmlDoc.Read()
                        result.cStat = xmlDoc.Value
                    ElseIf xmlDoc.Name = "chNFe" Then
                        xmlDoc.Read()
                        result.ChaveNFe = xmlDoc.Value
                    ElseIf xmlDoc.Name = "dhRecbto" Then
                        ' One dhRecbto value fills two fields, DataConsulta and dhRecbto.
                        xmlDoc.Read()
                        result.DataConsulta = xmlDoc.Value
                        result.dhRecbto = xmlDoc.Value
                    ElseIf xmlDoc.Name = "tpEvento" Then
                        xmlDoc.Read()
                        result.Evento = xmlDoc.Value
                    ElseIf xmlDoc.Name = "nSeqEvento" Then
                        xmlDoc.Read()
                        result.Sequencia = xmlDoc.Value
                    ElseIf xmlDoc.Name = "dhRegEvento" Then
                        xmlDoc.Read()
                        result.dhRegEvento = xmlDoc.Value
                    ElseIf xmlDoc.Name = "CNPJDest" Then
                        xmlDoc.Read()
                        result.CNPJDest = xmlDoc.Value
                    ElseIf xmlDoc.Name = "tMed" Then
                        xmlDoc.Read()
                        result.tMed = xmlDoc.Value
                    End If
                End If

            End While

            ' ChaveEvento is built only when a tpEvento was seen. It is Evento, then ChaveNFe,
            ' then nSeqEvento formatted to at least two digits. For example, Evento "X", ChaveNFe
            ' "K" and Sequencia " 3" give CDbl 3, then "03", then "XK03". Non-numeric Sequencia
            ' makes CDbl throw, and the Catch rethrows.
            If Trim(result.Evento) <> "" Then
                'INCLUI A CHAVE DO EVENTO ÚNICA DA CONSULTA - MANIFESTAÇÃO
                result.ChaveEvento = result.Evento & result.ChaveNFe & CDbl(result.Sequencia.Trim).ToString("00")
            End If

            Return result

        Catch erro As Exception
            Throw erro
        Finally
            ' This Finally runs even after the Return above, so the reader is closed and the
            ' stream disposed on every path.
            xmlDoc.Close()
            xmlDocStream.Dispose()
            xmlDocStream = Nothing
            xmlDoc = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Uses the same single-pass reader pattern as LerReciboConsulta for a status reply. The last
    ''' occurrence of each tag wins, and exceptions propagate after cleanup.
    ''' </summary>
    Public Shared Function RetornoStatus(ByVal ArqRecibo As String) As TELVARIX_RETORNOSTATUS

        Dim result As New TELVARIX_RETORNOSTATUS
        Dim xmlDocStream As MemoryStream = StringXmlToStream(ArqRecibo)
        Dim xmlDoc As New XmlTextReader(xmlDocStream)

        Try

            While xmlDoc.Read

                If xmlDoc.NodeType = XmlNodeType.Element Then
                    If xmlDoc.Name = "xMotivo" Then
                        xmlDoc.Read()
                        result.xMotivo = xmlDoc.Value
                    ElseIf xmlDoc.Name = "cStat" Then
                        xmlDoc.Read()
                        result.cStat = xmlDoc.Value
                    ElseIf xmlDoc.Name = "dhRecbto" Then
                        xmlDoc.Read()
                        result.dhRecbto = xmlDoc.Value
                    ElseIf xmlDoc.Name = "verAplic" Then
                        xmlDoc.Read()
                        result.verAplic = xmlDoc.Value
                    ElseIf xmlDoc.Name = "tpAmb" Then
                        xmlDoc.Read()
                        result.tpAmb = xmlDoc.Value
                    ElseIf xmlDoc.Name = "cUF" Then
                        xmlDoc.Read()
                        result.cUF = xmlDoc.Value
                    ElseIf xmlDoc.Name = "tMed" Then
                        xmlDoc.Read()
                        result.tMed = xmlDoc.Value
                    End If
                End If

            End While

            Return result

        Catch erro As Exception
            Throw erro
        Finally
            xmlDoc.Close()
            xmlDocStream.Dispose()
            xmlDocStream = Nothing
            xmlDoc = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Uses the same reader pattern for a number-range reply. It also captures the range fields
    ''' (ano, CNPJ, mod, serie, nNFIni, nNFFin) and ID.
    ''' </summary>
    Public Shared Function RetornoInutiliza(ByVal ArqRecibo As String) As TELVARIX_RETORNOINUTILIZA

        Dim result As New TELVARIX_RETORNOINUTILIZA
        Dim xmlDocStream As MemoryStream = StringXmlToStream(ArqRecibo)
        Dim xmlDoc As New XmlTextReader(xmlDocStream)

        Try

            While xmlDoc.Read

                If xmlDoc.NodeType = XmlNodeType.Element Then

                    If xmlDoc.Name = "xMotivo" Then
                        xmlDoc.Read()
                        result.xMotivo = xmlDoc.Value
                    ElseIf xmlDoc.Name = "cStat" Then
                        xmlDoc.Read()
                        result.cStat = xmlDoc.Value
                    ElseIf xmlDoc.Name = "dhRecbto" Then
                        xmlDoc.Read()
                        result.dhRecbto = xmlDoc.Value
                    ElseIf xmlDoc.Name = "verAplic" Then
                        xmlDoc.Read()
                        result.verAplic = xmlDoc.Value
                    ElseIf xmlDoc.Name = "tpAmb" Then
                        xmlDoc.Read()
                        result.tpAmb = xmlDoc.Value
                    ElseIf xmlDoc.Name = "cUF" Then
                        xmlDoc.Read()
                        result.cUF = xmlDoc.Value
                    ElseIf xmlDoc.Name = "nProt" Then
                        xmlDoc.Read()
                        result.nProt = xmlDoc.Value
                    ElseIf xmlDoc.Name = "ano" Then
                        xmlDoc.Read()
                        result.ano = xmlDoc.Value
                    ElseIf xmlDoc.Name = "CNPJ" Then
                        xmlDoc.Read()
                        result.CNPJ = xmlDoc.Value
                    ElseIf xmlDoc.Name = "mod" Then
                        ' The element named mod is stored in the modelo field.
                        xmlDoc.Read()
                        result.modelo = xmlDoc.Value
                    ElseIf xmlDoc.Name = "serie" Then
                        xmlDoc.Read()
                        result.serie = xmlDoc.Value
                    ElseIf xmlDoc.Name = "nNFIni" Then
                        xmlDoc.Read()
                        result.nNFIni = xmlDoc.Value
                    ElseIf xmlDoc.Name = "nNFFin" Then
                        xmlDoc.Read()
                        result.nNFFin = xmlDoc.Value
                    ElseIf xmlDoc.Name = "ID" Then
                        xmlDoc.Read()
                        result.ID = xmlDoc.Value
                    End If

                End If

            End While

            Return result

        Catch erro As Exception
            Throw erro
        Finally
            xmlDoc.Close()
            xmlDocStream.Dispose()
            xmlDocStream = Nothing
            xmlDoc = Nothing
        End Try

    End Function

    ''' <summary>
    ''' File.CreateText creates the file or overwrites an existing one, writing UTF-8. The input
    ''' text is returned unchanged, typed as Object.
    ''' </summary>
    Public Shared Function GravarXML(ByVal sArquivo As String, ByVal sTextoXML As String) As Object

        Dim templateReader As StreamWriter = File.CreateText(sArquivo)
        templateReader.Write(sTextoXML)
        templateReader.Close()

        Return sTextoXML

    End Function

    ''' <summary>
    ''' Maps the two-digit numeric code found in cUF to the state's two-letter abbreviation. The
    ''' comparison is an exact string match: "35" gives "SP", while "035", " 35", an unknown code or
    ''' Nothing give "".
    ''' </summary>
    Public Shared Function ConverteEstado(ByVal CodigoUF As String) As String

        Dim strEstado As String = ""

        Select Case CodigoUF
            Case "12"
                strEstado = "AC"
            Case "27"
                strEstado = "AL"
            Case "16"
                strEstado = "AP"
            Case "13"
                strEstado = "AM"
            Case "29"
                strEstado = "BA"
            Case "23"
                strEstado = "CE"
            Case "53"
                strEstado = "DF"
            Case "32"
                strEstado = "ES"
            Case "52"
                strEstado = "GO"
            Case "21"
                strEstado = "MA"
            Case "31"
                strEstado = "MG"
            Case "50"
                strEstado = "MS"
            Case "51"
                strEstado = "MT"
            Case "15"
                strEstado = "PA"
            Case "25"
                strEstado = "PB"
            Case "26"
                strEstado = "PE"
            Case "22"
                strEstado = "PI"
            Case "41"
                strEstado = "PR"
            Case "33"
                strEstado = "RJ"
            Case "24"
                strEstado = "RN"
            Case "11"
                strEstado = "RO"
            Case "14"
                strEstado = "RR"
            Case "43"
                strEstado = "RS"
            Case "42"
                strEstado = "SC"
            Case "28"
                strEstado = "SE"
            Case "35"
                strEstado = "SP"
            Case "17"
                strEstado = "TO"
        End Select

        Return strEstado

    End Function

    ''' <summary>
    ''' Merges the first evento of the signed file with the last retEvento of the reply file into
    ''' one procEventoNFe document named after sChaveNFe. It returns True on success or when no
    ''' folder is given, and False when loading, extraction or writing fails inside the Try.
    ''' </summary>
    Public Shared Function CriarXmlAutorizado(ByVal strArqAssinado As String, ByVal strArqProtocolo As String, ByVal GravarImpressao As String, ByVal sChaveNFe As String) As Boolean

        Dim arq As IO.StreamWriter = Nothing

        CriarXmlAutorizado = False

        ' A blank output folder means nothing is written, and this still counts as success.
        If Trim(GravarImpressao) = "" Then
            Return (True)
        End If

        ' Adds the trailing backslash, so "D:\out" and "D:\out\" both produce "D:\out\" followed
        ' by the key and "-procEventoNfe.xml".
        If Right(GravarImpressao, 1) <> "\" Then
            GravarImpressao = GravarImpressao & "\"
        End If

        ' SeparaProtocolo runs outside the Try, so a missing or malformed reply file raises an
        ' exception to the caller instead of returning False.
        Dim v_protocolo As String = SeparaProtocolo(strArqProtocolo)

        Try

            Dim docpedEnvEvento As New XmlDocument
            docpedEnvEvento.Load(strArqAssinado)

            ' Only the first evento element is used. If there is none, Item(0) is Nothing and
            ' OuterXml throws, which makes the method return False.
            Dim pedEvento As XmlNodeList = docpedEnvEvento.GetElementsByTagName("evento")
            Dim evento As XmlNode = pedEvento.Item(0)
            Dim xmlCanc As String = evento.OuterXml

            ' An empty v_protocolo, meaning the reply had no retEvento, yields a document that
            ' wraps only the event.
            Dim TextoAutorizado As String = "<?xml version=""1.0"" encoding=""utf-8"" ?><procEventoNFe versao=""1.00"" xmlns=""http://www.portalfiscal.inf.br/nfe"">" & xmlCanc & v_protocolo & "</procEventoNFe>"

            Dim sArquivo As String = GravarImpressao & sChaveNFe & "-procEventoNfe.xml"

            ' An existing file with the same name is overwritten.
            arq = File.CreateText(sArquivo)
            arq.Write(TextoAutorizado)

            ' True is returned only after the write. Any exception in the Try leaves the False set
            ' at the top, because the Catch is empty.
            Return (True)

        Catch ex As Exception
            'Exceção não tratada
        Finally
            ' Closing the writer also flushes the text to disk.
            If arq IsNot Nothing Then
                arq.Close()
            End If
        End Try

    End Function

    ''' <summary>
    ''' Loads the file at the given path and returns the OuterXml of the last retEvento found inside
    ''' any retEnvEvento. Each match overwrites the previous one, and the result is an empty string
    ''' when there is none.
    ''' </summary>
    Private Shared Function SeparaProtocolo(ByVal strArqProRec As String) As String

        SeparaProtocolo = String.Empty

        Dim docproRec As New XmlDocument
        docproRec.Load(strArqProRec)
        Dim retEnviNFe As XmlNodeList = docproRec.GetElementsByTagName("retEnvEvento")
        For Each no As XmlNode In retEnviNFe
            Dim el As XmlElement = CType(no, XmlElement)
            Dim retEvento As XmlNodeList = el.GetElementsByTagName("retEvento")

            For Each Item As XmlNode In retEvento
                Dim xProt As XmlElement = CType(Item, XmlElement)
                SeparaProtocolo = xProt.OuterXml
            Next
        Next

    End Function

    Public Shared Function VerificaDiretorio(ByVal sDiretorio As String) As Boolean
        ' Returns False, rather than throwing, for a missing path, an invalid path or one the
        ' caller cannot access.
        Return Directory.Exists(sDiretorio)
    End Function

    Public Shared Function VerificaFile(ByVal sFile As String) As Boolean
        ' Returns False, rather than throwing, for a missing file, an invalid path or one the
        ' caller cannot access.
        Return File.Exists(sFile)
    End Function

    ''' <summary>
    ''' Returns the decimal position of the last nonzero digit, with a minimum of 2. InStr turns the
    ''' Double into text in the current culture, so the count works only where the decimal separator
    ''' is a comma. Otherwise no comma is found and the result is 2.
    ''' </summary>
    Public Shared Function QuantidadeCasasDecimais(ByVal casas As Double) As Integer

        Dim i As Integer = 0
        Dim Tam As Integer = 0
        Dim tam2 As Integer = 0
        Dim contador As Integer = 0
        Dim aux As Integer = 0

        ' A Double's text never starts with a comma, so this test is simply "a comma was found".
        If InStr(casas, ",") > 1 Then

            Tam = InStr(casas, ",") + 1
            ' aux is the number of characters after the comma. For example, 1.2345 becomes
            ' "1,2345", Tam is 3 and aux is 4.
            aux = (Len(Mid(casas, Tam, Len(casas))))

            ' One or two decimals count as 2, the same result as the Else branch below.
            If aux = 1 Or aux = 2 Then
                aux = 2
            End If

            If aux > 2 Then

                ' Zeros add to tam2 and count only when a nonzero digit follows, so contador ends
                ' at the last nonzero digit's position. For example, 1.105 becomes "1,105": '1'
                ' gives 1, '0' gives tam2 1, and '5' gives 1+1+1 = 3.
                For i = 1 To aux

                    If CDbl(Mid(casas, (InStr(casas, ",") + i), 1)) > 0 Then
                        contador = contador + 1 + tam2
                        tam2 = 0
                    Else
                        tam2 = tam2 + 1
                    End If

                Next

            Else

                contador = 2

            End If

        Else
            ' Whole numbers, and values whose text has no comma such as 1E-05, return 2.
            contador = 2
        End If

        Return (contador)

    End Function

End Class
