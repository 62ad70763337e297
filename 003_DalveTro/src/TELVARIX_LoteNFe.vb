' Builds a batch XML file from signed XML files and keeps a running batch number in a small
' counter file. All state lives in Shared fields, so only one batch can be built at a time. The
' single-file GerarLoteNfe overload stores the batch kind, version and folders, picks the counter
' file, and then calls the list overload. That overload checks that each input file can be opened,
' takes a number from ProximoNumeroLote, and runs IniciarLoteNfe, InserirNFeLote and
' EncerrarLoteNfe in that order, each one extending strXMLLoteNfe. Afterwards xSalvarLoteEm holds
' the path of the written batch file instead of the folder, and callers read it back from there.
Imports System.IO
Imports System.Text
Imports System.Xml
<System.Runtime.InteropServices.ComVisible(False)> Public Class TELVARIX_LoteNFe
    ''' <summary>
    ''' Full path of the counter file, built by the single-file overload from sLoteEm plus a file
    ''' name chosen per batch kind. Both ProximoNumeroLote and SalvarNumeroLoteUtilizado read it, so
    ''' it must be set before either runs.
    ''' </summary>
    Public Shared vArqXmlLote As String
    ''' <summary>
    ''' Batch text under construction: IniciarLoteNfe replaces it, InserirNFeLote appends to it, and
    ''' EncerrarLoteNfe writes it to disk.
    ''' </summary>
    Public Shared strXMLLoteNfe As String
    Public Shared xLote As Util.eLote
    Public Shared cVersaoDados As String
    ''' <summary>
    ''' Both values are prefixes joined directly to file names, so they need a trailing separator.
    ''' xSalvarLoteEm starts as the output folder and is overwritten with the written file's path in
    ''' EncerrarLoteNfe.
    ''' </summary>
    Public Shared xSalvarLoteEm, sLoteEm As String
    ''' <summary>
    ''' With bVoltaLote True, no file is checked or written and only the counter steps back by one.
    ''' With an empty list and bVoltaLote False, bLibera stays False, so no number is taken and no
    ''' file is produced.
    ''' </summary>
    Public Shared Function GerarLoteNfe(ByVal lstArquivosNFe As List(Of String), ByVal bVoltaLote As Boolean) As Object
        Try
            Dim bLibera As Boolean = False
            If Not (bVoltaLote) Then
                For x As Integer = 0 To lstArquivosNFe.Count - 1
                    bLibera = False
                    ' Opening with ReadWrite access throws IOException when a file is missing or
                    ' locked by another handle. That aborts the whole call before
                    ' ProximoNumeroLote consumes a number.
                    Using fStream = File.Open(lstArquivosNFe(x), FileMode.Open, FileAccess.ReadWrite, FileShare.Write)
                        fStream.Close()
                        bLibera = True
                        System.Threading.Thread.Sleep(100)
                    End Using
                Next
            Else
                bLibera = True
            End If
            
            If bLibera = True Then
                ' ProximoNumeroLote also saves the number it returns, so the counter has already
                ' moved even if building or writing the batch fails afterwards.
                Dim intNumeroLote As Integer = ProximoNumeroLote(bVoltaLote)
                If Not (bVoltaLote) Then
                    IniciarLoteNfe(intNumeroLote)
                    ' Files are appended in list order, after the header that IniciarLoteNfe
                    ' writes for the kind in xLote.
                    For a As Integer = 0 To lstArquivosNFe.Count - 1
                        InserirNFeLote(lstArquivosNFe.Item(a))
                        System.Threading.Thread.Sleep(100)
                    Next
                    ' The same number used in the header's idLote also names the output file,
                    ' which keeps the two matched.
                    EncerrarLoteNfe(intNumeroLote)
                End If
            End If
        Catch ioe As IOException
            Throw ioe
        Catch ex As Exception
            Throw ex
        End Try
        Return 1
    End Function
    ''' <summary>
    ''' Single-file entry point. With bVoltaLote True, strArquivoNfe is ignored and the list stays
    ''' empty. Example: Lote = LoteCCe gives vArqXmlLote = eLoteEM &amp; "NumLoteCCe.xml", and each
    ''' batch kind keeps its own separate counter.
    ''' </summary>
    Public Shared Function GerarLoteNfe(ByVal strArquivoNfe As String, ByVal Lote As Util.eLote, ByVal SalvarLoteEm As String, ByVal Versao As String, ByVal eLoteEM As String, Optional ByVal bVoltaLote As Boolean = False) As Object
        Dim lstArquivosNFe As New List(Of String)
        xLote = Lote
        If Not (bVoltaLote) Then
            lstArquivosNFe.Add(strArquivoNfe)
        End If
        cVersaoDados = Versao
        xSalvarLoteEm = SalvarLoteEm
        sLoteEm = eLoteEM
        ' If Lote matches none of the four kinds, vArqXmlLote keeps whatever path the previous
        ' call left in it.
        If xLote = Util.eLote.LoteNFe Then
            vArqXmlLote = sLoteEm & "NumLote.xml"
        ElseIf xLote = Util.eLote.LoteCCe Then
            vArqXmlLote = sLoteEm & "NumLoteCCe.xml"
        ElseIf xLote = Util.eLote.LoteCan Then
            vArqXmlLote = sLoteEm & "NumLoteCan.xml"
        ElseIf xLote = Util.eLote.LoteManif Then
            vArqXmlLote = sLoteEm & "NumLoteManif.xml"
        End If
        Try
            GerarLoteNfe(lstArquivosNFe, bVoltaLote)
        Catch ex As Exception
            Throw ex
        End Try
        Return 1
    End Function
    ''' <summary>
    ''' Writes the declaration, the opening root tag carrying cVersaoDados, and idLote. For LoteNFe
    ''' it also adds indSinc 0, which Recepcao may later rewrite as text. For LoteCCe the number is
    ''' written plainly. If xLote matches no kind, the old text is returned unchanged.
    ''' </summary>
    Public Shared Function IniciarLoteNfe(ByVal intNumeroLote As Integer) As Object
        If xLote = Util.eLote.LoteNFe Then
            strXMLLoteNfe = "<?xml version=""1.0""?>"
            strXMLLoteNfe &= "<enviNFe xmlns=""http://www.portalfiscal.inf.br/nfe"" versao=""" & cVersaoDados & """>"
            strXMLLoteNfe &= "<idLote>" & intNumeroLote.ToString & "</idLote>"
            strXMLLoteNfe = strXMLLoteNfe & "<indSinc>0</indSinc>"
        ElseIf xLote = Util.eLote.LoteCCe Then
            strXMLLoteNfe = "<?xml version=""1.0"" encoding=""utf-8""?>"
            strXMLLoteNfe &= "<envEvento versao=""" & cVersaoDados & """ xmlns=""http://www.portalfiscal.inf.br/nfe"">"
            strXMLLoteNfe &= "<idLote>" & intNumeroLote & "</idLote>"
            strXMLLoteNfe &= "<evento versao=""" & cVersaoDados & """ xmlns=""http://www.portalfiscal.inf.br/nfe"">"
        ElseIf xLote = Util.eLote.LoteCan Then
            strXMLLoteNfe = "<?xml version=""1.0"" encoding=""utf-8""?>"
            strXMLLoteNfe &= "<envEvento xmlns=""http://www.portalfiscal.inf.br/nfe"" versao=""" & cVersaoDados & """>"
            ' Pads to fifteen digits, so number 42 becomes "000000000000042". LoteManif below does
            ' the same, but LoteCCe does not.
            strXMLLoteNfe &= "<idLote>" & intNumeroLote.ToString("000000000000000") & "</idLote>"
            strXMLLoteNfe &= "<evento xmlns=""http://www.portalfiscal.inf.br/nfe"" versao=""" & cVersaoDados & """>"
        ElseIf xLote = Util.eLote.LoteManif Then
            strXMLLoteNfe = "<?xml version=""1.0"" encoding=""utf-8""?>"
            strXMLLoteNfe &= "<envEvento xmlns=""http://www.portalfiscal.inf.br/nfe"" versao=""" & cVersaoDados & """>"
            strXMLLoteNfe &= "<idLote>" & intNumeroLote.ToString("000000000000000") & "</idLote>"
            strXMLLoteNfe &= "<evento xmlns=""http://www.portalfiscal.inf.br/nfe"" versao=""" & cVersaoDados & """>"
        End If
        Return strXMLLoteNfe
    End Function
    ''' <summary>
    ''' Reads the file as text, keeps everything from the first "&lt;NFe" (or "&lt;infEvento" for
    ''' the event kinds) to the end, and appends the closing root tag. This drops the file's own XML
    ''' declaration and anything before the marker.
    ''' </summary>
    Public Shared Function InserirNFeLote(ByVal strArquivoNfe As String) As Object
        Try
            Dim sarqtemp As String = Util.XmlToString(strArquivoNfe)

            If xLote = Util.eLote.LoteNFe Then
                ' If the marker is absent, IndexOf returns -1 and Substring throws
                ' ArgumentOutOfRangeException, which the Catch rethrows to the caller.
                Dim inicio As Integer = sarqtemp.IndexOf("<NFe")
                Dim tamanho As Integer = sarqtemp.Length - inicio
                strXMLLoteNfe &= sarqtemp.Substring(inicio, tamanho) & "</enviNFe>"
            ElseIf xLote = Util.eLote.LoteCCe Then
                Dim inicio As Integer = sarqtemp.IndexOf("<infEvento")
                Dim tamanho As Integer = sarqtemp.Length - inicio
                strXMLLoteNfe &= sarqtemp.Substring(inicio, tamanho) & "</envEvento>"
            ElseIf xLote = Util.eLote.LoteCan Then
                Dim inicio As Integer = sarqtemp.IndexOf("<infEvento")
                Dim tamanho As Integer = sarqtemp.Length - inicio
                strXMLLoteNfe &= sarqtemp.Substring(inicio, tamanho) & "</envEvento>"
            ElseIf xLote = Util.eLote.LoteManif Then
                Dim inicio As Integer = sarqtemp.IndexOf("<infEvento")
                Dim tamanho As Integer = sarqtemp.Length - inicio
                strXMLLoteNfe &= sarqtemp.Substring(inicio, tamanho) & "</envEvento>"
            End If

        Catch ex As Exception
            Throw ex
        End Try
        Return strXMLLoteNfe
    End Function
    ''' <summary>
    ''' Example: number 7 with LoteNFe gives xSalvarLoteEm &amp; "000000000000007-env-lot.xml".
    ''' File.CreateText writes UTF-8 and overwrites any existing file with that name.
    ''' </summary>
    Public Shared Function EncerrarLoteNfe(ByVal intNumeroLote As Integer) As Object
        Dim arquivo As String = ""
        If xLote = Util.eLote.LoteNFe Then
            arquivo = xSalvarLoteEm & intNumeroLote.ToString("000000000000000") & "-env-lot.xml"
        ElseIf xLote = Util.eLote.LoteCCe Then
            arquivo = xSalvarLoteEm & intNumeroLote.ToString("000000000000000") & "-env-lotCCe.xml"
        ElseIf xLote = Util.eLote.LoteCan Then
            arquivo = xSalvarLoteEm & intNumeroLote.ToString("000000000000000") & "-env-lotCan.xml"
        ElseIf xLote = Util.eLote.LoteManif Then
            arquivo = xSalvarLoteEm & intNumeroLote.ToString("000000000000000") & "-env-lotManif.xml"
        End If


        Dim oSW As StreamWriter = Nothing
        Try
            oSW = File.CreateText(arquivo)
            oSW.Write(strXMLLoteNfe)
            oSW.Close()
        Catch ioe As IOException
            Throw ioe
        Catch ex As Exception
            Throw ex
        Finally
            ' Finally runs on failure too, so xSalvarLoteEm always ends up holding the intended
            ' file path. Recepcao reads this field to load the batch back, and the next run must
            ' supply the folder again.
            xSalvarLoteEm = arquivo
            If oSW IsNot Nothing Then oSW.Close()
        End Try
        Return 1
    End Function
    ''' <summary>
    ''' Finds the first UltimoLoteEnviado element and steps from the value stored there. Going
    ''' forward, a stored 5 gives 6. Going back, a stored 5 gives 4, and 0 or less gives 0. With no
    ''' counter file the result is 1 in either direction. The result is saved before it is returned.
    ''' </summary>
    Public Shared Function ProximoNumeroLote(ByVal bVoltaLote As Boolean) As Integer
        Dim intUltimoNumeroLote As Integer = 1
        If IO.File.Exists(vArqXmlLote) = True Then
            Dim oXmlReader As New XmlTextReader(vArqXmlLote)
            While oXmlReader.Read
                If oXmlReader.NodeType = XmlNodeType.Element Then
                    If oXmlReader.Name = "UltimoLoteEnviado" Then
                        ' Moves from the element onto its text node, whose Value holds the stored
                        ' number.
                        oXmlReader.Read()
                        If Not (bVoltaLote) Then
                            intUltimoNumeroLote = Convert.ToInt32(oXmlReader.Value) + 1
                        Else
                            If Not (Convert.ToInt32(oXmlReader.Value) < 1) Then
                                intUltimoNumeroLote = Convert.ToInt32(oXmlReader.Value) - 1
                            Else
                                intUltimoNumeroLote = 0
                            End If
                        End If
                        Exit While
                    End If
                End If
            End While
            ' The reader must be closed here because SalvarNumeroLoteUtilizado immediately
            ' rewrites the same file.
            oXmlReader.Close()
        End If
        SalvarNumeroLoteUtilizado(intUltimoNumeroLote)
        Return intUltimoNumeroLote
    End Function
    ''' <summary>
    ''' Overwrites the counter file with a single DadosLoteNfe root holding UltimoLoteEnviado, which
    ''' is the element ProximoNumeroLote looks for next time.
    ''' </summary>
    Public Shared Function SalvarNumeroLoteUtilizado(ByVal intNumeroLote As Integer) As Object
        Dim oWriterSettings As New XmlWriterSettings
        Dim utf8ish As New System.Text.UTF8Encoding(False)
        ' With the encoding argument set to false, BOM will not be emitted.
        oWriterSettings.Encoding = utf8ish
        ' Indent with empty IndentChars puts each element on its own line without leading spaces.
        oWriterSettings.Indent = True
        oWriterSettings.IndentChars = ""
        oWriterSettings.NewLineOnAttributes = False
        oWriterSettings.OmitXmlDeclaration = False
        Dim oXmlWriter As XmlWriter = XmlWriter.Create(vArqXmlLote, oWriterSettings)
        oXmlWriter.WriteStartDocument()
        oXmlWriter.WriteStartElement("DadosLoteNfe")
        oXmlWriter.WriteElementString("UltimoLoteEnviado", intNumeroLote.ToString)
        oXmlWriter.WriteEndElement()
        oXmlWriter.WriteEndDocument()
        oXmlWriter.Flush()
        oXmlWriter.Close()
        Return 1
    End Function

End Class
