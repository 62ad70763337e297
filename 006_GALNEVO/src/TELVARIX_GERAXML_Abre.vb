Imports System.IO

Partial Public Class TELVARIX_GERAXML

    ''' <summary>
    ''' Starts the note: works out the access key (43 digits plus the modulo 11 check digit) into
    ''' ChaveGerada and DV, creates &lt;PastaXML&gt;\&lt;ChaveGerada&gt;-nfe.xml and writes the root,
    ''' infNFe and the whole ide group, with the notes referenced so far (TELVARIX_REF_NFe,
    ''' TELVARIX_REF_ECF, TELVARIX_REF_Produtor). The other TELVARIX_ writers then add their groups
    ''' to this file, and TELVARIX_FECHA_XML ends it. Returns False, with a message, when the folder
    ''' is missing or the key cannot be made.
    ''' </summary>
    Public Function TELVARIX_INICIA_XML(ByVal PastaXML As String, ByVal cUF As Byte, ByVal CodNumerico As String, ByVal NaturezaOperacao As String,
                                        ByVal Modelo As String, ByVal Serie As String, ByVal NumeroNF As String, ByVal DataEmissao As String,
                                        ByVal CNPJ As String, ByVal CodMunicipioFG As String, ByVal Ambiente As TELVARIX_DIVERSOS.eTipoAmbiente,
                                        Optional ByVal FormaEmissao As TELVARIX_DIVERSOS.eTipoEmissao = TELVARIX_DIVERSOS.eTipoEmissao.EmissaoNormal,
                                        Optional ByVal TipoNota As TELVARIX_DIVERSOS.eTipoNota = TELVARIX_DIVERSOS.eTipoNota.TN_Saida,
                                        Optional ByVal Destino As TELVARIX_DIVERSOS.idDest = TELVARIX_DIVERSOS.idDest.Interna,
                                        Optional ByVal TipoImpressao As TELVARIX_DIVERSOS.eTipoImpressao = TELVARIX_DIVERSOS.eTipoImpressao.DANFE_NFCe,
                                        Optional ByVal Finalidade As TELVARIX_DIVERSOS.eFinalidade = TELVARIX_DIVERSOS.eFinalidade.Normal,
                                        Optional ByVal ConsumidorFinal As TELVARIX_DIVERSOS.IndicaOperacaoFinal = TELVARIX_DIVERSOS.IndicaOperacaoFinal.Sim_ConsumidorFinal,
                                        Optional ByVal Presenca As TELVARIX_DIVERSOS.IndicaPresenca = TELVARIX_DIVERSOS.IndicaPresenca.Operacao_Presencial,
                                        Optional ByVal VersaoProcesso As String = "1.00",
                                        Optional ByVal TZD As TELVARIX_DIVERSOS.eTZD = TELVARIX_DIVERSOS.eTZD.TZD_Brasilia) As Boolean
        ' The result starts as False, so each early Exit Function reports failure; only reaching
        ' the end of the ide group sets True.
        TELVARIX_INICIA_XML = False
        If Not Directory.Exists(PastaXML) Then
            MsgBox("A pasta '" & PastaXML & "' para gravar a NF-e não existe.", MsgBoxStyle.Critical, "Erro na criação de sua NF-e")
            Exit Function
        End If
        ' Spaces and punctuation are removed from the CNPJ before it goes into the key, so a
        ' formatted CNPJ and a plain one give the same 14 digits.
        CNPJ = TELVARIX_DIVERSOS.TiraPonto(Trim(CNPJ))
        Me.ChaveGerada = TELVARIX_ChaveNFE(cUF, CodNumerico, DataEmissao, CNPJ, Modelo, Serie, NumeroNF, FormaEmissao)
        ' An empty key stops here, before any file is created, and the function returns False.
        If Me.ChaveGerada = "" Then Exit Function
        ' A trailing backslash is added when missing, so "C:\NF" and "C:\NF\" both give
        ' C:\NF\<key>-nfe.xml.
        If Right(PastaXML, 1) <> "\" Then PastaXML = PastaXML & "\"

        ' False overwrites an older file with the same key, and UTF8Encoding(False) writes no
        ' byte-order mark, so the file begins with the XML declaration. SW stays open after this
        ' function so the other writers can append their groups; TELVARIX_FECHA_XML closes it.
        SW = New StreamWriter(PastaXML & Me.ChaveGerada & "-nfe.xml", False, New System.Text.UTF8Encoding(False))
        SW.WriteLine("<?xml version=""1.0"" encoding=""UTF-8""?>")
        SW.WriteLine("<NFe xmlns=""http://www.portalfiscal.inf.br/nfe"">")
        SW.WriteLine("<infNFe versao=""4.00"" Id=""NFe" & Me.ChaveGerada & """>")
        SW.WriteLine("<ide>")
        SW.WriteLine("<cUF>" & cUF & "</cUF>")
        ' cNF is read back from the key, characters 36 to 43, instead of from CodNumerico, so the
        ' tag and the key hold the same 8 digits.
        SW.WriteLine("<cNF>" & Mid(Me.ChaveGerada, 36, 8) & "</cNF>")
        SW.WriteLine("<natOp>" & TELVARIX_DIVERSOS.FormataCampo(TELVARIX_DIVERSOS.TiraAcentos(NaturezaOperacao), TELVARIX_DIVERSOS.FormatarEM.Texto, 60, TZD) & "</natOp>")
        ' mod also comes from the key, characters 21 and 22.
        SW.WriteLine("<mod>" & Mid(Me.ChaveGerada, 21, 2) & "</mod>")
        ' CInt and CLng drop leading zeros: Serie "001" is written as 1 and NumeroNF "000000123"
        ' as 123. Text that is not numeric raises an exception here, after the file is already
        ' open.
        SW.WriteLine("<serie>" & CInt(Serie) & "</serie>")
        SW.WriteLine("<nNF>" & CLng(NumeroNF) & "</nNF>")
        SW.WriteLine("<dhEmi>" & TELVARIX_DIVERSOS.FormataCampo(DataEmissao, TELVARIX_DIVERSOS.FormatarEM.DataHora, "", TZD) & "</dhEmi>")
        ' Each enum is written as its integer value.
        SW.WriteLine("<tpNF>" & CInt(TipoNota) & "</tpNF>")
        SW.WriteLine("<idDest>" & CInt(Destino) & "</idDest>")
        SW.WriteLine("<cMunFG>" & TELVARIX_DIVERSOS.TiraPonto(CodMunicipioFG) & "</cMunFG>")
        SW.WriteLine("<tpImp>" & CInt(TipoImpressao) & "</tpImp>")
        SW.WriteLine("<tpEmis>" & CInt(FormaEmissao) & "</tpEmis>")
        SW.WriteLine("<cDV>" & Me.DV & "</cDV>")
        SW.WriteLine("<tpAmb>" & CInt(Ambiente) & "</tpAmb>")
        SW.WriteLine("<finNFe>" & CInt(Finalidade) & "</finNFe>")
        SW.WriteLine("<indFinal>" & CInt(ConsumidorFinal) & "</indFinal>")
        SW.WriteLine("<indPres>" & CInt(Presenca) & "</indPres>")
        SW.WriteLine("<procEmi>0</procEmi>")
        SW.WriteLine("<verProc>" & VersaoProcesso & "</verProc>")
        ' A referenced note with a non-blank access key is written as refNFe; without one, its
        ' cUF, AAMM, CNPJ, mod, serie and nNF are written as refNF. Appending "" turns Nothing
        ' into "" before Trim.
        For Each ref As TELVARIX_REF_NFE In REF_NFe.RefNFe
            If Trim(ref.ChaveAcesso & "") <> "" Then
                SW.WriteLine("<NFref><refNFe>" & ref.ChaveAcesso & "</refNFe></NFref>")
            Else
                SW.WriteLine("<NFref><refNF><cUF>" & ref.cUF & "</cUF><AAMM>" & ref.AAMM & "</AAMM><CNPJ>" & ref.CNPJ & "</CNPJ><mod>" & ref.mod &
                             "</mod><serie>" & ref.serie & "</serie><nNF>" & ref.nNF & "</nNF></refNF></NFref>")
            End If
        Next
        ' Producer references carry the CNPJ when it is non-empty and the CPF otherwise.
        For Each ref As TELVARIX_REF_PRODUTOR In REF_Produtor.RefProdutor
            SW.WriteLine("<NFref><refNFP><cUF>" & ref.cUF & "</cUF><AAMM>" & ref.AAMM & "</AAMM>" &
                         IIf(ref.CNPJ <> "", "<CNPJ>" & ref.CNPJ & "</CNPJ>", "<CPF>" & ref.CPF & "</CPF>") &
                         "<IE>" & ref.IE & "</IE><mod>" & ref.mod & "</mod><serie>" & ref.serie & "</serie><nNF>" & ref.nNF & "</nNF></refNFP></NFref>")
        Next
        ' The references come out grouped: NF-e references first, then producer notes, then ECF
        ' receipts.
        For Each ref As TELVARIX_REF_ECF In REF_Ecf.RefECF
            SW.WriteLine("<NFref><refECF><mod>" & ref.MODELO & "</mod><nECF>" & ref.Numero_ECF & "</nECF><nCOO>" & ref.Numero_COO & "</nCOO></refECF></NFref>")
        Next
        ' Only ide is closed here; infNFe and NFe stay open for the later groups.
        SW.WriteLine("</ide>")
        TELVARIX_INICIA_XML = True
    End Function

    ''' <summary>
    ''' Ends the note started by TELVARIX_INICIA_XML and closes its file.
    ''' </summary>
    Public Function TELVARIX_FECHA_XML() As Boolean
        ' This needs an open SW from a successful TELVARIX_INICIA_XML. It closes the two elements
        ' left open there, then Close flushes the text to disk.
        SW.WriteLine("</infNFe>")
        SW.WriteLine("</NFe>")
        SW.Close()
        ' With SW cleared, the next note needs a new TELVARIX_INICIA_XML call.
        SW = Nothing
        Return True
    End Function

End Class
