' Prints an electronic fiscal receipt, read from its XML, on a receipt printer attached to a
' serial port. ImprimeXML drives the run: it calls Inicializa to open comPort and fill the
' class-level command strings with the set for the chosen eImpressora, then parses the XML and
' writes the receipt sections in a fixed order, ending with the key, a barcode, a QR code, blank
' lines and a paper cut. The write helpers (Escreve, EscreveSemPularLinha, RiscaLinha,
' ResetaImpressora, PulaLinha, PadraoEspacoLinha) all write through the shared comPort and read
' Modimpr, so they work only after Inicializa has succeeded. For eImpressora.Bematech the QR code
' goes through the native library instead, which needs comPort closed first and reopened
' afterwards with the port and speed saved in PortaConectar and VelocidadeConectar.
Imports System.IO.Ports
''' <summary>
''' ComClass makes Visual Basic generate COM interfaces for the public members, so COM clients can
''' call ImprimeXML and the public barcode subs.
''' </summary>
<ComClass()>
Public Class TELVARIX_IMPRESSAO
    ''' <summary>
    ''' The native QR routine, called only from QrCodeBematech after ConfiguraModeloImpressora and
    ''' IniciaPorta; a Declare without Ansi or Unicode marshals codeQr as an ANSI string.
    ''' </summary>
    Public Declare Function ImprimeCodigoQRCODE Lib "MP2032.DLL" (ByVal errorCorrectionLevel As Integer, ByVal moduleSize As Integer,
                                                   ByVal codeType As Integer,
                                                   ByVal QRCodeVersion As Integer, ByVal encodingModes As Integer,
                                                   ByVal codeQr As String) As Integer
    ''' <summary>
    ''' Opens the printer by port name through the native library; QrCodeBematech passes
    ''' PortaConectar, the same port comPort uses, so comPort is closed before this call.
    ''' </summary>
    Public Declare Function IniciaPorta Lib "MP2032.DLL" (ByVal porta As String) As Integer
    ''' <summary>
    ''' Called with a fixed model number in QrCodeBematech before the port is opened; its result is
    ''' kept in a local only.
    ''' </summary>
    Private Declare Function ConfiguraModeloImpressora Lib "MP2032.DLL" (ByVal ModeloImpressora As Integer) As Integer
    ''' <summary>
    ''' Closes the native library's port; QrCodeBematech calls it before reopening comPort.
    ''' </summary>
    Private Declare Function FechaPorta Lib "MP2032.DLL" () As Integer
    Public Declare Function ImprimeCodigoBarrasCODE128 Lib "MP2032.dll" (ByVal Codigo As String) As Integer

    ''' <summary>
    ''' Text form of the approximate tax total; ImprimeXML sets it from the totals or from the
    ''' summed item taxes, sets it to 0 when the note text carries the marker, and prints it only
    ''' when CDbl of it is above zero.
    ''' </summary>
    Dim vCFeLei12741 As String = "0"

    'Enumerações para usar nos métodos
    Public Enum eImpressora
        Sweda = 0
        Daruma = 1
        Bematech = 2
        Epson = 3
        Epson_TM_T120 = 4
    End Enum

    ' Códigos de Impressora
    Dim sObservacao As String = ""
    ''' <summary>
    ''' Chooses the item layout: False gives two lines per item with the item tax in parentheses and
    ''' a footnote, True gives a length-based layout without that tax value.
    ''' </summary>
    Dim bAjustaLinha As Boolean
    ''' <summary>
    ''' Set by Inicializa and read by every helper that varies by model.
    ''' </summary>
    Dim Modimpr As eImpressora
    ''' <summary>
    ''' Port name and speed saved after a successful Inicializa so QrCodeBematech can reopen the
    ''' same port at the same speed.
    ''' </summary>
    Dim PortaConectar As String
    Dim VelocidadeConectar As Integer

    ''' <summary>
    ''' The command strings stay empty until Inicializa assigns them; an empty one adds nothing to
    ''' the text sent. The Bematech/Epson branch does not set cCmdEspacoLinha75, so it keeps its
    ''' earlier value, which is empty on a new instance.
    ''' </summary>
    Dim cCmdImpZera = ""            ' Zerar Impressora
    Dim cCmdEspacoLinha = ""        ' Configura espacamento das linhas
    Dim cCmdPagCod = ""             ' Seleciona Páginas de Código
    Dim cCmdImpNegrito = ""         ' Ativa Negrito
    Dim cCmdImpFimNegrito = ""      ' Desativa Negrito
    Dim cCmdImpExpandido = ""       ' Ativa Expandido
    Dim cCmdImpFimExpandido = ""    ' Desativa Expandido
    Dim cCmdFonteNormal = ""        ' Ativa Normal
    Dim cCmdFontePequena = ""       ' Ativa Fonte pequena
    Dim cCmdFontePequenaPequena = ""    ' Ativa Fonte pequena pequena
    Dim cCmdAlinhadoEsquerda = ""       ' Alinha a Esquerda
    Dim cCmdAlinhadoCentro = ""         ' Alinha ao Centro
    Dim cCmdAlinhadoDireita = ""        ' Alinha a Direita
    Dim cCmdCortaPapel = ""             ' Corta o Papel
    Dim cCmdEspacoNormal = ""           ' Linha Padrão 30 em 30
    Dim cCmdEspacoLinha55 = ""          ' Linha padrão 55 em 55
    Dim cCmdEspacoLinha35 = ""          ' Linha Padrão 35 em 35
    Dim cCmdEspacoLinha20 = ""          ' Linha padrão 20 em 20
    Dim cCmdEspacoLinha21 = ""          ' Linha padrão 21 em 21
    Dim cCmdEspacoLinha75 = ""         ' Linha Padrão 75 em 75

    ''' <summary>
    ''' Opened in Inicializa; closed at the end of ImprimeXML on both the success and exception
    ''' paths, and closed and reopened inside QrCodeBematech.
    ''' </summary>
    Dim comPort As SerialPort

    ''' <summary>
    ''' Opens the serial port, records the model, then overwrites the command fields with the set
    ''' for that model. It returns the port's IsOpen. If opening throws, it shows the message,
    ''' returns False and leaves Modimpr and the command strings as they were.
    ''' </summary>
    Private Function Inicializa(Optional ByVal PortaCom As String = "COM5", Optional ByVal PadraoImpressora As eImpressora = eImpressora.Sweda, Optional ByVal iVelocidade As Integer = 115200) As Boolean
        Try
            ' OpenSerialPort throws when the port does not exist or is already in use; the Catch
            ' below turns that into False.
            comPort = My.Computer.Ports.OpenSerialPort(PortaCom, iVelocidade)

            Modimpr = PadraoImpressora

            ' Chr(97) is the character "a", so the left-alignment command comes out the same in
            ' both inner branches, and Sweda and Epson_TM_T120 end up with identical strings.
            If PadraoImpressora = eImpressora.Sweda Or PadraoImpressora = eImpressora.Epson_TM_T120 Then
                ' Códigos se for Impressora sweda SS-500
                cCmdImpZera = ChrW(27) & "@"            ' Zerar Impressora
                cCmdEspacoLinha = Chr(27) & "35" & Chr(14) ' Configura espacamento das linhas Impressora 35 em 35
                cCmdPagCod = ChrW(27) & "t" & "'"            ' Seleciona Páginas de Código
                cCmdImpNegrito = Chr(27) & "E" & "1"          ' Ativa Negrito
                cCmdImpFimNegrito = Chr(27) & "E" & "2"      ' Desativa Negrito
                cCmdImpExpandido = Chr(29) & "!" & Chr(16)   ' Ativa Expandido
                cCmdImpFimExpandido = Chr(29) & "!" & Chr(0) ' Desativa Expandido
                cCmdFonteNormal = Chr(27) & "M" & "0"        ' Ativa Normal
                cCmdFontePequena = Chr(27) & "M" & "1"       ' Ativa Fonte pequena
                cCmdFontePequenaPequena = Chr(27) & "M" & "5"    ' Ativa Fonte pequena pequena
                If PadraoImpressora = eImpressora.Epson_TM_T120 Then
                    cCmdAlinhadoEsquerda = Chr(27) & Chr(97) & "0"       ' Alinha a Esquerda
                Else
                    cCmdAlinhadoEsquerda = Chr(27) & "a" & "0"       ' Alinha a Esquerda
                End If
                cCmdAlinhadoCentro = Chr(27) & "a" & "1"         ' Alinha ao Centro
                cCmdAlinhadoDireita = Chr(27) & "a" & "2"        ' Alinha a Direita
                cCmdCortaPapel = Chr(29) & "V" & "1"             ' Corta o Papel
                cCmdEspacoNormal = Chr(27) & "3" & "("           ' Linha Padrão 30 em 30
                cCmdEspacoLinha55 = Chr(27) & "37"               ' Linha padrão 55 em 55
                cCmdEspacoLinha35 = Chr(27) & "32"               ' Linha Padrão 35 em 35
                cCmdEspacoLinha20 = Chr(27) & "3" & Chr(30)      ' Linha padrão 20 em 20
                cCmdEspacoLinha21 = Chr(27) & "3" & Chr(21)      ' Linha padrão 21 em 21
                cCmdEspacoLinha75 = Chr(27) & "3" & "K"      ' Linha padrão 75 em 75

            ElseIf PadraoImpressora = eImpressora.Daruma Then
                ' Códigos se for Impressora Daruma
                cCmdImpZera = ChrW(27) & "@"            ' Zerar Impressora
                cCmdEspacoLinha = ChrW(27) & "3" & "("  ' Configura espacamento das linhas
                cCmdPagCod = ChrW(27) & "t" & "'"       ' Seleciona Páginas de Código
                cCmdImpNegrito = ChrW(27) & "E"         ' Ativa Negrito
                cCmdImpFimNegrito = ChrW(27) & "F"      ' Desativa Negrito
                cCmdImpExpandido = ChrW(27) & "W" & Chr(1)   ' Ativa Expandido
                cCmdImpFimExpandido = ChrW(27) & "W" & Chr(0) ' Desativa Expandido
                ' All three font fields get the same string for this model, so choosing normal,
                ' small or smaller font sends the same byte.
                cCmdFonteNormal = Chr(15)        ' Ativa Normal
                cCmdFontePequena = Chr(15)       ' Ativa Fonte pequena
                cCmdFontePequenaPequena = Chr(15)    ' Ativa Fonte pequena pequena
                cCmdAlinhadoEsquerda = ChrW(27) & "j" & Chr(0)   ' Alinha a Esquerda
                cCmdAlinhadoCentro = ChrW(27) & "j" & Chr(1)     ' Alinha ao Centro
                cCmdAlinhadoDireita = ChrW(27) & "j" & Chr(2)    ' Alinha a Direita
                cCmdCortaPapel = ChrW(27) & "m"                  ' Corta o Papel
                cCmdEspacoNormal = ChrW(27) & "3" & "("     ' Linha Padrão 30 em 30
                cCmdEspacoLinha55 = ChrW(27) & "37"         ' Linha padrão 55 em 55
                cCmdEspacoLinha35 = ChrW(27) & "32"         ' Linha Padrão 35 em 35
                cCmdEspacoLinha20 = ChrW(27) & Chr(3) & Chr(5)          ' Linha padrão 20 em 20
                cCmdEspacoLinha21 = ChrW(27) & "3" & Chr(21)          ' Linha padrão 21 em 21
                cCmdEspacoLinha75 = ChrW(27) & Chr(3) & Chr(5)          ' Linha padrão 75 em 75

            ElseIf PadraoImpressora = eImpressora.Bematech Or PadraoImpressora = eImpressora.Epson Then
                ' Códigos se for Impressora Bematech
                cCmdImpZera = ChrW(27) & "@"            ' Zerar Impressora
                cCmdEspacoLinha = ChrW(27) & "D" & Chr(1)  ' Configura espacamento das linhas
                cCmdPagCod = ChrW(27) & "t" & "'"       ' Seleciona Páginas de Código
                cCmdImpNegrito = ChrW(27) & "E"         ' Ativa Negrito
                cCmdImpFimNegrito = ChrW(27) & "F"      ' Desativa Negrito
                cCmdImpExpandido = ChrW(27) & "W" & Chr(49)   ' Ativa Expandido
                cCmdImpFimExpandido = ChrW(27) & "W" & Chr(48) ' Desativa Expandido
                cCmdFonteNormal = Chr(27) & "!" & Chr(0)        ' Ativa Normal
                cCmdFontePequena = Chr(15)       ' Ativa Fonte pequena
                cCmdFontePequenaPequena = Chr(15)    ' Ativa Fonte pequena pequena
                cCmdAlinhadoEsquerda = ChrW(27) & "a" & Chr(3)   ' Alinha a Esquerda
                cCmdAlinhadoCentro = ChrW(27) & "a" & Chr(1)     ' Alinha ao Centro
                cCmdAlinhadoDireita = ChrW(27) & "a" & Chr(2)    ' Alinha a Direita
                cCmdCortaPapel = ChrW(27) & "w"                  ' Corta o Papel
                cCmdEspacoNormal = ChrW(27) & "D" & Chr(1)  ' Linha Padrão 30 em 30
                cCmdEspacoLinha55 = ChrW(27) & "D" & Chr(1) ' Linha padrão 55 em 55
                cCmdEspacoLinha35 = ChrW(27) & "D" & Chr(1)  ' Linha Padrão 35 em 35
                cCmdEspacoLinha20 = ChrW(27) & "D" & Chr(1)    ' Linha padrão 20 em 20
                cCmdEspacoLinha21 = ChrW(27) & "D" & Chr(1)    ' Linha padrão 21 em 21
            End If
            ' ImprimeXML stops and returns False when this is False, before anything is printed.
            Return comPort.IsOpen
        Catch ex As Exception
            ' MsgBox is modal and blocks the calling thread until the user closes it; only then
            ' does the caller get False.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Atenção")
            Return False
        End Try
    End Function


    Private Function ImprimeTexto(Texto As String) As Boolean
        Try

            ImprimeTexto = True
        Catch ex As Exception
            ImprimeTexto = False
        End Try

    End Function

    ''' <summary>
    ''' Joins four fixed GS setup commands and the key into one string; Escreve then sends it with a
    ''' trailing line ending, which makes the printer process the barcode.
    ''' </summary>
    Public Sub CodeBarra128Bematech(ByVal Chave As String)
        Dim cCmdIniciar As String = ChrW(29) & "hF"
        Dim cCmdEspessura As String = ChrW(29) & "w" & Chr(3)
        Dim cCmdSemTitulo As String = ChrW(29) & "H" & Chr(0)
        Dim cCmdImpDigitos As String = ChrW(29) & "k" & "I" & Chr(28)

        Dim sContCmd = cCmdIniciar & cCmdEspessura & cCmdSemTitulo & cCmdImpDigitos & Chave
        Escreve(sContCmd)
    End Sub

    ''' <summary>
    ''' Sends the QR setup commands, the store command carrying the data length, the data bytes and
    ''' then the print command. It uses byte-array writes, so the bytes reach the port unchanged
    ''' rather than passing through the port's string encoding.
    ''' </summary>
    Private Sub QrCodeSweda(tmpStatus As Integer, qrdata As String)
        ' qrdata variable contains the qr data
        Dim lenQR As Integer = qrdata.Length + 3
        Dim pl As Byte = 0
        Dim ph As Byte = 0
        pl = CByte(lenQR And &HFF)
        ph = CByte((lenQR >> 8) And &HFF)
        Dim selQRCode As Byte() = {&H1D, &H28, &H6B, &H4, &H0, &H31, &H41, &H32, &H0}
        Dim setQrModule As Byte() = {&H1D, &H28, &H6B, &H3, &H0, &H31, &H43, &H3}
        Dim setQrErrorLevel As Byte() = {&H1D, &H28, &H6B, &H3, &H0, &H31, &H45, &H31}
        ' pl and ph are filled in only here, so this command must go out immediately before the
        ' data bytes.
        Dim saveQRTmp As Byte() = {&H1D, &H28, &H6B, pl, ph, &H31, &H50, &H30}
        Dim printQR As Byte() = {&H1D, &H28, &H6B, &H3, &H0, &H31, &H51, &H30}

        ' Order matters: the three setup commands, then the store command, then the data, then the
        ' print command.
        comPort.Write(selQRCode, 0, selQRCode.Length)
        comPort.Write(setQrModule, 0, setQrModule.Length)
        comPort.Write(setQrErrorLevel, 0, setQrErrorLevel.Length)
        comPort.Write(saveQRTmp, 0, saveQRTmp.Length)

        ' ASCIIEncoding gives one byte per character, so the byte count matches qrdata.Length used
        ' in the length field; characters outside ASCII become "?".
        Dim encoding As New System.Text.ASCIIEncoding()
        Dim dataToPrint As Byte() = encoding.GetBytes(qrdata)

        comPort.Write(dataToPrint, 0, dataToPrint.Length)
        comPort.Write(printQR, 0, printQR.Length)
    End Sub

    ''' <summary>
    ''' Sends one command array with the length embedded, followed by the raw data. The length is
    ''' the data plus 2: 50 characters give pl = 52 and ph = 0.
    ''' </summary>
    Private Sub QrEpson(qrdata As String)
        ' qrdata variable contains the qr data
        Dim lenQR As Integer = qrdata.Length + 2
        Dim pl As Byte = 0
        Dim ph As Byte = 0
        pl = CByte(lenQR And &HFF)
        ph = CByte((lenQR >> 8) And &HFF)
        Dim QrCmd As Byte() = {&H1D, &H6B, &H51, &H0, &H8, &H8, &H1, pl, ph, &H3, &H5}


        comPort.Write(QrCmd, 0, QrCmd.Length)
        Dim encoding As New System.Text.ASCIIEncoding()
        Dim dataToPrint As Byte() = encoding.GetBytes(qrdata)

        comPort.Write(dataToPrint, 0, dataToPrint.Length)
    End Sub


    ''' <summary>
    ''' Sends a short command with a length and then the data. pl is taken from the length plus 2
    ''' and ph from the length alone, so 120 characters give pl = 122 and ph = 0.
    ''' </summary>
    Private Sub QrCodeDaruma(tmpStatus As Integer, qrdata As String)
        ' qrdata variable contains the qr data

        Dim lenQR As Integer = qrdata.Length
        Dim pl As Byte = 0
        Dim ph As Byte = 0
        pl = CByte((lenQR + 2) And &HFF)
        ph = CByte((lenQR >> 8) And &HFF)
        Dim QrCmd As Byte() = {&H1B, &H81, pl, ph, &H3, &H5}

        comPort.Write(QrCmd, 0, QrCmd.Length)
        Dim encoding As New System.Text.ASCIIEncoding()
        Dim dataToPrint As Byte() = encoding.GetBytes(qrdata)

        comPort.Write(dataToPrint, 0, dataToPrint.Length)
    End Sub

    ''' <summary>
    ''' Closes comPort so the native library can open the same port by name. It then sets the model,
    ''' opens the port, prints the QR code with fixed parameters and closes the port again. Finally
    ''' it reopens comPort through Inicializa, which also reassigns the same command strings. If the
    ''' reopen fails, Inicializa has already shown the error and the sub just returns.
    ''' </summary>
    Private Sub QrCodeBematech(tmpStatus As Integer, qrdata As String, Chave As String)
        comPort.Close()

        Dim ModeloImpressora As Integer = ConfiguraModeloImpressora(8)

        Dim Ret As Integer
        Dim Cont As Integer = IniciaPorta(PortaConectar)

        Dim errorCorrectionLevel As Integer = 1 'Nível do QRCode [0 a 3] (Error Correction)
        Dim moduleSize As Integer = 4 'Tamanho do QRCode [1 a 16] (Module size)
        Dim codeType As Integer = 0 'Tipo do QRCode [0=automático, 1=numérico, 2=alphanumérico, 3=ASCII ou 4=Kanji] (Encode mode)
        Dim QRCodeVersion As Integer = 10 'Versão do QRCode [1 a 40]
        Dim encodingModes As Integer = 1 'Formato do Código [Alphanumeric=1 ou 8bit=4]

        Ret = ImprimeCodigoQRCODE(errorCorrectionLevel, moduleSize, codeType, QRCodeVersion, encodingModes, qrdata)
        Cont = FechaPorta()
        ' The reopen is needed because ImprimeXML keeps writing through comPort afterwards, for
        ' the trailing lines and the paper cut.
        If Not Inicializa(PortaConectar, Modimpr, VelocidadeConectar) Then
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Returns True after writing the whole receipt and closing the port. It returns False when
    ''' Inicializa fails or when anything throws; a missing child element makes Item(0) return
    ''' Nothing and its InnerText throw, so the Catch closes the port. The receipt is in
    ''' cancellation mode when a CFeCanc element carries a chCanc key, and chaveAcessoCanc being
    ''' non-blank is the flag tested throughout.
    ''' </summary>
    Public Function ImprimeXML(ByVal CaminhaExml As String,
                               ByVal xml As String,
                               ByVal Impressora As String,
                               Optional ByVal PortaCom As String = "COM5",
                               Optional ByVal PadraoImpressora As eImpressora = eImpressora.Sweda,
                               Optional ByVal AjusteAutomaticoLinha As Boolean = False,
                               Optional ByVal Observacao As String = "",
                               Optional ByVal iPularLinhasFinal As Integer = 7,
                               Optional ByVal iVelocidade As Integer = 115200) As Boolean

        Dim xmlTexto As String
        Dim Stream As System.IO.StreamReader = Nothing

        Dim TextoStr As String = ""
        Dim DataHoraTexto As String = ""
        Dim GravaLinha As String = ""
        Dim vCFeTxt As String = ""
        Dim nSat As String = ""
        Dim sqrdata As String = ""
        Dim chaveAcesso As String = ""
        Dim chaveAcessoCanc As String = ""
        Dim cpfCnpj As String = ""
        Dim signature As String = ""

        ' Running total of the item vItem12741 values, used as the tax total when the totals lack
        ' vCFeLei12741.
        Dim vProd12741 As Double = 0
        Try
            bAjustaLinha = AjusteAutomaticoLinha

            ' Must come first: it opens comPort and fills the command strings that every write
            ' below uses.
            If Not Inicializa(PortaCom, PadraoImpressora, iVelocidade) Then
                Return False
            End If

            ' Saved only after a successful open; QrCodeBematech uses them to reopen the port.
            PortaConectar = PortaCom
            VelocidadeConectar = iVelocidade
            sObservacao = Observacao

            ' A blank or whitespace-only xml argument means the file at CaminhaExml is read; any
            ' non-blank xml is used as is and the path is ignored.
            If xml.Trim = "" Then
                ' Abre o Arquivo XML
                Stream = System.IO.File.OpenText(CaminhaExml)
                xmlTexto = Stream.ReadToEnd()
                Stream.Close()
            Else
                xmlTexto = xml
            End If


            ' Monta XML
            Dim xmlDoc As New Xml.XmlDocument
            ' With PreserveWhitespace off, indentation-only text nodes are dropped on load, so the
            ' InnerXml and OuterXml text searched by position below holds no formatting whitespace
            ' between elements.
            xmlDoc.PreserveWhitespace = False
            xmlDoc.LoadXml(xmlTexto)
            Dim dEmi As String = ""
            Dim hEmi As String = ""
            Dim TextoImp As String = ""
            Dim xmlNodeListCNPJ As String = ""

            ' For a CFeCanc element whose inner XML contains "chCanc", the cancelled key is the 44
            ' characters starting 11 after the first "chCanc" (found at 20, it is read from 31 to
            ' 74), and the sale key is the 44 characters starting 16 after "id=".
            Dim Prod As System.Xml.XmlNodeList = xmlDoc.GetElementsByTagName("CFeCanc")
            For Each cfechave As Xml.XmlElement In Prod
                If cfechave.Name = "infCFe" Then
                    chaveAcesso = Mid(cfechave.InnerXml, InStr(cfechave.InnerXml, "id") + 11, 44)
                ElseIf cfechave.Name = "CFeCanc" Then
                    If InStr(cfechave.InnerXml, "chCanc") > 0 Then
                        chaveAcessoCanc = Mid(cfechave.InnerXml, InStr(cfechave.InnerXml, "chCanc") + 11, 44)
                        chaveAcesso = Mid(cfechave.InnerXml, InStr(cfechave.InnerXml, "id=") + 16, 44)
                    End If
                End If
            Next

            ' For a normal receipt the key is the 44 characters at fixed positions 16 to 59 of the
            ' serialized infCFe start tag, so it depends on the tag's exact text; with several
            ' infCFe elements the last one wins.
            If Trim(chaveAcessoCanc) = "" Then
                Dim prodA As System.Xml.XmlNodeList = xmlDoc.GetElementsByTagName("infCFe")
                For Each atributo As Xml.XmlNode In prodA
                    Dim attributeList As Xml.XmlElement = atributo
                    If atributo.Name = "infCFe" Then
                        chaveAcesso = Mid(atributo.OuterXml, 16, 44)
                    End If
                Next
            Else
                ' In cancellation mode the key is located after "Id=" plus 7; if "Id=" is absent,
                ' InStr returns 0 and reading starts at position 7.
                Dim prodA As System.Xml.XmlNodeList = xmlDoc.GetElementsByTagName("infCFe")
                For Each atributo As Xml.XmlNode In prodA
                    Dim attributeList As Xml.XmlElement = atributo
                    If atributo.Name = "infCFe" Then
                        chaveAcesso = Mid(atributo.OuterXml, InStr(atributo.OuterXml, "Id=") + 7, 44)
                    End If
                Next

            End If

            ' Resets the text style, then sets the base line spacing without adding a line break.
            ResetaImpressora()
            EscreveSemPularLinha(cCmdEspacoLinha)

            ' Obtém os dados do Emitente
            Prod = xmlDoc.GetElementsByTagName("emit")
            ' For each emit element: a blank centred line, then the name, the address line and the
            ' CNPJ/IE line, then a separator.
            For Each Emit As Xml.XmlElement In Prod
                Escreve(cCmdFontePequena & cCmdAlinhadoCentro)
                Escreve(cCmdFontePequena & cCmdAlinhadoCentro & Emit.GetElementsByTagName("xNome").Item(0).InnerText)
                Escreve(cCmdFontePequena & cCmdAlinhadoCentro & Emit.GetElementsByTagName("xLgr").Item(0).InnerText & ", " & Emit.GetElementsByTagName("nro").Item(0).InnerText & " - " & Emit.GetElementsByTagName("xMun").Item(0).InnerText)
                Escreve(cCmdFontePequena & cCmdAlinhadoCentro & "CNPJ: " & Emit.GetElementsByTagName("CNPJ").Item(0).InnerText & "   IE: " & Emit.GetElementsByTagName("IE").Item(0).InnerText)
                RiscaLinha()
            Next

            ' Obtém os dados da Nota Fiscal Eletrônica
            Prod = xmlDoc.GetElementsByTagName("ide")
            ' Besides printing the header, this loop captures nSat, signature, dEmi and hEmi,
            ' which the footer and the QR payload use later.
            For Each IdeNFe As Xml.XmlElement In Prod
                nSat = IdeNFe.GetElementsByTagName("nserieSAT").Item(0).InnerText
                signature = IdeNFe.GetElementsByTagName("assinaturaQRCODE").Item(0).InnerText

                dEmi = IdeNFe.GetElementsByTagName("dEmi").Item(0).InnerText
                hEmi = IdeNFe.GetElementsByTagName("hEmi").Item(0).InnerText

                'Data e Hora de Emissão
                DataHoraTexto = Right(IdeNFe.GetElementsByTagName("dEmi").Item(0).InnerText, 2) & "/" & Mid(IdeNFe.GetElementsByTagName("dEmi").Item(0).InnerText, 5, 2) & "/" & Mid(IdeNFe.GetElementsByTagName("dEmi").Item(0).InnerText, 1, 4)
                DataHoraTexto = DataHoraTexto & " - " & Mid(IdeNFe.GetElementsByTagName("hEmi").Item(0).InnerText, 1, 2) & ":" & Mid(IdeNFe.GetElementsByTagName("hEmi").Item(0).InnerText, 3, 2) & ":" & Mid(IdeNFe.GetElementsByTagName("hEmi").Item(0).InnerText, 5, 2)

                TextoStr = _
                    cCmdFonteNormal & _
                    cCmdAlinhadoCentro & _
                    cCmdImpNegrito & _
                    "Extrato No. " & IdeNFe.GetElementsByTagName("nCFe").Item(0).InnerText
                ' Bold is switched on here and switched off at the end of the next line, so both
                ' header lines print in bold.
                Escreve(TextoStr)

                TextoStr = "CUPOM FISCAL ELETRONICO - SAT" & cCmdImpFimNegrito

                Escreve(TextoStr)
                If Trim(chaveAcessoCanc) <> "" Then
                    Escreve(cCmdFonteNormal & cCmdAlinhadoCentro & cCmdImpNegrito & "CANCELAMENTO")
                End If
                RiscaLinha()
            Next

            ' Obtém os dados do Destinatários
            Prod = xmlDoc.GetElementsByTagName("dest")
            For Each Dest As Xml.XmlElement In Prod
                Dim cnpjCPF As String = ""

                ' The Dest("CNPJ") indexer returns the first child element with that name or
                ' Nothing; CNPJ takes priority over CPF, and when neither exists nothing is
                ' printed and the QR payload gets an empty customer field.
                If Not Dest("CNPJ") Is Nothing Then
                    cnpjCPF = Dest.GetElementsByTagName("CNPJ").Item(0).InnerText
                ElseIf Not Dest("CPF") Is Nothing Then
                    cnpjCPF = Dest.GetElementsByTagName("CPF").Item(0).InnerText
                End If
                cpfCnpj = cnpjCPF

                If cpfCnpj.Trim <> "" Then
                    TextoStr = cCmdFontePequena & cCmdAlinhadoEsquerda & cCmdImpNegrito & "CPF/CNPJ do Consumidor : " & cnpjCPF
                    Escreve(TextoStr)
                    RiscaLinha()
                End If
            Next

            ' Obtém os dados dos Produtos
            ResetaImpressora()
            ' The column header and its separator are printed only for a sale; a cancellation
            ' lists no items.
            If Trim(chaveAcessoCanc) = "" Then
                Escreve(cCmdFontePequena & cCmdAlinhadoEsquerda & cCmdImpNegrito &
                        "#|COD   |DESC|QTD |UN |VL UN R$ |(VL TR R$)*|VL ITEM R$" & cCmdImpFimNegrito)

                RiscaLinha()
            End If
            Dim i As Byte
            Dim vItem12741 As String
            Dim j As Long
            If Trim(chaveAcessoCanc) = "" Then
                vItem12741 = ""
                ' j numbers the items from 1 and is printed with three digits.
                j = 1

                Prod = xmlDoc.GetElementsByTagName("det")
                For Each Det As Xml.XmlElement In Prod
                    vItem12741 = ""
                    If Det.GetElementsByTagName("vItem12741").Count > 0 Then
                        ' CDbl parses with the current culture, so replacing "." with "," makes
                        ' "1.25" read as 1.25 where the decimal separator is a comma.
                        vItem12741 = Det.GetElementsByTagName("vItem12741").Item(0).InnerText.Replace(".", ",")
                        vProd12741 += CDbl(vItem12741)
                    End If
                    ' Each item starts from a printer reset and small font, which clears spacing
                    ' left over from the previous item.
                    EscreveSemPularLinha(cCmdImpZera)
                    EscreveSemPularLinha(cCmdFontePequena)
                    If Not bAjustaLinha Then

                        ' Format pads the item number to three digits and PadRight adds one space:
                        ' item 7 becomes "007 ". The product code is padded to at least two
                        ' characters.
                        TextoStr = Format(j, "000").PadRight(4) & " " &
                            Det.GetElementsByTagName("cProd").Item(0).InnerText.PadRight(2) & " " &
                            Det.GetElementsByTagName("xProd").Item(0).InnerText

                        Escreve(cCmdFontePequena & cCmdAlinhadoEsquerda & TextoStr)

                        ' Second line: quantity, unit, "x", unit price, the item tax in
                        ' parentheses and the item total, right-aligned. PadLeft(10) changes only
                        ' texts shorter than 10 characters.
                        TextoStr = Det.GetElementsByTagName("qCom").Item(0).InnerText & " " &
                            Det.GetElementsByTagName("uCom").Item(0).InnerText & " " &
                            "x" & " " &
                            Det.GetElementsByTagName("vUnCom").Item(0).InnerText & " " &
                            "(" & vItem12741 & ")* = " &
                            Det.GetElementsByTagName("vItem").Item(0).InnerText

                        Escreve(cCmdFontePequena & cCmdAlinhadoDireita & TextoStr.PadLeft(10))
                    Else
                        ' Utilizado espaçamento de linha 20
                        Dim Tamanho As Int32

                        ' Measures the plain text only, without escape commands, to decide whether
                        ' the item fits on one line.
                        Tamanho = Len(Format(j, "000") & " " &
                                 Det.GetElementsByTagName("cProd").Item(0).InnerText & " " &
                                 Det.GetElementsByTagName("xProd").Item(0).InnerText &
                                 Det.GetElementsByTagName("qCom").Item(0).InnerText & " " &
                                 Det.GetElementsByTagName("uCom").Item(0).InnerText & " X " &
                                 Det.GetElementsByTagName("vUnCom").Item(0).InnerText & "=" &
                                 Det.GetElementsByTagName("vItem").Item(0).InnerText)

                        ' A 62-character item gets the two-line form below; a 40-character item
                        ' gets the single-line form.
                        If Tamanho > 50 Then
                            TextoStr = _
                                cCmdFontePequena & _
                                cCmdAlinhadoEsquerda & _
                                Format(j, "000") & " " &
                               Det.GetElementsByTagName("cProd").Item(0).InnerText & " " &
                               Det.GetElementsByTagName("xProd").Item(0).InnerText

                            Escreve(TextoStr)

                            ' Spacing 20 between the description and the amounts, 75 appended
                            ' after the amounts, then back to 20 for the next item.
                            EscreveSemPularLinha(cCmdEspacoLinha20)

                            TextoStr = Det.GetElementsByTagName("qCom").Item(0).InnerText & " " &
                                Det.GetElementsByTagName("uCom").Item(0).InnerText & " " &
                                "x" & " " &
                                Det.GetElementsByTagName("vUnCom").Item(0).InnerText & " " &
                                "(" & vItem12741 & ")* = " &
                                Det.GetElementsByTagName("vItem").Item(0).InnerText

                            Escreve(cCmdFontePequena & TextoStr.PadLeft(50) & cCmdEspacoLinha75)

                            EscreveSemPularLinha(cCmdEspacoLinha20)
                        Else
                            GravaLinha = Det.GetElementsByTagName("qCom").Item(0).InnerText & " " &
                                Det.GetElementsByTagName("uCom").Item(0).InnerText & " " &
                                "X" & " " &
                                Det.GetElementsByTagName("vUnCom").Item(0).InnerText & "=" &
                                Det.GetElementsByTagName("vItem").Item(0).InnerText

                            ' The single-line form omits the item tax. GravaLinha.PadLeft(35)
                            ' right-aligns the amounts in a 35-character field, so a 20-character
                            ' GravaLinha gets 15 leading spaces.
                            TextoStr = cCmdFonteNormal & cCmdAlinhadoEsquerda & Format(j, "000") & " " &
                               Det.GetElementsByTagName("cProd").Item(0).InnerText & " " &
                               Det.GetElementsByTagName("xProd").Item(0).InnerText & GravaLinha.PadLeft(35)

                            Escreve(TextoStr)
                            EscreveSemPularLinha(cCmdEspacoLinha20)

                        End If
                    End If

                    ' ******************************
                    ' Escreve as Observações do Item
                    ' ******************************
                    Dim Obs As System.Xml.XmlNodeList = Det.GetElementsByTagName("obsFiscoDet")
                    ' Only the last obsFiscoDet of the item is kept, as "xCampoDet :text". A
                    ' missing xCampoDet attribute gives Nothing, and reading its Value throws.
                    TextoStr = ""
                    For Each Txt As Xml.XmlNode In Obs
                        TextoStr = Txt.Attributes("xCampoDet").Value & " :" & Txt.InnerText
                    Next

                    If Trim(TextoStr) <> "" Then
                        Escreve(cCmdFontePequena & TextoStr)
                    End If
                    j = j + 1
                Next
                ' Restores the base spacing after the item lines changed it.
                PadraoEspacoLinha()
                RiscaLinha()
            End If

            ' Obtém os Totais
            PadraoEspacoLinha()
            Prod = xmlDoc.GetElementsByTagName("total")
            For Each Total As Xml.XmlElement In Prod
                ' Obtém o Valor Total da Nota
                ' Verifica se o Valor aproximado dos tributos da NF Lei 12741, se o  = "0"
                ' não é impresso nada 
                If Trim(chaveAcessoCanc) = "" Then
                    ' When the totals lack vCFeLei12741, the Double sum of the items is assigned
                    ' to the String field and converted with the current culture: items of 1.25
                    ' and 0.50 give "1,75" where the decimal separator is a comma.
                    If Total("vCFeLei12741") Is Nothing Then
                        vCFeLei12741 = vProd12741
                    Else
                        vCFeLei12741 = Total.GetElementsByTagName("vCFeLei12741").Item(0).InnerText
                    End If
                    ' With a discount above zero, three lines (subtotal, discount, total) are
                    ' printed; otherwise a single bold total line.
                    If CDbl(Total.GetElementsByTagName("vDesc").Item(0).InnerText) > 0 Then
                        ' Each amount line is a 20-character label plus the value right-aligned in
                        ' 35 characters, so "Total" gets 15 trailing spaces and a 5-character
                        ' value gets 30 leading spaces.
                        TextoStr = "Subtotal".PadRight(20) & Total.GetElementsByTagName("vProd").Item(0).InnerText.PadLeft(35)
                        Escreve(TextoStr)
                        TextoStr = "Desconto".PadRight(20) & Total.GetElementsByTagName("vDesc").Item(0).InnerText.PadLeft(35)
                        Escreve(TextoStr)
                        TextoStr = "Total".PadRight(20) & Total.GetElementsByTagName("vCFe").Item(0).InnerText.PadLeft(35)
                        Escreve(TextoStr)
                    Else
                        TextoStr = "Total".PadRight(20) & Total.GetElementsByTagName("vCFe").Item(0).InnerText.PadLeft(35)
                        Escreve(cCmdAlinhadoEsquerda & cCmdImpNegrito & TextoStr & cCmdImpFimNegrito)
                    End If
                    ' vCFeTxt is taken in both modes because the cancellation line and the QR
                    ' payload need it.
                    vCFeTxt = Total.GetElementsByTagName("vCFe").Item(0).InnerText
                Else
                    vCFeTxt = Total.GetElementsByTagName("vCFe").Item(0).InnerText

                End If

                If Trim(chaveAcessoCanc) <> "" Then
                    Escreve(cCmdFontePequena & cCmdAlinhadoEsquerda & cCmdImpNegrito & "DADOS DO CUPOM FISCAL ELETRONICO CANCELADO TOTAL R$ " & vCFeTxt & cCmdImpFimNegrito)
                End If
            Next
            ' Obtém a Forma de Pagamento
            Prod = xmlDoc.GetElementsByTagName("MP")
            For Each Pgto As Xml.XmlElement In Prod
                ' Each cMP code is compared separately, but the codes differ, so an MP element
                ' prints at most one labelled line; codes not listed print nothing.
                If Pgto.GetElementsByTagName("cMP").Item(0).InnerText = "01" Then
                    TextoStr = "Dinheiro".PadRight(20) & Pgto.GetElementsByTagName("vMP").Item(0).InnerText.PadLeft(35)
                    Escreve(TextoStr)
                End If

                If Pgto.GetElementsByTagName("cMP").Item(0).InnerText = "02" Then
                    TextoStr = "Cheque".PadRight(20) & Pgto.GetElementsByTagName("vMP").Item(0).InnerText.PadLeft(35)
                    Escreve(TextoStr)
                End If

                If Pgto.GetElementsByTagName("cMP").Item(0).InnerText = "03" Then
                    TextoStr = "Cartao de Credito".PadRight(20) & Pgto.GetElementsByTagName("vMP").Item(0).InnerText.PadLeft(35)
                    Escreve(TextoStr)
                End If

                If Pgto.GetElementsByTagName("cMP").Item(0).InnerText = "04" Then
                    TextoStr = "Cartao de Debito".PadRight(20) & Pgto.GetElementsByTagName("vMP").Item(0).InnerText.PadLeft(35)
                    Escreve(TextoStr)
                End If

                If Pgto.GetElementsByTagName("cMP").Item(0).InnerText = "05" Then
                    TextoStr = "Credito Loja".PadRight(20) & Pgto.GetElementsByTagName("vMP").Item(0).InnerText.PadLeft(35)
                    Escreve(TextoStr)
                End If

                If Pgto.GetElementsByTagName("cMP").Item(0).InnerText = "10" Then
                    TextoStr = "Vale Alimentacao".PadRight(20) & Pgto.GetElementsByTagName("vMP").Item(0).InnerText.PadLeft(35)
                    Escreve(TextoStr)
                End If

                If Pgto.GetElementsByTagName("cMP").Item(0).InnerText = "11" Then
                    TextoStr = "Vale Refeicao".PadRight(20) & Pgto.GetElementsByTagName("vMP").Item(0).InnerText.PadLeft(35)
                    Escreve(TextoStr)
                End If

                If Pgto.GetElementsByTagName("cMP").Item(0).InnerText = "12" Then
                    TextoStr = "Vale Presente".PadRight(20) & Pgto.GetElementsByTagName("vMP").Item(0).InnerText.PadLeft(35)
                    Escreve(TextoStr)
                End If

                If Pgto.GetElementsByTagName("cMP").Item(0).InnerText = "13" Then
                    TextoStr = "Vale Combustivel".PadRight(20) & Pgto.GetElementsByTagName("vMP").Item(0).InnerText.PadLeft(35)
                    Escreve(TextoStr)
                End If

                If Pgto.GetElementsByTagName("cMP").Item(0).InnerText = "99" Then
                    TextoStr = "Outros".PadRight(20) & Pgto.GetElementsByTagName("vMP").Item(0).InnerText.PadLeft(35)
                    Escreve(TextoStr)
                End If
            Next

            Prod = xmlDoc.GetElementsByTagName("pgto")
            For Each Pgto As Xml.XmlElement In Prod
                ' Change is printed only when the pgto element has a vTroco child.
                If Not Pgto("vTroco") Is Nothing Then
                    TextoStr = "Troco".PadRight(20) & Pgto.GetElementsByTagName("vTroco").Item(0).InnerText.PadLeft(35)
                    Escreve(TextoStr)
                End If
            Next

            RiscaLinha()
            ' This heading is printed even when the XML has no infAdic.
            Escreve(cCmdEspacoLinha & cCmdFontePequena & cCmdAlinhadoEsquerda & cCmdImpNegrito & "OBSERVACAO DO CONTRIBUINTE" & cCmdImpFimNegrito)
            Prod = xmlDoc.GetElementsByTagName("infAdic")
            For Each infAdic As Xml.XmlElement In Prod
                If Not infAdic("infCpl") Is Nothing Then
                    Escreve(infAdic.GetElementsByTagName("infCpl").Item(0).InnerText, False)
                    ' The text returned by TELVARIX_DIVERSOS.TiraPonto for the note is searched
                    ' for "1274112"; a match sets the tax total to 0, which stops the tax line
                    ' below from printing.
                    If InStr(TELVARIX_DIVERSOS.TiraPonto(infAdic.GetElementsByTagName("infCpl").Item(0).InnerText), "1274112") > 0 Then
                        vCFeLei12741 = 0
                    End If
                End If
            Next

            If Trim(chaveAcessoCanc) = "" Then
                ' The default "0" prints nothing; text that CDbl cannot parse throws, and the
                ' whole call returns False.
                If CDbl(vCFeLei12741) > 0 Then
                    Escreve("Valor aproximado tributos CFe-SAT Lei 12741/12.R$ " &
                            vCFeLei12741)
                End If

                If Trim(Observacao) <> "" Then
                    Escreve(cCmdFontePequena & sObservacao.Trim)
                End If
            End If
            If Trim(chaveAcessoCanc) = "" Then
                ' The footnote belongs to the "(...)*" values, which only the non-adjusted layout
                ' prints.
                If Not bAjustaLinha Then
                    Escreve("*Valor aproximado dos tributos do item")
                End If
            End If

            RiscaLinha()
            TextoStr = _
                cCmdFonteNormal & _
                cCmdAlinhadoCentro & _
                cCmdImpNegrito & _
                "SAT No. " & String.Format(nSat, "###.###.###")
            Escreve(TextoStr)

            TextoStr = DataHoraTexto & cCmdImpFimNegrito

            Escreve(TextoStr)
            Dim ChaveText As String = ""
            Dim cont1 As Integer = 0
            ' Splits the key into blocks of four characters with a space after each block:
            ' "12345678" becomes "1234 5678 ", and 44 characters give 11 blocks.
            For y As Int16 = 0 To chaveAcesso.Length - 1
                cont1 = cont1 + 1
                ChaveText = ChaveText & chaveAcesso.Substring(y, 1)


                If cont1 = 4 Then
                    cont1 = 0
                    ChaveText = ChaveText & " "
                End If

            Next
            ResetaImpressora()
            Escreve(cCmdFontePequena & ChaveText)

            ' Barcode by model; the Sweda-set and Daruma commands are preceded by a blank line,
            ' while the Bematech and Epson ones are not.
            If Modimpr = eImpressora.Sweda Or Modimpr = eImpressora.Epson_TM_T120 Then
                ' Código de Barra Sweda
                PulaLinha()
                CodeBarra128Sweda(chaveAcesso)
            ElseIf Modimpr = eImpressora.Daruma Then
                ' Código de Barra Daruma
                PulaLinha()
                CodeBarra128Daruma(chaveAcesso)
            ElseIf Modimpr = eImpressora.Bematech Then
                CodeBarra128Bematech(chaveAcesso)
            ElseIf Modimpr = eImpressora.Epson Then
                CodeBarra128Epson(chaveAcesso)
            End If

            ' rodape NFE
            sqrdata = "CFe" & chaveAcesso & "|" & dEmi & hEmi & "|" & vCFeTxt & "|" & Trim(cpfCnpj) & "|" & signature.Trim
            If Modimpr = eImpressora.Sweda Or Modimpr = eImpressora.Epson_TM_T120 Then
                QrCodeSweda(1, sqrdata)
            ElseIf Modimpr = eImpressora.Daruma Then
                QrCodeDaruma(1, sqrdata)
            ElseIf Modimpr = eImpressora.Bematech Then
                QrCodeBematech(1, sqrdata, chaveAcesso)
            ElseIf Modimpr = eImpressora.Epson Then
                QrEpson(sqrdata)
            End If


            ' A cancellation prints a second block with the cancelled key, its own barcode and QR
            ' code, reusing the date, total, customer and signature read earlier.
            If Trim(chaveAcessoCanc) <> "" Then
                RiscaLinha()
                Escreve(cCmdFontePequena & cCmdAlinhadoCentro & cCmdImpNegrito & "DADOS DO CUPOM FISCAL ELETRONICO DE CANCELAMENTO")
                TextoStr = _
                    cCmdFonteNormal & _
                    cCmdAlinhadoCentro & _
                    cCmdImpNegrito & _
                    "SAT No. " & String.Format(nSat, "###.###.###")
                Escreve(TextoStr)

                TextoStr = DataHoraTexto & cCmdImpFimNegrito

                Escreve(TextoStr)
                Dim ChaveTextC As String = ""
                Dim contC As Integer = 0
                For y As Int16 = 0 To chaveAcessoCanc.Length - 1
                    contC = contC + 1
                    ChaveTextC = ChaveTextC & chaveAcessoCanc.Substring(y, 1)


                    If contC = 4 Then
                        contC = 0
                        ChaveTextC = ChaveTextC & " "
                    End If
                Next
                ResetaImpressora()
                Escreve(cCmdFontePequena & ChaveTextC)


                ' Here a blank line comes before the barcode for every model, unlike in the first
                ' block.
                PulaLinha()

                If Modimpr = eImpressora.Sweda Or Modimpr = eImpressora.Epson_TM_T120 Then
                    ' Código de Barra Sweda
                    CodeBarra128Sweda(chaveAcessoCanc)
                ElseIf Modimpr = eImpressora.Daruma Then
                    ' Código de Barra Daruma
                    CodeBarra128Daruma(chaveAcessoCanc)
                ElseIf Modimpr = eImpressora.Bematech Then
                    CodeBarra128Bematech(chaveAcessoCanc)
                ElseIf Modimpr = eImpressora.Epson Then
                    CodeBarra128Epson(chaveAcessoCanc)
                End If

                ' rodape NFE
                sqrdata = "CFe" & chaveAcessoCanc & "|" & dEmi & hEmi & "|" & vCFeTxt & "|" & Trim(cpfCnpj) & "|" & signature.Trim
                If Modimpr = eImpressora.Sweda Or Modimpr = eImpressora.Epson_TM_T120 Then
                    QrCodeSweda(1, sqrdata)
                ElseIf Modimpr = eImpressora.Daruma Then
                    QrCodeDaruma(1, sqrdata)
                ElseIf Modimpr = eImpressora.Bematech Then
                    QrCodeBematech(1, sqrdata, chaveAcessoCanc)
                ElseIf Modimpr = eImpressora.Epson Then
                    QrEpson(sqrdata)
                End If

            End If


            ' The caller's trailing line count applies only to the Sweda, Daruma and Bematech
            ' models; these two models get fixed counts of 4 and 12.
            If Modimpr = eImpressora.Epson Then
                iPularLinhasFinal = 4
            End If

            If Modimpr = eImpressora.Epson_TM_T120 Then
                iPularLinhasFinal = 12
            End If

            ' Faz o número de linhas em branco para corte
            ' corrido das Saídas de Impressoras
            For i = 1 To CByte(iPularLinhasFinal)
                PulaLinha()
            Next

            ' The cut command goes out through Escreve, so a line ending follows it.
            Escreve(cCmdCortaPapel)

            ' Fecha a porta com a Impressora e libera o Objeto da Impressora
            comPort.Close()
            xmlDoc = Nothing
            If Stream IsNot Nothing Then
                Stream.Close()
            End If

            Return True
        Catch ex As Exception
            ' Errors after the port opens are not shown to the user; the port is closed and the
            ' caller only gets False.
            comPort.Close()
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Chains GS commands using the existing comments' settings, then the key ended by Chr(0), then
    ''' a feed command and CR LF. Because the string already ends in CR LF, it is sent without
    ''' WriteLine's extra line ending.
    ''' </summary>
    Public Sub CodeBarra128Epson(ByVal Chave As String)
        Dim sContCmd As String
        Dim enq As Char

        enq = ChrW(29)
        sContCmd = enq & "h("
        sContCmd = sContCmd & enq & "w" & ChrW(1) ' 1 a 6
        sContCmd = sContCmd & enq & "f" & ChrW(1) ' Altura da barra
        sContCmd = sContCmd & enq & "H" & ChrW(0) ' Imprimir Número Chave de Acesso não
        sContCmd = sContCmd & enq & "k" & "E" & Chr(20)
        sContCmd = sContCmd & Chave & ChrW(0)
        sContCmd = sContCmd & enq & "d" & Chr(3) & Chr(13) & Chr(10)
        EscreveSemPularLinha(sContCmd)
    End Sub

    ''' <summary>
    ''' Sends the first 22 characters of the key as one plain line through Escreve; the leading ""
    ''' adds nothing.
    ''' </summary>
    Public Sub CodeBarra128Sweda(ByVal Chave As String)
        Dim sContCmd As String

        sContCmd = "" & Mid(Chave, 1, 22)
        Escreve(sContCmd)
    End Sub

    Public Sub CodeBarra128Daruma(ByVal Chave As String)
        Dim sContCmd As String

        ' A fixed escape prefix, the first 22 characters of the key and a Chr(0) terminator, sent
        ' as one line.
        sContCmd = ChrW(27) & "b" & Chr(5) & Chr(3) & Chr(60) & Chr(0) & Mid(Chave, 1, 22) & Chr(0)
        Escreve(sContCmd)
    End Sub

    Private Sub EscreveSemPularLinha(ByVal Texto As String)
        ' Write(String) adds no line ending. SerialPort encodes strings with its Encoding, which
        ' is ASCII unless changed, so accented characters in names and addresses go out as "?".
        comPort.Write(Texto)
    End Sub

    ''' <summary>
    ''' For Epson_TM_T120 the base spacing is sent without a line break; for the other models
    ''' WriteLine also sends the port's NewLine, adding a line feed.
    ''' </summary>
    Private Sub PadraoEspacoLinha()
        If Modimpr = eImpressora.Epson_TM_T120 Then
            comPort.Write(cCmdEspacoLinha)
        Else
            comPort.WriteLine(cCmdEspacoLinha)
        End If
    End Sub

    ''' <summary>
    ''' WriteLine adds the port's NewLine after the text; PulaLinha = True adds one more empty line.
    ''' </summary>
    Private Sub Escreve(ByVal Texto As String, Optional ByVal PulaLinha As Boolean = False)
        comPort.WriteLine(Texto)
        If PulaLinha Then
            comPort.WriteLine("")
        End If
    End Sub

    ''' <summary>
    ''' Every separator first sets spacing 21, small font and centring; the dash count is larger for
    ''' Bematech and Epson, a little shorter for Epson_TM_T120, and shortest for the rest.
    ''' </summary>
    Private Sub RiscaLinha()
        If Modimpr = eImpressora.Bematech Or Modimpr = eImpressora.Epson Then
            comPort.WriteLine(cCmdEspacoLinha21 & cCmdFontePequena & cCmdAlinhadoCentro &
                        "------------------------------------------------------------------")
        ElseIf Modimpr = eImpressora.Epson_TM_T120 Then
            comPort.WriteLine(cCmdEspacoLinha21 & cCmdFontePequena & cCmdAlinhadoCentro &
                        "----------------------------------------------------------------")
        Else
            comPort.WriteLine(cCmdEspacoLinha21 & cCmdFontePequena & cCmdAlinhadoCentro &
                         "--------------------------------------------------------")
        End If
    End Sub

    ''' <summary>
    ''' Sends the same fixed style-reset bytes for all models, not a command field; only Epson gets
    ''' it without the extra line feed that WriteLine adds.
    ''' </summary>
    Private Sub ResetaImpressora()
        If Modimpr = eImpressora.Epson Then
            comPort.Write(ChrW(27) & "!" & Chr(0))
        Else
            comPort.WriteLine(ChrW(27) & "!" & Chr(0))
        End If
    End Sub

    Private Sub PulaLinha()
        comPort.WriteLine("")
    End Sub

End Class
