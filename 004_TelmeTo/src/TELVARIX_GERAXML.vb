' Builds an XML document with root <CFe> and child <infCFe> by writing text lines, in call order,
' to the single StreamWriter field SW, and hands back the finished text through XMLGerada.
' TELVARIX_INICIA_XML must run first: it creates the file, writes the header and the <ide> block,
' and keeps the path. The section methods then append their elements, and the per-item methods
' open and close <det> and <imposto> across several calls. TELVARIX_FECHA_XML closes the root
' elements and the file, then reads the file back. Values are joined into tags by string
' concatenation, so element order and nesting depend entirely on the order of the caller's calls.
' Most Functions check and format their arguments with TELVARIX_DIVERSOS helpers, show a MsgBox
' when there is a problem and return False.
Imports System.IO


''' <summary>
''' The ComClass attribute also exposes the public members to COM clients, so a COM caller has to
''' follow the same order of calls as a .NET caller.
''' </summary>
<ComClass()> _
Public Class TELVARIX_GERAXML
    ''' <summary>
    ''' Nothing until TELVARIX_INICIA_XML succeeds. Before that, methods with a Catch report the
    ''' error and return False, while the plain Subs throw to the caller.
    ''' </summary>
    Private SW As System.IO.StreamWriter
    ''' <summary>
    ''' Caption for the MsgBox calls in most Catch blocks and a few checks; the field-validation
    ''' messages pass their own captions instead.
    ''' </summary>
    Const sTitulo As String = "Atenção"
    ''' <summary>
    ''' Path of the file currently being written. It stays empty until the first successful
    ''' TELVARIX_INICIA_XML. TELVARIX_FECHA_XML reads the file back only when
    ''' TELVARIX_DIVERSOS.VerificaFile accepts this path, and otherwise leaves XMLGerada unchanged.
    ''' </summary>
    Private CaminhoXmlGravaPastas As String = ""

    ''' <summary>
    ''' Trims the folder text, passes it through TELVARIX_DIVERSOS.TiraPonto, removes every
    ''' backslash from what that returns and trims again, so the returned string contains no path
    ''' separators.
    ''' </summary>
    Private Function VerificaPastaArquivo(ByVal sPasta As String) As String
        Return Trim(Replace(TELVARIX_DIVERSOS.TiraPonto(Trim(sPasta)), "\", ""))
    End Function


    ''' <summary>
    ''' Backing field of XMLGerada. It is Nothing until TELVARIX_FECHA_XML reads a file back, and a
    ''' later document overwrites it only when its file is found.
    ''' </summary>
    Private sChaveGerada As String
    ''' <summary>
    ''' Filled by TELVARIX_FECHA_XML with the whole document as read back from disk.
    ''' </summary>
    Public Property XMLGerada() As String
        Get
            Return sChaveGerada
        End Get
        Set(ByVal Value As String)
            sChaveGerada = Value
        End Set
    End Property

    ''' <summary>
    ''' Concatenates cUF, the year and month of DataEmissao as yyMM, CNPJ, Modelo, nSAT, nCFSat and
    ''' cNF, then appends the text that TELVARIX_DIVERSOS.Calculo_DV11 returns for that string. The
    ''' result is returned only when it is 44 characters long. With a two-digit cUF and a
    ''' 14-character CNPJ, the parts before the check digit add up to 2+4+14+2+9+6+6 = 43
    ''' characters. Any conversion failure shows the message and returns an empty string.
    ''' </summary>
    Private Function TELVARIX_ChaveNFE(ByVal cUF As Byte, ByVal DataEmissao As String, ByVal CNPJ As String, ByVal Modelo As String, ByVal nSAT As String, ByVal nCFSat As String, ByVal cNF As String) As String
        Dim sChave As String = ""

        Try
            ' Modelo is parsed with CDbl and re-printed with two digits, so "5" becomes "05". A
            ' non-numeric value throws and lands in the Catch, which returns an empty key.
            Modelo = CDbl(Modelo).ToString("00")
            cUF = CByte(CDbl(cUF).ToString("00"))
            ' nSAT is padded to nine digits, and nCFSat and cNF to six: "123" becomes "000000123"
            ' and "42" becomes "000042". Decimals are rounded by ToString, so "41.6" also becomes
            ' "000042".
            nSAT = CDbl(nSAT).ToString("000000000")
            nCFSat = CDbl(nCFSat).ToString("000000")
            cNF = CDbl(cNF).ToString("000000")

            ' CDate parses DataEmissao with the current culture, and "yyMM" keeps the last two
            ' digits of the year followed by the two-digit month. CNPJ is concatenated exactly as
            ' passed, so any punctuation or spaces in it change the length tested below.
            Dim sCodigoABnTestar As String = Trim(cUF & Format(CDate(DataEmissao), "yyMM") & CNPJ & Modelo & nSAT & nCFSat & cNF)
            Dim iDV As String = TELVARIX_DIVERSOS.Calculo_DV11(sCodigoABnTestar)

            sChave = sCodigoABnTestar & iDV
            ' A result of any other length shows the message and returns an empty string rather
            ' than a partial key.
            If Len(sChave) <> 44 Then
                MsgBox("Erro ao gerar a chave de acesso.", MsgBoxStyle.Critical, "TELVARIX")
                sChave = ""
            End If

        Catch obErro As Exception
            MsgBox(obErro.Message, MsgBoxStyle.Critical, sTitulo)

        End Try
        Return sChave
    End Function

    ''' <summary>
    ''' Starts a new document. It makes sure the folder path ends in a backslash and checks the
    ''' folder with TELVARIX_DIVERSOS.VerificaDiretorio. It then creates &lt;NumeroCupom&gt;-CFe.xml
    ''' there, writes the XML declaration, opens &lt;CFe&gt; and &lt;infCFe versaoDadosEnt&gt; and
    ''' writes the complete &lt;ide&gt; block. It returns True only when all of that succeeded; on
    ''' False, SW does not refer to an open writer for the new file.
    ''' </summary>
    Public Function TELVARIX_INICIA_XML(ByVal GravaArquivoEm As String, ByVal CNPJSoftHouse As String, ByVal SignAC As String, ByVal NumeroCaixa As String, ByVal NumeroCupom As String, Optional ByVal VersaoDados As String = "0.06") As Boolean
        ' Setting the result to False first means every Exit Function and every caught exception
        ' returns False.
        TELVARIX_INICIA_XML = False
        Try
            'arquivo SAT
            If Right(GravaArquivoEm.Trim, 1) <> "\" Then GravaArquivoEm = GravaArquivoEm & "\"

            ' The check runs on the path after the backslash has been added. A failed check
            ' returns False before any file is created and before an earlier writer is closed.
            If TELVARIX_DIVERSOS.VerificaDiretorio(GravaArquivoEm.Trim) = False Then
                MsgBox("Verifique pasta para gravar XML", MsgBoxStyle.Critical, sTitulo)
                Exit Function
            End If

            ' Kept so TELVARIX_FECHA_XML can reopen the same file, so it must match the path given
            ' to File.CreateText below.
            CaminhoXmlGravaPastas = GravaArquivoEm & NumeroCupom & "-CFe.xml"

            ' A writer still open from an earlier document is closed as it stands, without its
            ' closing tags and without refreshing XMLGerada.
            If SW IsNot Nothing Then SW.Close()
            ' File.CreateText creates the file, or overwrites an existing one with the same cupom
            ' number, and writes UTF-8 without a byte-order mark, which matches the declaration on
            ' the next line.
            SW = IO.File.CreateText(GravaArquivoEm & NumeroCupom & "-CFe.xml")
            SW.WriteLine("<?xml version=""1.0"" encoding=""UTF-8""?>")

            SW.WriteLine("<CFe>")
            ' <infCFe> and <CFe> stay open until TELVARIX_FECHA_XML, so every section method
            ' writes inside them.
            SW.WriteLine("<infCFe versaoDadosEnt=""" & VersaoDados & """>")

            ' <ide> is complete after this call. Its three values are written exactly as passed,
            ' with no trimming or checks.
            SW.WriteLine("<ide>")
            SW.WriteLine("<CNPJ>" & CNPJSoftHouse & "</CNPJ>")
            SW.WriteLine("<signAC>" & SignAC & "</signAC>")
            SW.WriteLine("<numeroCaixa>" & NumeroCaixa & "</numeroCaixa>")
            SW.WriteLine("</ide>")

            TELVARIX_INICIA_XML = True

        Catch obErro As Exception
            MsgBox(obErro.Message, MsgBoxStyle.Critical, sTitulo)
            ' The writer is closed but SW keeps its reference, so later section calls on this
            ' instance throw. The Functions report that in their Catch and return False.
            If SW IsNot Nothing Then SW.Close()

        End Try
    End Function

    ''' <summary>
    ''' Finishes the document: writes the two closing tags, flushes and closes the writer, then, if
    ''' the file exists, reads its whole text into XMLGerada. Any error, including SW being Nothing,
    ''' is shown in a MsgBox and not rethrown, so the caller's only sign of failure is XMLGerada
    ''' keeping its old value.
    ''' </summary>
    Public Sub TELVARIX_FECHA_XML()
        Try
            SW.WriteLine("</infCFe>")
            SW.WriteLine("</CFe>")

            ' Flush and Close must come before the read. Without them the buffered lines would not
            ' yet be on disk, and the open write handle would make File.OpenText fail with a
            ' sharing error.
            SW.Flush()
            SW.Close()

            Dim SR As StreamReader = Nothing
            If TELVARIX_DIVERSOS.VerificaFile(CaminhoXmlGravaPastas) Then
                SR = File.OpenText(CaminhoXmlGravaPastas)

                XMLGerada = SR.ReadToEnd()

                SR.Close()
                SR = Nothing

            End If

        Catch obErro As Exception
            MsgBox(obErro.Message, MsgBoxStyle.Critical, sTitulo)

        End Try
    End Sub

    ''' <summary>
    ''' Writes the &lt;emit&gt; block. A blank CNPJ, Nome, Logradouro, Bairro, Municipio or IE, or a
    ''' CEP shorter than 8 characters after trimming, shows a message and returns False before
    ''' anything is written, so a corrected call can follow. Fantasia, Numero and Complemento are
    ''' optional.
    ''' </summary>
    Public Function TELVARIX_Emitente(ByVal CNPJ As String, ByVal Nome As String, ByVal Fantasia As String, ByVal Logradouro As String, ByVal Numero As String, ByVal Complemento As String, ByVal Bairro As String, ByVal Municipio As String, ByVal CEP As String, ByVal IE As String, ByVal IM As String, ByVal cRegTrib As String, ByVal cRegTribISSQN As String, ByVal indRatISSQN As String) As Boolean
        TELVARIX_Emitente = False
        Try
            If Trim(CNPJ) = "" Then
                MsgBox("O campo 'CÓDIGO DO CNPJ' do EMITENTE, deverá ser informado de forma correta. ", MsgBoxStyle.Critical, "Erro na criação de sua NF-e")
                Exit Function
            Else
                CNPJ = Trim(CNPJ)
            End If

            If Trim(Nome) = "" Then
                MsgBox("O campo 'NOME' do EMITENTE, deverá ser informado de forma correta. ", MsgBoxStyle.Critical, "Erro na criação de sua NF-e")
                Exit Function
            Else
                Nome = TELVARIX_DIVERSOS.FormataCampo(Nome, TELVARIX_DIVERSOS.FormatarEM.Texto, 120, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            End If

            If Trim(Fantasia) = "" Then
                'nome fantasia não é obrigatório
            Else
                Fantasia = TELVARIX_DIVERSOS.FormataCampo(Fantasia, TELVARIX_DIVERSOS.FormatarEM.Texto, 60, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            End If
            If Trim(Logradouro) = "" Then
                MsgBox("O campo 'LOGRADOURO' do EMITENTE, deverá ser informado de forma correta. ", MsgBoxStyle.Critical, "Erro na criação de sua NF-e")
                Exit Function
            Else
                Logradouro = TELVARIX_DIVERSOS.FormataCampo(Logradouro, TELVARIX_DIVERSOS.FormatarEM.Texto, 60, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            End If

            If Trim(Numero) = "" Then
                ' A blank number becomes the literal "S/N" instead of an empty value;
                ' TELVARIX_Retirada and TELVARIX_Entrega do the same.
                Numero = "S/N"
            Else
                Numero = TELVARIX_DIVERSOS.FormataCampo(Numero, TELVARIX_DIVERSOS.FormatarEM.Texto, 60, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            End If

            If Trim(Complemento) <> "" Then
                Complemento = Trim(TELVARIX_DIVERSOS.TiraAcentos(Complemento))
                Complemento = TELVARIX_DIVERSOS.FormataCampo(Complemento, TELVARIX_DIVERSOS.FormatarEM.Texto, 60, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            End If

            If Trim(Bairro) = "" Then
                MsgBox("O campo 'BAIRRO' do EMITENTE, deverá ser informado de forma correta. ", MsgBoxStyle.Critical, "Erro na criação de sua NF-e")
                Exit Function
            Else
                Bairro = TELVARIX_DIVERSOS.FormataCampo(Bairro, TELVARIX_DIVERSOS.FormatarEM.Texto, 60, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            End If

            If Trim(Municipio) = "" Then
                MsgBox("O campo 'NOME DO MUNICÍPIO' do EMITENTE, deverá ser informado de forma correta. ", MsgBoxStyle.Critical, "Erro na criação de sua NF-e")
                Exit Function
            Else
                Municipio = TELVARIX_DIVERSOS.FormataCampo(Municipio, TELVARIX_DIVERSOS.FormatarEM.Texto, 60, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            End If
            ' The length is measured on the trimmed text before TiraPonto, so "12345-678" (9
            ' characters) passes and "1234567" (7) fails. Any value of 8 or more characters goes
            ' on to the inner branch.
            If Len(Trim(CEP)) < 8 Then
                MsgBox("O campo 'CEP' do EMITENTE, deverá ser informado de forma correta. ", MsgBoxStyle.Critical, "Erro na criação de sua NF-e")
                Exit Function
            Else
                If Trim(CEP) <> "" Then
                    CEP = TELVARIX_DIVERSOS.TiraPonto(CEP)
                    CEP = TELVARIX_DIVERSOS.FormataCampo(CEP, TELVARIX_DIVERSOS.FormatarEM.Texto, 8, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
                End If
            End If
            If Trim(IE) = "" Then
                MsgBox("O campo 'INSCRIÇÃO ESTADUAL' do EMITENTE, deverá ser informado de forma correta. ", MsgBoxStyle.Critical, "Erro na criação de sua NF-e")
                Exit Function
            Else
                IE = TELVARIX_DIVERSOS.TiraPonto(IE)
                IE = TELVARIX_DIVERSOS.FormataCampo(IE, TELVARIX_DIVERSOS.FormatarEM.Texto, 13, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            End If

            ' <emit> carries, in this order, CNPJ trimmed, IE after TiraPonto and FormataCampo
            ' with 13, then IM, cRegTrib, cRegTribISSQN and indRatISSQN.
            SW.WriteLine("<emit>")
            SW.WriteLine("<CNPJ>" & CNPJ & "</CNPJ>")
            SW.WriteLine("<IE>" & IE & "</IE>")

            ' IM is compared without trimming, so a value made only of spaces still produces an
            ' <IM> element, whereas cRegTrib and cRegTribISSQN are tested trimmed.
            If IM <> "" Then
                SW.WriteLine("<IM>" & IM & "</IM>")
            End If

            If Trim(cRegTrib) <> "" Then SW.WriteLine("<cRegTrib>" & cRegTrib & "</cRegTrib>")
            If Trim(cRegTribISSQN) <> "" Then SW.WriteLine("<cRegTribISSQN>" & cRegTribISSQN & "</cRegTribISSQN>")

            ' indRatISSQN has no check and is written even when empty, giving
            ' <indRatISSQN></indRatISSQN>.
            SW.WriteLine("<indRatISSQN>" & indRatISSQN & "</indRatISSQN>")

            SW.WriteLine("</emit>")

            TELVARIX_Emitente = True

        Catch obErro As Exception
            MsgBox("Erro Destinatario " & obErro.Message, MsgBoxStyle.Critical, sTitulo)

        End Try

    End Function

    ''' <summary>
    ''' Writes &lt;dest&gt;. No field is required, so this returns False only on an exception. With
    ''' a blank CNPJCPF the element is written empty, and the name is dropped as well.
    ''' </summary>
    Public Function TELVARIX_Destinatario(ByVal CNPJCPF As String, ByVal Nome As String) As Boolean
        TELVARIX_Destinatario = False
        Try
            CNPJCPF = TELVARIX_DIVERSOS.TiraAcentos(CNPJCPF)

            If Trim(Nome) = "" Then

            Else
                Nome = TELVARIX_DIVERSOS.FormataCampo(Nome, TELVARIX_DIVERSOS.FormatarEM.Texto, 60, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
                Nome = TELVARIX_DIVERSOS.TiraAcentos(Nome)
            End If

            SW.WriteLine("<dest>")
            If CNPJCPF.Trim() <> "" Then
                ' The choice uses the untrimmed length after TiraAcentos: more than 11 characters
                ' writes <CNPJ>, and 11 or fewer writes <CPF>. "12345678901" (11) becomes a CPF,
                ' but the same digits with a leading space count 12 and go to <CNPJ>. The written
                ' value is not trimmed either.
                If Len(CNPJCPF) > 11 Then
                    SW.WriteLine("<CNPJ>" & CNPJCPF & "</CNPJ>")
                Else
                    SW.WriteLine("<CPF>" & CNPJCPF & "</CPF>")
                End If

                If Trim(Nome) <> "" Then SW.WriteLine("<xNome>" & Nome & "</xNome>")
            End If
            SW.WriteLine("</dest>")

            TELVARIX_Destinatario = True

        Catch obErro As Exception
            MsgBox("Erro Destinatario " & obErro.Message, MsgBoxStyle.Critical, sTitulo)

        End Try
    End Function

    ''' <summary>
    ''' Opens &lt;autXML&gt;. TELVARIX_Obter_XML then writes one CPF or CNPJ per call.
    ''' </summary>
    Public Sub TELVARIX_Obter_XML_Abre()
        SW.WriteLine("<autXML>")
    End Sub



    ''' <summary>
    ''' Writes one document number into the open &lt;autXML&gt; group. After TiraPonto and trimming,
    ''' exactly 11 characters writes &lt;CPF&gt;; any other length, zero included, writes
    ''' &lt;CNPJ&gt;, and the call still returns True.
    ''' </summary>
    Public Function TELVARIX_Obter_XML(ByVal CNPJCPF As String) As Boolean
        TELVARIX_Obter_XML = False

        Try
            If Len(TELVARIX_DIVERSOS.TiraPonto(Trim(CNPJCPF))) = 11 Then
                SW.WriteLine("<CPF>" & TELVARIX_DIVERSOS.TiraPonto(CNPJCPF).Trim & "</CPF>")
            Else
                SW.WriteLine("<CNPJ>" & TELVARIX_DIVERSOS.TiraPonto(CNPJCPF).Trim & "</CNPJ>")
            End If

            TELVARIX_Obter_XML = True

        Catch obErro As Exception
            MsgBox(obErro.Message, MsgBoxStyle.Critical)

        End Try
    End Function

    ''' <summary>
    ''' Writes &lt;retirada&gt;. CNPJCPF, Logradouro, Bairro, CodMunicipio and UF are required, and
    ''' each failure shows a message and returns False before any output. Municipio is not checked;
    ''' it is cut to its first 60 characters with Mid when written.
    ''' </summary>
    Public Function TELVARIX_Retirada(ByVal CNPJCPF As String, ByVal Logradouro As String, ByVal numero As String, ByVal Complemento As String, ByVal Bairro As String, ByVal CodMunicipio As String, ByVal Municipio As String, ByVal UF As String) As Boolean
        TELVARIX_Retirada = False
        Try
            CNPJCPF = TELVARIX_DIVERSOS.TiraPonto(CNPJCPF)

            If Trim(CNPJCPF) = "" Then
                MsgBox("O campo 'CÓDIGO DO CNPJ' do EMITENTE, deverá ser informado de forma correta. ", MsgBoxStyle.Critical, "Erro na criação de sua NF-e")
                Exit Function
            Else
                CNPJCPF = TELVARIX_DIVERSOS.FormataCampo(CNPJCPF, TELVARIX_DIVERSOS.FormatarEM.Texto, 14, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            End If

            If Trim(Logradouro) = "" Then
                MsgBox("O campo 'LOGRADOURO' do EMITENTE, deverá ser informado de forma correta. ", MsgBoxStyle.Critical, "Erro na criação de sua NF-e")
                Exit Function
            Else
                Logradouro = TELVARIX_DIVERSOS.TiraAcentos(Logradouro)
                Logradouro = TELVARIX_DIVERSOS.FormataCampo(Logradouro, TELVARIX_DIVERSOS.FormatarEM.Texto, 60, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            End If

            If Trim(numero) = "" Then
                numero = "S/N"
            Else
                numero = TELVARIX_DIVERSOS.TiraPonto(numero)
                numero = TELVARIX_DIVERSOS.FormataCampo(numero, TELVARIX_DIVERSOS.FormatarEM.Texto, 60, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            End If

            If Trim(Complemento) <> "" Then
                Complemento = TELVARIX_DIVERSOS.TiraAcentos(Complemento)
                Complemento = TELVARIX_DIVERSOS.FormataCampo(Complemento, TELVARIX_DIVERSOS.FormatarEM.Texto, 60, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            End If

            If Trim(Bairro) = "" Then
                MsgBox("O campo 'BAIRRO' do EMITENTE, deverá ser informado de forma correta. ", MsgBoxStyle.Critical, "Erro na criação de sua NF-e")
                Exit Function
            Else
                Bairro = TELVARIX_DIVERSOS.TiraAcentos(Bairro)
                Bairro = TELVARIX_DIVERSOS.FormataCampo(Bairro, TELVARIX_DIVERSOS.FormatarEM.Texto, 60, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            End If

            If Trim(CodMunicipio) = "" Then
                'ENTIDADE - Código do município (tabela do IBGE), informar 9999999 para operações com o exterior.
                MsgBox("O campo 'CÓDIGO DO MUNICÍPIO' do EMITENTE, deverá ser informado de forma correta. ", MsgBoxStyle.Critical, "Erro na criação de sua NF-e")
                Exit Function
            Else
                CodMunicipio = TELVARIX_DIVERSOS.TiraPonto(CodMunicipio)
                CodMunicipio = TELVARIX_DIVERSOS.FormataCampo(CodMunicipio, TELVARIX_DIVERSOS.FormatarEM.Texto, 7, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            End If

            If Trim(UF) = "" Then
                MsgBox("O campo 'SIGLA DO UF' do EMITENTE, deverá ser informado de forma correta. ", MsgBoxStyle.Critical, "Erro na criação de sua NF-e")
                Exit Function
            Else
                UF = TELVARIX_DIVERSOS.FormataCampo(UF, TELVARIX_DIVERSOS.FormatarEM.Texto, 2, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            End If

            SW.WriteLine("<retirada>")

            ' The number goes into <CNPJ> whatever its length, whereas TELVARIX_Destinatario and
            ' TELVARIX_Obter_XML switch to <CPF> by length.
            SW.WriteLine("<CNPJ>" & CNPJCPF & "</CNPJ>")
            SW.WriteLine("<xLgr>" & Logradouro & "</xLgr>")
            SW.WriteLine("<nro>" & numero & "</nro>")
            If Complemento <> "" Then
                SW.WriteLine("<xCpl>" & Complemento & "</xCpl>")
            End If
            SW.WriteLine("<xBairro>" & Bairro & "</xBairro>")
            SW.WriteLine("<cMun>" & CodMunicipio & "</cMun>")
            SW.WriteLine("<xMun>" & Mid(Municipio, 1, 60) & "</xMun>")
            SW.WriteLine("<UF>" & UF & "</UF>")

            SW.WriteLine("</retirada>")

            TELVARIX_Retirada = True

        Catch obErro As Exception
            MsgBox("Erro Retirada " & obErro.Message, MsgBoxStyle.Critical, sTitulo)

        End Try
    End Function

    ''' <summary>
    ''' Writes &lt;entrega&gt;. Logradouro, Bairro and UF are required, and each failure shows a
    ''' message and returns False before any output. The block has no document number and no
    ''' municipality code, and each text field is cut again to 60 characters with Mid as it is
    ''' written.
    ''' </summary>
    Public Function TELVARIX_Entrega(ByVal Logradouro As String, ByVal numero As String, ByVal Complemento As String, ByVal Bairro As String, ByVal Municipio As String, ByVal UF As String) As Boolean
        TELVARIX_Entrega = False
        Try
            If Trim(Logradouro) = "" Then
                MsgBox("O campo 'LOGRADOURO' do DESTINATARIO, deverá ser informado de forma correta. ", MsgBoxStyle.Critical, "Erro na criação de sua NF-e")
                Exit Function
            Else
                Logradouro = TELVARIX_DIVERSOS.TiraAcentos(Logradouro)
                Logradouro = TELVARIX_DIVERSOS.FormataCampo(Logradouro, TELVARIX_DIVERSOS.FormatarEM.Texto, 60, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            End If

            If Trim(numero) = "" Then
                numero = "S/N"
            Else
                numero = TELVARIX_DIVERSOS.TiraPonto(numero)
                numero = TELVARIX_DIVERSOS.FormataCampo(numero, TELVARIX_DIVERSOS.FormatarEM.Texto, 60, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            End If

            If Trim(Complemento) <> "" Then
                Complemento = TELVARIX_DIVERSOS.TiraAcentos(Complemento)
                Complemento = TELVARIX_DIVERSOS.FormataCampo(Complemento, TELVARIX_DIVERSOS.FormatarEM.Texto, 60, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            End If

            If Trim(Bairro) = "" Then
                MsgBox("O campo 'BAIRRO' do DESTINATARIO, deverá ser informado de forma correta. ", MsgBoxStyle.Critical, "Erro na criação de sua NF-e")
                Exit Function
            Else
                Bairro = TELVARIX_DIVERSOS.TiraAcentos(Bairro)
                Bairro = TELVARIX_DIVERSOS.FormataCampo(Bairro, TELVARIX_DIVERSOS.FormatarEM.Texto, 60, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            End If

            If Trim(UF) = "" Then
                MsgBox("O campo 'SIGLA DO UF' do DESTINATARIO, deverá ser informado de forma correta. ", MsgBoxStyle.Critical, "Erro na criação de sua NF-e")
                Exit Function
            Else
                UF = TELVARIX_DIVERSOS.FormataCampo(UF, TELVARIX_DIVERSOS.FormatarEM.Texto, 2, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            End If


            SW.WriteLine("<entrega>")

            SW.WriteLine("<xLgr>" & Mid(Logradouro, 1, 60) & "</xLgr>")
            SW.WriteLine("<nro>" & Mid(numero, 1, 60) & "</nro>")
            ' Unlike the pickup block, xMun is written even when empty.
            If Trim(Complemento) <> "" Then
                SW.WriteLine("<xCpl>" & Mid(Complemento, 1, 60) & "</xCpl>")
            End If
            SW.WriteLine("<xBairro>" & Mid(Bairro, 1, 60) & "</xBairro>")
            SW.WriteLine("<xMun>" & Mid(Municipio, 1, 60) & "</xMun>")
            SW.WriteLine("<UF>" & UF & "</UF>")

            SW.WriteLine("</entrega>")

            TELVARIX_Entrega = True

        Catch obErro As Exception
            MsgBox("Erro Entrega " & obErro.Message, MsgBoxStyle.Critical, sTitulo)

        End Try
    End Function

    ''' <summary>
    ''' Opens &lt;det nItem&gt;, writes and closes &lt;prod&gt;, and leaves &lt;det&gt; open. The
    ''' tax calls, TELVARIX_Produto_Fecha_imposto and TELVARIX_Produto_Fecha complete the item. Any
    ''' validation failure returns False before anything is written.
    ''' </summary>
    Public Function TELVARIX_Produto(ByVal NumItem As String, ByVal CodProduto As String, ByVal cEAN As String, ByVal Descricao As String, ByVal NCM As String, ByVal CFOP As String, ByVal uCom As String, ByVal qCom As String, ByVal vUnCom As String, indRegra As TELVARIX_DIVERSOS.indRegra, ByVal VDesconto As String, ByVal vOutros As String, ByVal vRatDesc As String, vRatAcr As String, ByVal xCampoDet As String, ByVal xTextoDet As String) As Boolean
        TELVARIX_Produto = False
        Try
            If Trim(CodProduto) = "" Then
                MsgBox("O campo 'CÓDIGO DO PRODUTO/SERVIÇO', deverá ser informado de forma correta. ", MsgBoxStyle.Critical, "Erro na criação de sua NF-e")
                Exit Function
            Else
                CodProduto = TELVARIX_DIVERSOS.FormataCampo(CodProduto, TELVARIX_DIVERSOS.FormatarEM.Texto, 60, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            End If

            If Trim(Descricao) = "" Then
                MsgBox("O campo 'DESCRIÇÃO DO PRODUTO/SERVIÇO', deverá ser informado de forma correta. ", MsgBoxStyle.Critical, "Erro na criação de sua NF-e")
                Exit Function
            Else
                ' Descricao goes through TiraAcentos and then FormataCampo with 120, while
                ' CodProduto goes only through FormataCampo with 60.
                Descricao = TELVARIX_DIVERSOS.TiraAcentos(Descricao)
                Descricao = TELVARIX_DIVERSOS.FormataCampo(Descricao, TELVARIX_DIVERSOS.FormatarEM.Texto, 120, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            End If

            ' A blank NCM is left untouched. The <NCM> element below is skipped only when NCM is
            ' exactly empty, so a value made of spaces still writes it.
            If Trim(NCM) <> "" Then
                NCM = TELVARIX_DIVERSOS.TiraPonto(NCM)
                NCM = TELVARIX_DIVERSOS.FormataCampo(NCM, TELVARIX_DIVERSOS.FormatarEM.Texto, 8, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            End If

            If Trim(CFOP) = "" Then
                MsgBox("O campo 'CFOP DO PRODUTO/SERVIÇO', deverá ser informado de forma correta. ", MsgBoxStyle.Critical, "Erro na criação de sua NF-e")
                Exit Function
            Else
                CFOP = TELVARIX_DIVERSOS.TiraPonto(CFOP)
                CFOP = TELVARIX_DIVERSOS.FormataCampo(CFOP, TELVARIX_DIVERSOS.FormatarEM.Texto, 4, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            End If

            If Trim(qCom) = "" Then
                MsgBox("O campo 'QUANTIDADE Comercial DO PRODUTO/SERVIÇO', deverá ser informado de forma correta. ", MsgBoxStyle.Critical, "Erro na criação de sua NF-e")
                Exit Function
            Else
                ' qCom is parsed and re-printed with four decimals, using the current culture's
                ' group and decimal separators, before FormataCampo. Under a culture with "," for
                ' groups and "." for decimals, "1234.5" becomes "1,234.5000".
                qCom = CDbl(qCom).ToString("###,###,##0.0000")
                qCom = TELVARIX_DIVERSOS.FormataCampo(qCom, TELVARIX_DIVERSOS.FormatarEM.Valor, 12, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            End If

            If Trim(vUnCom) = "" Then
                MsgBox("O campo 'VALOR UNITÁRIO Comercial DO PRODUTO/SERVIÇO', deverá ser informado de forma correta. ", MsgBoxStyle.Critical, "Erro na criação de sua NF-e")
                Exit Function
            Else
                ' vUnCom keeps two decimals, so "2.999" is rounded to "3.00". A non-numeric amount
                ' throws, and the Catch returns False with nothing of the item written.
                vUnCom = CDbl(vUnCom).ToString("###,###,##0.00")
                vUnCom = TELVARIX_DIVERSOS.FormataCampo(vUnCom, TELVARIX_DIVERSOS.FormatarEM.Valor, 16, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            End If

            If Trim(uCom) = "" Then
                MsgBox("O campo 'UNIDADE Comercial DO PRODUTO/SERVIÇO', deverá ser informado de forma correta. ", MsgBoxStyle.Critical, "Erro na criação de sua NF-e")
                Exit Function
            Else
                uCom = TELVARIX_DIVERSOS.TiraAcentos(uCom)
                uCom = TELVARIX_DIVERSOS.FormataCampo(uCom, TELVARIX_DIVERSOS.FormatarEM.Texto, 6, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            End If

            If Trim(VDesconto) <> "" Then
                VDesconto = CDbl(VDesconto).ToString("###,###,##0.00")
                VDesconto = TELVARIX_DIVERSOS.FormataCampo(VDesconto, TELVARIX_DIVERSOS.FormatarEM.Valor, 15, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            Else
                ' A blank discount becomes "0.00", and so does a blank vOutros below, so the blank
                ' case still writes <vDesc>0.00</vDesc> and <vOutro>0.00</vOutro>.
                VDesconto = "0.00"

            End If

            If Trim(vOutros) <> "" Then
                vOutros = CDbl(vOutros).ToString("###,###,##0.00")
                vOutros = TELVARIX_DIVERSOS.FormataCampo(vOutros, TELVARIX_DIVERSOS.FormatarEM.Valor, 15, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            Else
                vOutros = "0.00"
            End If

            If Trim(vRatDesc) <> "" Then
                vRatDesc = CDbl(vRatDesc).ToString("###,###,##0.00")
                vRatDesc = TELVARIX_DIVERSOS.FormataCampo(vRatDesc, TELVARIX_DIVERSOS.FormatarEM.Valor, 15, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            Else
                vRatDesc = ""
            End If

            If Trim(vRatAcr) <> "" Then
                vRatAcr = CDbl(vRatAcr).ToString("###,###,##0.00")
                vRatAcr = TELVARIX_DIVERSOS.FormataCampo(vRatAcr, TELVARIX_DIVERSOS.FormatarEM.Valor, 15, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            Else
                vRatAcr = ""
            End If

            ' Int converts the item number and rounds it down: "3" gives 3 and "3.9" gives 3. The
            ' whole line is built before it is written, so a non-numeric NumItem throws here and
            ' nothing of this item reaches the file.
            SW.WriteLine("<det nItem=""" & Int(Trim(NumItem)) & """>")

            SW.WriteLine("<prod>")

            SW.WriteLine("<cProd>" & CodProduto & "</cProd>")
            SW.WriteLine("<xProd>" & Descricao & "</xProd>")

            If NCM <> "" Then
                SW.WriteLine("<NCM>" & NCM & "</NCM>")
            End If

            SW.WriteLine("<CFOP>" & CFOP & "</CFOP>")
            SW.WriteLine("<uCom>" & uCom & "</uCom>")

            SW.WriteLine("<qCom>" & qCom & "</qCom>")
            SW.WriteLine("<vUnCom>" & vUnCom & "</vUnCom>")

            ' Any indRegra other than Arredondamento writes T.
            If indRegra = TELVARIX_DIVERSOS.indRegra.Arredondamento Then
                SW.WriteLine("<indRegra>A</indRegra>")
            Else
                SW.WriteLine("<indRegra>T</indRegra>")
            End If

            If Trim(VDesconto) <> "" Then SW.WriteLine("<vDesc>" & VDesconto & "</vDesc>")
            If Trim(vOutros) <> "" Then SW.WriteLine("<vOutro>" & vOutros & "</vOutro>")
            ' The item note is written only when both the field name and its text are non-blank.
            ' The name goes into the attribute trimmed, and the text is written as passed.
            If Trim(xCampoDet) <> "" And Trim(xTextoDet) <> "" Then
                SW.WriteLine("<obsFiscoDet xCampoDet=""" & xCampoDet.Trim & """>")
                SW.WriteLine("<xTextoDet>" & xTextoDet & "</xTextoDet>")
                SW.WriteLine("</obsFiscoDet>")
            End If
            SW.WriteLine("</prod>")
            TELVARIX_Produto = True

        Catch obErro As Exception
            MsgBox("Erro Produto " & obErro.Message, MsgBoxStyle.Critical, sTitulo)
        End Try
    End Function

    ''' <summary>
    ''' Writes &lt;imposto&gt;, the optional &lt;vItem12741&gt; and one ICMS group chosen by CST.
    ''' pICMS is required for every CST, even for groups that do not write it. Orig and CST are
    ''' enums, and concatenation writes their underlying numbers.
    ''' </summary>
    Public Function TELVARIX_Produto_ICMS(ByVal Orig As TELVARIX_DIVERSOS.eOrigemMercadoria, ByVal CST As TELVARIX_DIVERSOS.IcmsTaxCode, ByVal pICMS As String, ByVal vTotTrib As String) As Boolean
        TELVARIX_Produto_ICMS = False

        Try
            If Trim(Orig) = "" Then
                MsgBox("O campo 'Origem da mercadoria', deverá ser informado de forma correta. ", MsgBoxStyle.Critical, "Erro na criação de sua NF-e")
                Exit Function
            End If

            If Trim(CST) = "" Then
                MsgBox("O campo 'Tributação do ICMS/CST', deverá ser informado de forma correta. ", MsgBoxStyle.Critical, "Erro na criação de sua NF-e")
                Exit Function
            End If

            If Trim(pICMS) = "" Then
                MsgBox("O campo 'Alíquota do imposto', deverá ser informado de forma correta. ", MsgBoxStyle.Critical, "Erro na criação de sua NF-e")
                Exit Function
            Else
                pICMS = CDbl(pICMS).ToString("###,###,##0.00")
                pICMS = TELVARIX_DIVERSOS.FormataCampo(pICMS, TELVARIX_DIVERSOS.FormatarEM.Valor, 7, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            End If


            If Trim(vTotTrib) = "" Then

            Else
                vTotTrib = CDbl(vTotTrib).ToString("###,###,##0.00")
                vTotTrib = TELVARIX_DIVERSOS.FormataCampo(vTotTrib, TELVARIX_DIVERSOS.FormatarEM.Valor, 15, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            End If

            ' Opens <imposto> and leaves it open. The IPI, PIS and COFINS calls for the same item
            ' must follow, and TELVARIX_Produto_Fecha_imposto closes it.
            SW.WriteLine("<imposto>")
            ' <vItem12741> is written only when vTotTrib is non-blank, and it becomes the first
            ' child of <imposto>.
            If Trim(vTotTrib) <> "" Then SW.WriteLine("<vItem12741>" & vTotTrib & "</vItem12741>")
            ' The ElseIf branches compare the enum with string literals, which Visual Basic
            ' converts to numbers for the comparison. A member whose value is 40, 41, 50 or 60
            ' selects <ICMS40>; 102, 300 or 500 select <ICMSSN102>, with the number written as
            ' <CSOSN>. A CST that matches no branch leaves <ICMS> empty and still returns True.
            SW.WriteLine("<ICMS>")

            ' The three named members share <ICMS00>. Only CST_Integralmente writes the literal
            ' 00; the other two write their enum number.
            If CST = TELVARIX_DIVERSOS.IcmsTaxCode.CST_Integralmente Or CST = TELVARIX_DIVERSOS.IcmsTaxCode.CST_Reducao_Base_Calculo Or CST = TELVARIX_DIVERSOS.IcmsTaxCode.CST_Outros Then
                SW.WriteLine("<ICMS00>")
                SW.WriteLine("<Orig>" & Orig & "</Orig>")
                If CST = TELVARIX_DIVERSOS.IcmsTaxCode.CST_Integralmente Then
                    SW.WriteLine("<CST>00</CST>")
                Else
                    SW.WriteLine("<CST>" & CST & "</CST>")
                End If

                SW.WriteLine("<pICMS>" & pICMS & "</pICMS>")
                SW.WriteLine("</ICMS00>")

            ElseIf CST = "40" Or CST = "41" Or CST = "50" Or CST = "60" Then
                SW.WriteLine("<ICMS40>")
                SW.WriteLine("<Orig>" & Orig & "</Orig>")
                SW.WriteLine("<CST>" & CST & "</CST>")
                SW.WriteLine("</ICMS40>")
            ElseIf CST = "102" Or CST = "300" Or CST = "500" Then
                SW.WriteLine("<ICMSSN102>")
                SW.WriteLine("<Orig>" & Orig & "</Orig>")
                SW.WriteLine("<CSOSN>" & CST & "</CSOSN>")
                SW.WriteLine("</ICMSSN102>")
            ElseIf CST = "900" Then
                SW.WriteLine("<ICMSSN900>")
                SW.WriteLine("<Orig>" & Orig & "</Orig>")
                SW.WriteLine("<CSOSN>" & CST & "</CSOSN>")
                ' Apart from <ICMS00>, this is the only group that writes pICMS.
                SW.WriteLine("<pICMS>" & pICMS & "</pICMS>")
                SW.WriteLine("</ICMSSN900>")
            End If

            SW.WriteLine("</ICMS>")
            TELVARIX_Produto_ICMS = True

        Catch obErro As Exception
            MsgBox("Erro ICMS " & obErro.Message, MsgBoxStyle.Critical, sTitulo)
            ' On an exception the whole document is closed through TELVARIX_FECHA_XML. The open
            ' <imposto> and <ICMS> stay unclosed in the file, and every later write on this
            ' instance fails until TELVARIX_INICIA_XML runs again.
            TELVARIX_FECHA_XML()
        End Try
    End Function

    ''' <summary>
    ''' Writes the &lt;IPI&gt; group into the open &lt;imposto&gt;. Amounts are re-formatted only
    ''' when they parse to a value above zero. An empty string stays empty and is still written
    ''' inside &lt;IPITrib&gt;, and "0" is written as typed. A non-numeric amount throws in CDbl and
    ''' returns False before &lt;IPI&gt; is opened.
    ''' </summary>
    Public Function TELVARIX_Produto_IPI(ByVal clEnq As String, ByVal CNPJProd As String, ByVal cSelo As String, ByVal qSelo As String, ByVal cEnq As String, ByVal CST As String, ByVal vBC As String, ByVal pIPI As String, ByVal vIPI As String, ByVal vUnid As String, ByVal qUnid As String, Optional TipoCalculo As TELVARIX_DIVERSOS.eTipoCalculo = TELVARIX_DIVERSOS.eTipoCalculo.EmValor) As Boolean
        TELVARIX_Produto_IPI = False

        Try
            If vBC <> "" Then
                If CDbl(vBC) > 0 Then
                    vBC = CDbl(vBC).ToString("###,###,##0.00")
                    vBC = TELVARIX_DIVERSOS.FormataCampo(vBC, TELVARIX_DIVERSOS.FormatarEM.Valor, 15, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
                End If
            End If

            If vIPI <> "" Then
                If CDbl(vIPI) > 0 Then
                    vIPI = CDbl(vIPI).ToString("###,###,##0.00")
                    vIPI = TELVARIX_DIVERSOS.FormataCampo(vIPI, TELVARIX_DIVERSOS.FormatarEM.Valor, 15, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
                End If
            End If

            If pIPI <> "" Then
                If CDbl(pIPI) > 0 Then
                    pIPI = CDbl(pIPI).ToString("###,###,##0.0000")
                    pIPI = TELVARIX_DIVERSOS.FormataCampo(pIPI, TELVARIX_DIVERSOS.FormatarEM.Valor, 15, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
                End If
            End If

            If vUnid <> "" Then
                If CDbl(vUnid) > 0 Then
                    vUnid = CDbl(vUnid).ToString("###,###,##0.0000")
                    vUnid = TELVARIX_DIVERSOS.FormataCampo(vUnid, TELVARIX_DIVERSOS.FormatarEM.Valor, 15, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
                End If
            End If

            If qUnid <> "" Then
                If CDbl(qUnid) > 0 Then
                    qUnid = CDbl(qUnid).ToString("###,###,##0.0000")
                    qUnid = TELVARIX_DIVERSOS.FormataCampo(qUnid, TELVARIX_DIVERSOS.FormatarEM.Valor, 15, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
                End If
            End If

            SW.WriteLine("<IPI>")

            ' The optional texts are written trimmed, and only when they are non-blank. A blank
            ' cEnq is written as 999.
            If clEnq.Trim <> "" Then SW.WriteLine("<clEnq>" & (clEnq.Trim) & "</clEnq>")
            If CNPJProd.Trim <> "" Then SW.WriteLine("<CNPJProd>" & (CNPJProd.Trim) & "</CNPJProd>")

            If cSelo.Trim <> "" Then SW.WriteLine("<cSelo>" & (cSelo.Trim) & "</cSelo>")
            If qSelo.Trim <> "" Then SW.WriteLine("<qSelo>" & (qSelo.Trim) & "</qSelo>")

            If cEnq.Trim = "" Then
                SW.WriteLine("<cEnq>999</cEnq>")
            Else
                SW.WriteLine("<cEnq>" & (cEnq.Trim) & "</cEnq>")
            End If

            ' CST 00, 49, 50 and 99 write <IPITrib>: vBC and pIPI when TipoCalculo is EmValor (the
            ' default), otherwise qUnid and vUnid, followed by vIPI. Every other CST, blank
            ' included, writes <IPINT> containing only the CST.
            If CST = "00" Or CST = "49" Or CST = "50" Or CST = "99" Then

                SW.WriteLine("<IPITrib>")
                SW.WriteLine("<CST>" & CST & "</CST>")

                If TipoCalculo = TELVARIX_DIVERSOS.eTipoCalculo.EmValor Then
                    SW.WriteLine("<vBC>" & vBC & "</vBC>")
                    SW.WriteLine("<pIPI>" & pIPI & "</pIPI>")
                Else
                    SW.WriteLine("<qUnid>" & qUnid & "</qUnid>")
                    SW.WriteLine("<vUnid>" & vUnid & "</vUnid>")
                End If

                SW.WriteLine("<vIPI>" & vIPI & "</vIPI>")
                SW.WriteLine("</IPITrib>")

            Else
                SW.WriteLine("<IPINT>")
                SW.WriteLine("<CST>" & CST & "</CST>")
                SW.WriteLine("</IPINT>")
            End If

            SW.WriteLine("</IPI>")
            TELVARIX_Produto_IPI = True

        Catch obErro As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, sTitulo)
        End Try
    End Function

    ''' <summary>
    ''' Writes the &lt;PIS&gt; group. CST is parsed and re-printed with two digits first, so "1"
    ''' becomes "01", and a blank or non-numeric CST throws there and returns False. pPIS is divided
    ''' by 100 before formatting, so "1.65" is written as "0.0165".
    ''' </summary>
    Public Function TELVARIX_Produto_PIS(ByVal CST As String, ByVal vBC As String, ByVal pPIS As String, ByVal vPIS As String, Optional ByVal qBCProd As String = "", Optional ByVal vAliqProd As String = "") As Boolean
        TELVARIX_Produto_PIS = False

        Try
            ' O CÓDIGO 09 - NÃO SE APLICA - DEVERÁ SER USADO NO CASO EM QUE A EMPRESA NÃO SE ENQUADRA NEM COMO CONTRIBUINTE DO PIS//COFINS
            CST = CDbl(CST).ToString("00") 'como vem "dois números", coloco o formato "00"
            If Trim(CST) = "" Then
                CST = "09"
                CST = Format(CST, "00")
            End If

            If Trim(vBC) <> "" Then
                vBC = CDbl(vBC).ToString("###,###,##0.00")
                vBC = TELVARIX_DIVERSOS.FormataCampo(vBC, TELVARIX_DIVERSOS.FormatarEM.Valor, 15, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            Else
                vBC = ""
            End If

            If Trim(pPIS) <> "" Then
                pPIS = pPIS / 100
                pPIS = CDbl(pPIS).ToString("###,###,##0.0000")
                pPIS = TELVARIX_DIVERSOS.FormataCampo(pPIS, TELVARIX_DIVERSOS.FormatarEM.Valor, 15, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            Else
                pPIS = ""
            End If

            If Trim(vPIS) <> "" Then
                vPIS = CDbl(vPIS).ToString("###,###,##0.00")
                vPIS = TELVARIX_DIVERSOS.FormataCampo(vPIS, TELVARIX_DIVERSOS.FormatarEM.Valor, 15, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            Else
                vPIS = ""
            End If

            If Trim(qBCProd) <> "" Then
                qBCProd = CDbl(qBCProd).ToString("###,###,##0.0000")
                qBCProd = TELVARIX_DIVERSOS.FormataCampo(qBCProd, TELVARIX_DIVERSOS.FormatarEM.Valor, 16, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            Else
                qBCProd = ""
            End If

            SW.WriteLine("<PIS>")


            ' CST 01 and 02 write <PISAliq> with vBC and pPIS. Either one is replaced by zero text
            ' when it is blank or not numeric.
            If CST = "01" Or CST = "02" Then
                SW.WriteLine("<PISAliq>")
                SW.WriteLine("<CST>" & CST & "</CST>")

                If Not IsNumeric(vBC) Then vBC = "0.00"
                If Not IsNumeric(pPIS) Then pPIS = "0.0000"
                If Not IsNumeric(vPIS) Then vPIS = "0.00"

                SW.WriteLine("<vBC>" & vBC & "</vBC>")
                SW.WriteLine("<pPIS>" & pPIS & "</pPIS>")
                SW.WriteLine("</PISAliq>")
            ElseIf CST = "03" Then
                SW.WriteLine("<PISQtde>")
                SW.WriteLine("<CST>" & CST & "</CST>")
                ' In <PISQtde>, qBCProd is the re-formatted quantity, but vAliqProd is written
                ' exactly as passed unless it is not numeric, in which case it becomes "0.00".
                If Not IsNumeric(qBCProd) Then qBCProd = "0.00"
                If Not IsNumeric(vAliqProd) Then vAliqProd = "0.00"
                If Not IsNumeric(vPIS) Then vPIS = "0.0000"

                SW.WriteLine("<qBCProd>" & (qBCProd) & "</qBCProd>")
                SW.WriteLine("<vAliqProd>" & vAliqProd & "</vAliqProd>")
                SW.WriteLine("</PISQtde>")
                'TAG NT	04, 06, 07, 08, 09 - PIS NÃO TRIBUTADO -
                'Grupo de PIS não Tributado
            ElseIf CST = "04" Or CST = "06" Or CST = "07" Or CST = "08" Or CST = "09" Or CST = "05" Then
                ' Codes 04 to 09 write only the CST inside <PISNT>.
                SW.WriteLine("<PISNT>")
                SW.WriteLine("<CST>" & CST & "</CST>")
                SW.WriteLine("</PISNT>")
            Else
                'TAG - OUTR	49, 50, 51, 52, 53, 54, 55, 56, 60, 61, 62, 63, 64, 65, 66, 67, 70, 71, 72, 73, 74, 75, 98, 99 - OUTRAS OPERAÇÕES 

                'Grupo de PIS Outras Operações
                SW.WriteLine("<PISOutr>")
                SW.WriteLine("<CST>" & CST & "</CST>")

                ' Any other CST writes <PISOutr>. A numeric pPIS selects the vBC and pPIS pair,
                ' otherwise the quantity pair is used. For CST "49" with a blank pPIS, qBCProd and
                ' vAliqProd are written, and they are empty if they were not passed.
                If IsNumeric(pPIS) Then
                    'Caso seja base de calculo
                    SW.WriteLine("<vBC>" & vBC & "</vBC>")
                    SW.WriteLine("<pPIS>" & pPIS & "</pPIS>")
                Else
                    'Caso seja aliquota
                    SW.WriteLine("<qBCProd>" & (qBCProd) & "</qBCProd>")
                    SW.WriteLine("<vAliqProd>" & vAliqProd & "</vAliqProd>")
                End If
                If Not IsNumeric(vPIS) Then vPIS = "0.0000"

                SW.WriteLine("</PISOutr>")

            End If
            SW.WriteLine("</PIS>")
            TELVARIX_Produto_PIS = True

        Catch obErro As Exception
            MsgBox("Erro PIS " & obErro.Message, MsgBoxStyle.Critical, sTitulo)

        End Try
    End Function

    ''' <summary>
    ''' Follows the same layout as TELVARIX_Produto_PIS, but CST is an enum printed with two digits
    ''' (a member of value 1 gives "01"). PConfins and VConfins use FormataCampo with 12, and
    ''' vAliqProd is re-printed with four decimals. PConfins is also divided by 100, so "7.6"
    ''' becomes "0.0760".
    ''' </summary>
    Public Function TELVARIX_Produto_COFINS(ByVal CST As TELVARIX_DIVERSOS.eCOFINS, ByVal vBC As String, ByVal PConfins As String, ByVal VConfins As String, Optional ByVal qBCProd As String = "", Optional ByVal vAliqProd As String = "") As Boolean
        TELVARIX_Produto_COFINS = False
        Try
            Dim sCST As String = CDbl(CST).ToString("00") 'como vem "dois números", coloco o formato "00"

            If Trim(sCST) = "" Then
                sCST = "07"
                sCST = Format(sCST, "00")
            End If

            If Trim(PConfins) <> "" Then
                PConfins = PConfins / 100
                PConfins = CDbl(PConfins).ToString("###,###,##0.0000")
                PConfins = TELVARIX_DIVERSOS.FormataCampo(PConfins, TELVARIX_DIVERSOS.FormatarEM.Valor, 12, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            Else
                PConfins = ""
            End If

            If Trim(VConfins) <> "" Then
                VConfins = CDbl(VConfins).ToString("###,###,##0.00")
                VConfins = TELVARIX_DIVERSOS.FormataCampo(VConfins, TELVARIX_DIVERSOS.FormatarEM.Valor, 12, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            Else
                VConfins = ""
            End If


            If Trim(vBC) <> "" Then
                vBC = CDbl(vBC).ToString("###,###,##0.00")
                vBC = TELVARIX_DIVERSOS.FormataCampo(vBC, TELVARIX_DIVERSOS.FormatarEM.Valor, 15, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            Else
                vBC = ""
            End If

            If Trim(qBCProd) <> "" Then
                qBCProd = CDbl(qBCProd).ToString("###,###,##0.0000")
                qBCProd = TELVARIX_DIVERSOS.FormataCampo(qBCProd, TELVARIX_DIVERSOS.FormatarEM.Valor, 16, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            Else
                qBCProd = ""
            End If


            If Trim(vAliqProd) <> "" Then
                vAliqProd = CDbl(vAliqProd).ToString("###,###,##0.0000")
                vAliqProd = TELVARIX_DIVERSOS.FormataCampo(vAliqProd, TELVARIX_DIVERSOS.FormatarEM.Valor, 15, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            Else
                vAliqProd = ""
            End If




            SW.WriteLine("<COFINS>")

            If sCST = "01" Or sCST = "02" Then

                SW.WriteLine("<COFINSAliq>")
                SW.WriteLine("<CST>" & sCST & "</CST>")

                If Not IsNumeric(vBC) Then vBC = "0.00"
                If Not IsNumeric(PConfins) Then PConfins = "0.00"
                If Not IsNumeric(VConfins) Then VConfins = "0.00"
                SW.WriteLine("<vBC>" & (vBC) & "</vBC>")
                SW.WriteLine("<pCOFINS>" & (PConfins) & "</pCOFINS>")
                SW.WriteLine("</COFINSAliq>")
            ElseIf sCST = "03" Then
                SW.WriteLine("<COFINSQtde>")
                SW.WriteLine("<CST>" & sCST & "</CST>")

                If Not IsNumeric(qBCProd) Then qBCProd = "0.00"
                If Not IsNumeric(vAliqProd) Then vAliqProd = "0.00"
                If Not IsNumeric(VConfins) Then VConfins = "0.00"

                SW.WriteLine("<qBCProd>" & (qBCProd) & "</qBCProd>")
                SW.WriteLine("<vAliqProd>" & vAliqProd & "</vAliqProd>")
                SW.WriteLine("</COFINSQtde>")

            ElseIf sCST = "04" Or sCST = "05" Or sCST = "06" Or sCST = "07" Or sCST = "08" Or sCST = "09" Then

                SW.WriteLine("<COFINSNT>")
                SW.WriteLine("<CST>" & sCST & "</CST>")
                SW.WriteLine("</COFINSNT>")
            Else
                ' Every CST outside 01 to 09 writes <COFINSOutr> with vBC and pCOFINS. Unlike PIS
                ' there is no quantity alternative, so blank values give empty elements.
                SW.WriteLine("<COFINSOutr>")
                SW.WriteLine("<CST>" & sCST & "</CST>")
                SW.WriteLine("<vBC>" & vBC & "</vBC>")
                SW.WriteLine("<pCOFINS>" & (PConfins) & "</pCOFINS>")
                SW.WriteLine("</COFINSOutr>")
            End If
            If Not IsNumeric(VConfins) Then VConfins = "0.00"
            SW.WriteLine("</COFINS>")

            TELVARIX_Produto_COFINS = True

        Catch obErro As Exception
            MsgBox("Erro COFINS " & obErro.Message, MsgBoxStyle.Critical, sTitulo)

        End Try
    End Function

    ''' <summary>
    ''' Writes the &lt;total&gt; element. A vCFeLei12741 above zero is re-printed with two decimals,
    ''' so "12.5" becomes "12.50", and is written as its only child. A blank, zero or negative value
    ''' gives the self-closing &lt;total/&gt;; "0" and "-1" both do. A non-numeric value throws, and
    ''' nothing is written.
    ''' </summary>
    Public Function TELVARIX_Total(Optional ByVal vCFeLei12741 As String = "") As Boolean
        TELVARIX_Total = False
        Try

            If Trim(vCFeLei12741) <> "" Then
                If CDbl(vCFeLei12741) > 0 Then
                    vCFeLei12741 = CDbl(vCFeLei12741).ToString("###,###,##0.00")
                    vCFeLei12741 = TELVARIX_DIVERSOS.FormataCampo(vCFeLei12741, TELVARIX_DIVERSOS.FormatarEM.Valor, 15, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
                Else
                    vCFeLei12741 = ""
                End If
            Else
                vCFeLei12741 = ""
            End If

            If vCFeLei12741 = "" Then
                SW.WriteLine("<total/>")
            Else
                SW.WriteLine("<total>")
                If Trim(vCFeLei12741) <> "" Then SW.WriteLine("<vCFeLei12741>" & vCFeLei12741 & "</vCFeLei12741>")
                SW.WriteLine("</total>")
            End If
            TELVARIX_Total = True

        Catch obErro As Exception
            MsgBox("Erro Total " & obErro.Message, MsgBoxStyle.Critical, sTitulo)
        End Try
    End Function


    ''' <summary>
    ''' Writes &lt;infAdProd&gt; at the current position, trimmed and passed through TiraAcentos,
    ''' only when it is non-blank. It lands inside the item only if called before
    ''' TELVARIX_Produto_Fecha. Blank input writes nothing and still returns True.
    ''' </summary>
    Public Function TELVARIX_Produto_infAdProd(ByVal infAdProd As String) As Boolean
        TELVARIX_Produto_infAdProd = False
        Try
            If Trim(infAdProd) <> "" Then
                SW.WriteLine("<infAdProd>" & TELVARIX_DIVERSOS.TiraAcentos(Trim(infAdProd)) & "</infAdProd>")
            End If

            TELVARIX_Produto_infAdProd = True

        Catch obErro As Exception
            MsgBox("Erro InfAdProd " & obErro.Message, MsgBoxStyle.Critical, sTitulo)

        End Try
    End Function

    ''' <summary>
    ''' Writes the closing tag with no check of its own, so calling it when no &lt;imposto&gt; is
    ''' open leaves the XML unbalanced.
    ''' </summary>
    Public Sub TELVARIX_Produto_Fecha_imposto()
        SW.WriteLine("</imposto>")

    End Sub

    ''' <summary>
    ''' The next TELVARIX_Produto call opens a new &lt;det&gt; with its own nItem, and nothing
    ''' checks that item numbers are unique or increasing.
    ''' </summary>
    Public Sub TELVARIX_Produto_Fecha()
        SW.WriteLine("</det>")

    End Sub


    ''' <summary>
    ''' Writes one &lt;MP&gt; entry. vMP is required and re-printed with two decimals, and cMP is an
    ''' enum printed with two digits (value 1 gives "01"). &lt;vMP&gt; is written only when the
    ''' formatted amount parses back above zero, so "0" gives an &lt;MP&gt; holding just &lt;cMP&gt;
    ''' and the optional &lt;cAdmC&gt;.
    ''' </summary>
    Public Function TELVARIX_Pagamento(ByVal cMP As TELVARIX_DIVERSOS.PaymentMethod, ByVal vMP As String, ByVal cAdmC As String, ByVal vTroco As String) As Boolean
        TELVARIX_Pagamento = False
        Try
            If Trim(vMP) <> "" Then
                vMP = CDbl(vMP).ToString("###,###,##0.00")
                vMP = TELVARIX_DIVERSOS.FormataCampo(vMP, TELVARIX_DIVERSOS.FormatarEM.Valor, 15, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            Else
                MsgBox("O campo 'Valor Original da Fatura', deverá ser informado de forma correta. ", MsgBoxStyle.Critical, "Erro na criação de sua NF-e")
                Exit Function
            End If

            Dim sMP As String = CDbl(cMP).ToString("00")

            If Trim(vTroco) <> "" Then
                vTroco = CDbl(vTroco).ToString("###,###,##0.00")
                vTroco = TELVARIX_DIVERSOS.FormataCampo(vTroco, TELVARIX_DIVERSOS.FormatarEM.Valor, 15, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            Else
                vTroco = "0.00"
            End If

            SW.WriteLine("<MP>")
            SW.WriteLine("<cMP>" & sMP & "</cMP>")
            If CDbl(vMP) > 0 Then SW.WriteLine("<vMP>" & vMP & "</vMP>")

            If Trim(cAdmC) <> "" Then SW.WriteLine("<cAdmC>" & cAdmC & "</cAdmC>")
            SW.WriteLine("</MP>")

            TELVARIX_Pagamento = True

        Catch obErro As Exception
            MsgBox("Erro Duplicata Fatura " & obErro.Message, MsgBoxStyle.Critical, sTitulo)
        End Try
    End Function


    ''' <summary>
    ''' Opens &lt;pgto&gt;. Call TELVARIX_Pagamento once per payment method between this and
    ''' TELVARIX_Pagamento_Fecha.
    ''' </summary>
    Public Sub TELVARIX_Pagamento_Abre()
        SW.WriteLine("<pgto>")
    End Sub

    Public Sub TELVARIX_Pagamento_Fecha()
        SW.WriteLine("</pgto>")
    End Sub

    ''' <summary>
    ''' Writes nothing and returns True on every call.
    ''' </summary>
    Public Function TELVARIX_NFCe_FormaPagamento() As Boolean
        Return True

    End Function


    ''' <summary>
    ''' Opens &lt;infAdic&gt;. The OBSCont, OBSFisco, Fisco and Complementar calls write inside it
    ''' until TELVARIX_InformacaoADD_Fecha.
    ''' </summary>
    Public Sub TELVARIX_InformacaoADD_Abre()
        SW.WriteLine("<infAdic>")
    End Sub

    ''' <summary>
    ''' Writes one &lt;obsCont&gt;, with the field name as the attribute and the text as
    ''' &lt;xTexto&gt;. A blank name or text returns False without any message. The name goes
    ''' through FormataCampo with 20 but not through TiraAcentos; the text is trimmed and passed
    ''' through TiraAcentos and FormataCampo with 60.
    ''' </summary>
    Public Function TELVARIX_InformacaoADD_OBSCont(ByVal sCampo As String, ByVal sTexto As String) As Boolean
        TELVARIX_InformacaoADD_OBSCont = False
        Try

            If Trim(sCampo) = "" Or Trim(sTexto) = "" Then
                Exit Function
            End If

            SW.WriteLine("<obsCont xCampo=""" & TELVARIX_DIVERSOS.FormataCampo(sCampo, TELVARIX_DIVERSOS.FormatarEM.Texto, 20, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia) & """>")

            SW.WriteLine("<xTexto>" & TELVARIX_DIVERSOS.FormataCampo(TELVARIX_DIVERSOS.TiraAcentos(sTexto.Trim()), TELVARIX_DIVERSOS.FormatarEM.Texto, 60, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia) & "</xTexto>")

            SW.WriteLine("</obsCont>")
            TELVARIX_InformacaoADD_OBSCont = True
        Catch obErro As Exception
            MsgBox("Erro Informacao add Obs " & obErro.Message, MsgBoxStyle.Critical, sTitulo)
        End Try
    End Function


    ''' <summary>
    ''' Works like TELVARIX_InformacaoADD_OBSCont but writes &lt;obsFisco&gt;; the blank case also
    ''' returns False without a message.
    ''' </summary>
    Public Function TELVARIX_InformacaoADD_OBSFisco(ByVal sCampo As String, ByVal sTexto As String) As Boolean
        TELVARIX_InformacaoADD_OBSFisco = False
        Try

            If Trim(sCampo) = "" Or Trim(sTexto) = "" Then
                Exit Function
            End If

            SW.WriteLine("<obsFisco xCampo=""" & TELVARIX_DIVERSOS.FormataCampo(sCampo, TELVARIX_DIVERSOS.FormatarEM.Texto, 20, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia) & """>")

            SW.WriteLine("<xTexto>" & TELVARIX_DIVERSOS.FormataCampo(TELVARIX_DIVERSOS.TiraAcentos(sTexto.Trim()), TELVARIX_DIVERSOS.FormatarEM.Texto, 60, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia) & "</xTexto>")

            SW.WriteLine("</obsFisco>")
            TELVARIX_InformacaoADD_OBSFisco = True
        Catch obErro As Exception
            MsgBox("Erro Informacao add Obs " & obErro.Message, MsgBoxStyle.Critical, sTitulo)
        End Try
    End Function

    ''' <summary>
    ''' Writes &lt;infAdFisco&gt; even for blank text, which gives an empty element. Non-blank text
    ''' goes through TiraAcentos and FormataCampo with 2000 and is trimmed when written.
    ''' </summary>
    Public Function TELVARIX_InformacaoADD_Fisco(ByVal sTexto As String) As Boolean
        TELVARIX_InformacaoADD_Fisco = False
        Try
            If Trim(sTexto) <> "" Then
                sTexto = TELVARIX_DIVERSOS.TiraAcentos(sTexto)
                sTexto = TELVARIX_DIVERSOS.FormataCampo(sTexto, TELVARIX_DIVERSOS.FormatarEM.Texto, 2000, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            End If

            SW.WriteLine("<infAdFisco>" & Trim(sTexto.Trim) & "</infAdFisco>")
            TELVARIX_InformacaoADD_Fisco = True

        Catch obErro As Exception
            MsgBox("Erro InformacaoAdd Fisco " & obErro.Message, MsgBoxStyle.Critical, sTitulo)

        End Try

    End Function

    ''' <summary>
    ''' Non-blank text goes through TiraAcentos and FormataCampo with 5000 and is written trimmed as
    ''' &lt;infCpl&gt;. Blank text returns False and writes nothing, whereas
    ''' TELVARIX_InformacaoADD_Fisco writes an empty element.
    ''' </summary>
    Public Function TELVARIX_InformacaoADD_Complementar(ByVal infCpl As String) As Boolean
        TELVARIX_InformacaoADD_Complementar = False
        Try
            If Trim(infCpl) <> "" Then
                infCpl = TELVARIX_DIVERSOS.TiraAcentos(infCpl)
                infCpl = TELVARIX_DIVERSOS.FormataCampo(infCpl, TELVARIX_DIVERSOS.FormatarEM.Texto, 5000, TELVARIX_DIVERSOS.TimeZoneCode.TZD_Brasilia)
            Else
                infCpl = " "
                Exit Function
            End If
            If Trim(infCpl) <> "" Then SW.WriteLine("<infCpl>" & Trim(infCpl) & "</infCpl>")

            TELVARIX_InformacaoADD_Complementar = True

        Catch obErro As Exception
            MsgBox("Erro Informacao Complementar " & obErro.Message, MsgBoxStyle.Critical, sTitulo)

        End Try
    End Function

    ''' <summary>
    ''' Closes &lt;infAdic&gt;; nothing checks that it was opened.
    ''' </summary>
    Public Sub TELVARIX_InformacaoADD_Fecha()
        SW.WriteLine("</infAdic>")
    End Sub

End Class
