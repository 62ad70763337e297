' Prints an electronic receipt extract from its XML (a CFe document) on a serial receipt printer,
' in either a sale layout or a cancellation layout. ImprimeXML is the entry point: it calls
' Inicializa to open the serial port and load one of three printer command sets into the string
' fields. It then walks the XML sections in order (issuer, identification, customer, items,
' totals, payments, notes) and writes each as text with embedded command strings through Escreve
' and the other small writers. A non-empty cancellation key found under CFeCanc switches the
' layout, dropping the item list and adding a second key, barcode and QR block. All writers share
' the comPort field, so Inicializa must succeed before any of them runs; the Bematech QR path
' hands the port to MP2032.DLL and reopens it through Inicializa.
Imports System.IO
Imports System.IO.Ports
Imports System.Text
Imports System.Xml

' impressao
<ComClass()>
Public Class TELVARIX_IMPRESSAO
    ''' <summary>
    ''' Estimated-tax text for the foot of a sale receipt. ImprimeXML sets it from the total's
    ''' vCFeLei12741 or from the summed item values, and resets it to "0" when the infCpl check
    ''' matches, which suppresses the line. Being a field, it keeps its value between calls.
    ''' </summary>
    Private vCFeLei12741 As String = "0"
    ''' <summary>
    ''' Copy of the Observacao argument kept by ImprimeXML and printed trimmed, on sale receipts
    ''' only.
    ''' </summary>
    Private sObservacao As String = ""
    ''' <summary>
    ''' Copy of AjusteAutomaticoLinha for the current print. It chooses between the fixed two-line
    ''' item layout and the length-based one, and hides the per-item tax footnote when True.
    ''' </summary>
    Private bAjustaLinha As Boolean
    'MP2032
    ' Biblioteca MP2032.DLL
    ' Esta DLL é fornecida pela Bematech com seus códigos Fontes para ser utilizada.
    Declare Function ImprimeCodigoQRCODE Lib "MP2032.DLL" ( _
    ByVal errorCorrectionLevel As Integer, ByVal moduleSize As Integer, _
    ByVal codeType As Integer, ByVal QRCodeVersion As Integer, _
    ByVal encodingModes As Integer, ByVal codeQr As String) As Integer

    'Inicializa Porta
    Declare Function IniciaPorta Lib "MP2032.DLL" (ByVal porta As String) As Integer

    'Configura Modelo de Impressora
    Private Declare Function ConfiguraModeloImpressora Lib "MP2032.DLL" _
    (ByVal ModeloImpressora As Integer) As Integer

    'Fecha Porta
    Private Declare Function FechaPorta Lib "MP2032.DLL" () As Integer

    ' Biblioteca MP2032.DLL
    ' Esta DLL é fornecida pela Bematech com seus códigos Fontes para ser utilizada.
    Public Declare Function ImprimeCodigoBarrasCODE128 Lib "MP2032.dll" (ByVal Codigo As [String]) As Integer

    ''' <summary>
    ''' Selects which command set Inicializa loads and which barcode and QR routine ImprimeXML
    ''' calls.
    ''' </summary>
    Public Enum eImpressora
        Sweda = 0
        Daruma = 1
        Bematech = 2
    End Enum

    ' inicializa
    Dim Modimpr As eImpressora
    ''' <summary>
    ''' Port name saved by ImprimeXML after Inicializa succeeds; QrCodeBematech needs it to hand the
    ''' port to MP2032.DLL and then reopen it.
    ''' </summary>
    Dim PortaConectar As String
    ''' <summary>
    ''' Printer command strings, all empty until Inicializa fills them for the chosen model. The
    ''' printing helpers splice them into the text they write, so they only carry commands after a
    ''' successful Inicializa.
    ''' </summary>
    Dim cCmdImpZera = ""
    Dim cCmdEspacoLinha = ""
    Dim cCmdPagCod = ""
    Dim cCmdImpNegrito = ""
    Dim cCmdImpFimNegrito = ""
    Dim cCmdImpExpandido = ""
    Dim cCmdImpFimExpandido = ""
    Dim cCmdFonteNormal = ""
    Dim cCmdFontePequena = ""
    Dim cCmdFontePequenaPequena = ""
    Dim cCmdAlinhadoEsquerda = ""
    Dim cCmdAlinhadoCentro = ""
    Dim cCmdAlinhadoDireita = ""
    Dim cCmdCortaPapel = ""
    Dim cCmdEspacoNormal = ""
    Dim cCmdEspacoLinha55 = ""
    Dim cCmdEspacoLinha35 = ""
    Dim cCmdEspacoLinha20 = ""
    Dim cCmdEspacoLinha21 = ""
    Dim cCmdEspacoLinha75 = ""

    ''' <summary>
    ''' Serial port shared by every writer in the class. Inicializa opens it, ImprimeXML closes it
    ''' at the end or on error, and QrCodeBematech closes and reopens it.
    ''' </summary>
    Dim comPort As Global.System.IO.Ports.SerialPort

    ''' <summary>
    ''' Opens PortaCom, loads the command strings for PadraoImpressora and returns whether the port
    ''' ended up open. Any failure, such as a busy or missing port, shows a message box and returns
    ''' False. A model outside the three branches leaves the command fields at their previous
    ''' values, which are empty on the first call.
    ''' </summary>
    Private Function Inicializa(Optional ByVal PortaCom As String = "COM5", Optional ByVal PadraoImpressora As eImpressora = eImpressora.Sweda) As Boolean
        Try
            ' Opens the port at once with the framework's default settings; the returned object
            ' replaces any previous comPort.
            comPort = My.Computer.Ports.OpenSerialPort(PortaCom)
            Modimpr = PadraoImpressora
            ' Sweda
            If (PadraoImpressora = eImpressora.Sweda) Then
                cCmdImpZera = Chr(27) + Chr(64)
                cCmdEspacoLinha = Chr(27) + Chr(51) + Chr(53) + Chr(14)
                cCmdPagCod = Chr(27) + Chr(116) + Chr(39)
                cCmdImpNegrito = Chr(27) + Chr(69) + Chr(49)
                cCmdImpFimNegrito = Chr(27) + Chr(69) + Chr(50)
                cCmdImpExpandido = Chr(29) + Chr(33) + Chr(16)
                cCmdImpFimExpandido = Chr(29) + Chr(33) + Chr(0)
                cCmdFonteNormal = Chr(27) + Chr(77) + Chr(48)
                cCmdFontePequena = Chr(27) + Chr(77) + Chr(49)
                cCmdFontePequenaPequena = Chr(27) + Chr(77) + Chr(53)
                cCmdAlinhadoEsquerda = Chr(27) + Chr(97) + Chr(48)
                cCmdAlinhadoCentro = Chr(27) + Chr(97) + Chr(49)
                cCmdAlinhadoDireita = Chr(27) + Chr(97) + Chr(50)
                cCmdCortaPapel = Chr(29) + Chr(86) + Chr(49)
                cCmdEspacoNormal = Chr(27) + Chr(51) + Chr(40)
                cCmdEspacoLinha55 = Chr(27) + Chr(51) + Chr(55)
                cCmdEspacoLinha35 = Chr(27) + Chr(51) + Chr(50)
                cCmdEspacoLinha20 = Chr(27) + Chr(51) + Chr(30)
                cCmdEspacoLinha21 = Chr(27) + Chr(51) + Chr(21)
                cCmdEspacoLinha75 = Chr(27) + Chr(51) + Chr(75)
                ' Daruma 
            ElseIf (PadraoImpressora = eImpressora.Daruma) Then
                cCmdImpZera = Chr(27) + Chr(64)
                cCmdEspacoLinha = Chr(27) + Chr(51) + Chr(40)
                cCmdPagCod = Chr(27) + Chr(116) + Chr(39)
                cCmdImpNegrito = Chr(27) + Chr(69)
                cCmdImpFimNegrito = Chr(27) + Chr(70)
                cCmdImpExpandido = Chr(27) + Chr(87) + Chr(1)
                cCmdImpFimExpandido = Chr(27) + Chr(87) + Chr(0)
                cCmdFonteNormal = Chr(15)
                cCmdFontePequena = Chr(15)
                cCmdFontePequenaPequena = Chr(15)
                cCmdAlinhadoEsquerda = Chr(27) + Chr(106) + Chr(0)
                cCmdAlinhadoCentro = Chr(27) + Chr(106) + Chr(1)
                cCmdAlinhadoDireita = Chr(27) + Chr(106) + Chr(2)
                cCmdCortaPapel = Chr(27) + Chr(109)
                cCmdEspacoNormal = Chr(27) + Chr(51) + Chr(40)
                cCmdEspacoLinha55 = Chr(27) + Chr(51) + Chr(55)
                cCmdEspacoLinha35 = Chr(27) + Chr(51) + Chr(50)
                cCmdEspacoLinha20 = Chr(27) + Chr(3) + Chr(5)
                cCmdEspacoLinha21 = Chr(27) + Chr(51) + Chr(21)
                cCmdEspacoLinha75 = Chr(27) + Chr(3) + Chr(5)
                ' _Bematech
            ElseIf (PadraoImpressora = eImpressora.Bematech) Then
                cCmdImpZera = Chr(27) + Chr(64)
                cCmdEspacoLinha = Chr(27) + Chr(68) + Chr(1)
                cCmdPagCod = Chr(27) + Chr(116) + Chr(39)
                cCmdImpNegrito = Chr(27) + Chr(69)
                cCmdImpFimNegrito = Chr(27) + Chr(70)
                cCmdImpExpandido = Chr(27) + Chr(87) + Chr(49)
                cCmdImpFimExpandido = Chr(27) + Chr(87) + Chr(48)
                cCmdFonteNormal = Chr(27) + Chr(33) + Chr(0)
                cCmdFontePequena = Chr(15)
                cCmdFontePequenaPequena = Chr(15)
                cCmdAlinhadoEsquerda = Chr(27) + Chr(97) + Chr(3)
                cCmdAlinhadoCentro = Chr(27) + Chr(97) + Chr(1)
                cCmdAlinhadoDireita = Chr(27) + Chr(97) + Chr(2)
                cCmdCortaPapel = Chr(27) + Chr(119)
                cCmdEspacoNormal = Chr(27) + Chr(68) + Chr(1)
                cCmdEspacoLinha55 = Chr(27) + Chr(68) + Chr(1)
                cCmdEspacoLinha35 = Chr(27) + Chr(68) + Chr(1)
                cCmdEspacoLinha20 = Chr(27) + Chr(68) + Chr(1)
                cCmdEspacoLinha21 = Chr(27) + Chr(68) + Chr(1)
            End If
            ' The result reflects only the port state, not whether a command set was chosen.
            Inicializa = comPort.IsOpen
        Catch ex As Exception
            ' This is the only place in the class that shows UI; ImprimeXML itself returns False
            ' silently on its own errors.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Atenção")
            Inicializa = False
        End Try
    End Function

    Private Function ImprimeTexto(ByVal Texto As String) As Boolean
        Try
            ImprimeTexto = True
        Catch ex As Exception
            ImprimeTexto = False
        End Try
    End Function

    ''' <summary>
    ''' Sends four fixed command prefixes and the whole key as one line through Escreve, so a
    ''' newline follows the key data.
    ''' </summary>
    Public Sub CodeBarra128Bematech(ByVal Chave As String)
        'http://www.bematech.com.br/informacoes/manuais-e-downloads/manuais/impressoras-de-cupom/8110-ms-ppla/dll/MP2032/32_Bits
        Dim IniciaBarra As String = Chr(29) & "h" & Chr(70)
        Dim AlturaBarra As String = Chr(29) & "w" & Chr(3)
        Dim HRI As String = Chr(29) & "H" & Chr(0)
        Dim ManipulaBarra As String = Chr(29) & "k" & Chr(73) & Chr(28)
        Escreve(IniciaBarra & AlturaBarra & HRI & ManipulaBarra & Chave, False)

    End Sub

    ''' <summary>
    ''' Sends the QR code as raw bytes in a fixed order: three setup blocks, a data header carrying
    ''' the length, the ASCII data, then the print block. The header length is the data length plus
    ''' 3, split into low byte pl and high byte ph. For 100 characters that is 103, giving pl=103
    ''' and ph=0; for 300 it is 303, giving pl=47 and ph=1.
    ''' </summary>
    Private Sub QrCodeSweda(ByVal tmpStatus As Integer, ByVal qrdata As String)
        Dim _lenQrcodeDados As Integer = qrdata.Length() + 3
        Dim pl As Byte = 0
        Dim ph As Byte = 0

        pl = CType(_lenQrcodeDados And &HFF, Byte)
        ph = CType((_lenQrcodeDados >> 8) And &HFF, Byte)
        Dim cmdQrCodeDimensao As Byte() = New Byte() {29, 40, 107, 4, 0, 49, 65, 50, 0}
        Dim cmdQrCodetamanho As Byte() = New Byte() {29, 40, 107, 3, 0, 49, 67, 3}
        Dim cmdQrCodeErros As Byte() = New Byte() {29, 40, 107, 3, 0, 49, 69, 49}
        Dim cmdQrCodeDados As Byte() = New Byte() {29, 40, 107, pl, ph, 49, 80, 48}
        Dim cmdQrCodeImprimir As Byte() = New Byte() {29, 40, 107, 3, 0, 49, 81, 48}
        comPort.Write(cmdQrCodeDimensao, 0, cmdQrCodeDimensao.Length())
        comPort.Write(cmdQrCodetamanho, 0, cmdQrCodetamanho.Length())
        comPort.Write(cmdQrCodeErros, 0, cmdQrCodeErros.Length())
        comPort.Write(cmdQrCodeDados, 0, cmdQrCodeDados.Length())
        ' ASCIIEncoding turns each non-ASCII character into '?', so the byte count matches the
        ' qrdata.Length used for pl and ph.
        Dim asciiEncoding As New System.Text.ASCIIEncoding()
        ' Convert the string into a byte array.
        Dim DadosQrCode As Byte() = asciiEncoding.GetBytes(qrdata)
        comPort.Write(DadosQrCode, 0, DadosQrCode.Length())
        comPort.Write(cmdQrCodeImprimir, 0, cmdQrCodeImprimir.Length())
    End Sub

    ''' <summary>
    ''' Writes a six-byte header and then the ASCII data, with no separate print block. pl is the
    ''' low byte of the length plus 2 and ph is the length shifted right by 8, so 100 characters
    ''' give pl=102 and ph=0.
    ''' </summary>
    Private Sub QrCodeDaruma(ByVal tmpStatus As Integer, ByVal qrdata As String)
        Dim _lenQrcodeDados As Integer = qrdata.Length()
        Dim pl As Byte = 0
        Dim ph As Byte = 0
        pl = CType((_lenQrcodeDados + 2) And &HFF, Byte)
        ph = CType((_lenQrcodeDados >> 8) And &HFF, Byte)
        Dim cmdQrCodeDados As Byte() = New Byte() {27, &H81, pl, ph, 3, 5}
        comPort.Write(cmdQrCodeDados, 0, cmdQrCodeDados.Length())
        Dim asciiEncoding As New System.Text.ASCIIEncoding()
        Dim DadosQrCode As Byte() = asciiEncoding.GetBytes(qrdata)
        comPort.Write(DadosQrCode, 0, DadosQrCode.Length())
    End Sub

    ''' <summary>
    ''' Prints the QR code through MP2032.DLL instead of raw bytes. comPort is closed, then the DLL
    ''' is given the model and opens PortaConectar itself, prints with fixed parameters and closes
    ''' the port. Inicializa then reopens comPort with the saved port and model and reloads every
    ''' command string. If the reopen fails, the next write in ImprimeXML throws and the print ends
    ''' with False.
    ''' </summary>
    Private Sub QrCodeBematech(ByVal tmpStatus As Integer, ByVal qrdata As String, ByVal Chave As String)
        ' http://www.bematech.com.br/informacoes/manuais-e-downloads/manuais/impressoras-de-cupom/8110-ms-ppla/Funcionalidades_Codigo_de_Barras_2008_32.pdf
        comPort.Close()
        Dim iRetorno As Integer
        Dim ModeloImpressora As Integer
        Dim errorCorrectionLevel As Integer
        Dim moduleSize As Integer
        Dim codeType As Integer
        Dim QRCodeVersion As Integer
        Dim encodingModes As Integer
        Dim codeQr As String
        'Configura o modelo de impressora
        ModeloImpressora = ConfiguraModeloImpressora(8)
        'Indica a porta de comunicação a ser utilizada pela impressora

        iRetorno = IniciaPorta(PortaConectar)

        ' These fixed QR parameters go straight to ImprimeCodigoQRCODE, whose definitions govern
        ' their meaning.
        errorCorrectionLevel = 1
        moduleSize = 4
        codeType = 0
        QRCodeVersion = 10
        encodingModes = 1
        codeQr = qrdata
        iRetorno = ImprimeCodigoQRCODE(errorCorrectionLevel, moduleSize, codeType, QRCodeVersion, encodingModes, codeQr)
        'Fecha a porta de comunicação
        iRetorno = FechaPorta()

        ' The If body is empty; only the reopening done inside Inicializa matters here.
        If Inicializa(PortaConectar, Modimpr) Then
        End If
    End Sub

    ''' <summary>
    ''' Prints one receipt and returns True only if every step up to the paper cut and port close
    ''' ran. Any exception, including a missing required tag, closes the port and returns False,
    ''' leaving whatever was already printed. The XML text comes from xml unless that is blank, in
    ''' which case it is read from the file at CaminhaExml.
    ''' </summary>
    Public Function ImprimeXML(ByVal CaminhaExml As String, _
    ByVal xml As String, ByVal Impressora As String, _
    Optional ByVal PortaCom As String = "COM5", Optional ByVal PadraoImpressora As eImpressora = eImpressora.Sweda, _
    Optional ByVal AjusteAutomaticoLinha As Boolean = False, _
    Optional ByVal Observacao As String = "", Optional ByVal iPularLinhasFinal As Integer = 7) As Boolean
        Dim rd As StreamReader = Nothing
        ImprimeXML = False
        Dim Texto As String = ""
        Dim GravaLinha As String = ""
        Dim sVlrTributosEstimados As String = "0.00"
        Dim NumeroSerie As String = ""
        Dim DataHoraTexto As String = ""
        Dim tChave As String = ""
        Dim tVlrTotal As String = ""
        Dim tCpfConsumidor As String = ""
        Dim tAssinatura As String = ""
        ' Running sum of the items' vItem12741 values, used only when the total lacks its own
        ' vCFeLei12741.
        Dim vCFeLei12741_ItensDet = 0.0
        Try
            bAjustaLinha = AjusteAutomaticoLinha
            ' Inicializa must run first; PortaConectar is only updated once the port is open.
            If (Inicializa(PortaCom, PadraoImpressora) = False) Then Return False
            PortaConectar = PortaCom
            sObservacao = Observacao
            Dim strXml As String
            ' A blank or whitespace-only xml argument means read from CaminhaExml instead.
            If (xml.Trim = "") Then
                rd = File.OpenText(CaminhaExml)
                strXml = rd.ReadToEnd()
                rd.Close()
            Else
                strXml = xml
            End If
            Dim xDoc As New XmlDocument
            xDoc.PreserveWhitespace = False
            xDoc.LoadXml(strXml)

            Dim Id As String = ""
            Dim vCFe As String = ""

            ' The cancellation key is pulled by position out of the raw inner XML: 44 characters
            ' starting 11 after the first "chCanc". The sale key is 44 characters starting 16
            ' after the first "id=". If "chCanc" starts at position 50, the key is characters 61
            ' to 104. A non-empty tChaveCanc is the flag that selects the cancellation layout
            ' everywhere below.
            Dim elemCanc As XmlNodeList = xDoc.GetElementsByTagName("CFeCanc")
            Dim elem As XmlElement
            Dim tChaveCanc As String = ""
            For Each elem In elemCanc
                If (elem.Name = "infCFe") Then
                    tChave = Mid(elem.InnerXml, InStr(elem.InnerXml, "id") + 11, 44)
                ElseIf (elem.Name = "CFeCanc") Then
                    If (InStr(elem.InnerXml, "chCanc") > 0) Then
                        tChaveCanc = Mid(elem.InnerXml, InStr(elem.InnerXml, "chCanc") + 11, 44)
                        tChave = Mid(elem.InnerXml, InStr(elem.InnerXml, "id=") + 16, 44)
                    End If
                End If
            Next

            ' For a sale, the key is read at a fixed position, characters 16 to 59 of the infCFe
            ' node text, so it depends on how the opening tag is laid out. Each infCFe overwrites
            ' tChave, so the last one wins.
            If (Trim(tChaveCanc) = "") Then
                Dim nodL As XmlNodeList = xDoc.GetElementsByTagName("infCFe")
                Dim node As XmlNode
                For Each node In nodL
                    If (node.Name = "infCFe") Then
                        tChave = Mid(node.OuterXml, 16, 44)
                    End If
                Next
            Else
                ' For a cancellation, the sale key is re-read from infCFe as 44 characters
                ' starting 7 after "Id=", overriding the value taken from CFeCanc.
                Dim nodL As XmlNodeList = xDoc.GetElementsByTagName("infCFe")
                Dim node As XmlNode
                For Each node In nodL
                    If (node.Name = "infCFe") Then
                        tChave = Mid(node.OuterXml, InStr(node.OuterXml, "Id=") + 7, 44)
                    End If
                Next
            End If
            ' Header section. Each Escreve call ends with a newline, while the spacing command is
            ' sent without one.
            ResetaImpressora()
            EscreveSemPularLinha(cCmdEspacoLinha)
            Dim elemList1 As XmlNodeList = xDoc.GetElementsByTagName("emit")
            ' A missing xNome, xLgr, nro, xMun, CNPJ or IE makes the (0) index return Nothing and
            ' throw, which aborts the print with False.
            For Each Emit As XmlElement In elemList1
                Escreve(cCmdFontePequena & cCmdAlinhadoCentro & Emit.GetElementsByTagName("xNome")(0).InnerText, False)
                Escreve(cCmdFontePequena & cCmdAlinhadoCentro & Emit.GetElementsByTagName("xLgr")(0).InnerText & ", " & Emit.GetElementsByTagName("nro")(0).InnerText & " - " & Emit.GetElementsByTagName("xMun")(0).InnerText, False)
                Escreve(cCmdFontePequena & cCmdAlinhadoCentro & "CNPJ: " & Emit.GetElementsByTagName("CNPJ")(0).InnerText & "   IE: " & Emit.GetElementsByTagName("IE")(0).InnerText, False)
                RiscaLinha()
            Next
            elemList1 = xDoc.GetElementsByTagName("ide")
            For Each IdeNFe As XmlElement In elemList1
                ' Id and vCFe hold the raw dEmi and hEmi text; both are joined into the QR data
                ' later.
                NumeroSerie = IdeNFe.GetElementsByTagName("nserieSAT")(0).InnerText
                tAssinatura = IdeNFe.GetElementsByTagName("assinaturaQRCODE")(0).InnerText
                Id = IdeNFe.GetElementsByTagName("dEmi")(0).InnerText
                vCFe = IdeNFe.GetElementsByTagName("hEmi")(0).InnerText
                ' dEmi is read as AAAAMMDD and rewritten as DD/MM/AAAA from its last two, middle
                ' two and first four characters. hEmi, read as hhmmss, becomes hh:mm:ss, giving
                ' "DD/MM/AAAA - hh:mm:ss".
                DataHoraTexto = Right(IdeNFe.GetElementsByTagName("dEmi")(0).InnerText, 2) + "/" + Mid(IdeNFe.GetElementsByTagName("dEmi")(0).InnerText, 5, 2) + "/" + Mid(IdeNFe.GetElementsByTagName("dEmi")(0).InnerText, 1, 4)
                DataHoraTexto = DataHoraTexto & " - " & Mid(IdeNFe.GetElementsByTagName("hEmi")(0).InnerText, 1, 2) + ":" + Mid(IdeNFe.GetElementsByTagName("hEmi")(0).InnerText, 3, 2) + ":" + Mid(IdeNFe.GetElementsByTagName("hEmi")(0).InnerText, 5, 2)
                Texto = cCmdFonteNormal & cCmdAlinhadoCentro & cCmdImpNegrito & "Extrato No. " & IdeNFe.GetElementsByTagName("nCFe")(0).InnerText
                Escreve(Texto, False)
                ' Bold, turned on in the previous line, is ended here, after the second heading
                ' line.
                Texto = "CUPOM FISCAL ELETRONICO - SAT" & cCmdImpFimNegrito
                Escreve(Texto, False)
                If (Trim(tChaveCanc) <> "") Then
                    Escreve(cCmdFonteNormal & cCmdAlinhadoCentro & cCmdImpNegrito & "CANCELAMENTO", False)
                End If
                RiscaLinha()
            Next
            elemList1 = xDoc.GetElementsByTagName("dest")
            For Each Dest As XmlElement In elemList1
                Dim tDocDestinatario As String = ""
                ' Dest("CNPJ") looks only at direct children. CNPJ wins when both are present;
                ' with neither, the document stays empty, nothing is printed for the customer and
                ' the QR field is left blank.
                If (Not (Dest("CNPJ") Is Nothing)) Then
                    tDocDestinatario = Dest.GetElementsByTagName("CNPJ")(0).InnerText
                ElseIf (Not (Dest("CPF") Is Nothing)) Then
                    tDocDestinatario = Dest.GetElementsByTagName("CPF")(0).InnerText
                End If
                tCpfConsumidor = tDocDestinatario
                If (Not tCpfConsumidor.Trim = "") Then
                    Texto = cCmdFontePequena & cCmdAlinhadoEsquerda & cCmdImpNegrito & "CPF/CNPJ do Consumidor : " & tDocDestinatario
                    Escreve(Texto, False)
                    RiscaLinha()
                End If

            Next
            ResetaImpressora()
            ' The column header and the item list are printed only for a sale, never for a
            ' cancellation.
            If (Trim(tChaveCanc) = "") Then
                Texto = cCmdFontePequena & cCmdAlinhadoEsquerda & cCmdImpNegrito & "#|COD   |DESC|QTD |UN |VL UN R$ |(VL TR R$)*|VL ITEM R$" & cCmdImpFimNegrito
                Escreve(Texto, False)
                RiscaLinha()
            End If
            ' Itens--------------------------------------------------------------
            If (Trim(tChaveCanc) = "") Then
                Dim vItem12741 As String = ""
                Dim cont As Long = 1
                elemList1 = xDoc.GetElementsByTagName("det")
                ' Each det gets a three-digit sequence number from cont, so the first is "001".
                For Each Det As XmlElement In elemList1
                    EscreveSemPularLinha(cCmdEspacoNormal)
                    vItem12741 = ""
                    If (Det.GetElementsByTagName("vItem12741").Count > 0) Then
                        vItem12741 = Det.GetElementsByTagName("vItem12741")(0).InnerText
                        ' The dot is swapped for a comma before the string is added to the Double,
                        ' so that a culture whose decimal separator is a comma converts "1.25" to
                        ' 1.25. The printed tax in parentheses keeps the comma.
                        vItem12741 = vItem12741.Replace(".", ",")
                        vCFeLei12741_ItensDet += vItem12741
                    End If
                    ' Without line adjustment, every item takes two lines. The first holds the
                    ' number, code and description; the second holds quantity, unit, unit price,
                    ' item tax in parentheses and item value, right-aligned to 50 characters.
                    If (False = bAjustaLinha) Then
                        Texto = cCmdFontePequena & cCmdAlinhadoEsquerda & Format(cont, "000") & " " & Det.GetElementsByTagName("cProd")(0).InnerText & " " & Det.GetElementsByTagName("xProd")(0).InnerText
                        Escreve(Texto, False)
                        EscreveSemPularLinha(cCmdEspacoLinha20)
                        Texto = "" & Det.GetElementsByTagName("qCom")(0).InnerText & " " & Det.GetElementsByTagName("uCom")(0).InnerText & _
                        " x " & Det.GetElementsByTagName("vUnCom")(0).InnerText & " (" & vItem12741 & ")* = " & Det.GetElementsByTagName("vItem")(0).InnerText
                        Escreve(cCmdFontePequena & Texto.PadLeft(50) & cCmdEspacoLinha75, False)
                    Else 'ajusta a linha
                        ' Tamanho measures the one-line form without tax. For example, "001 123
                        ' CAFE" (12) plus "2 UN X 3.50=7.00" (16) gives 28, so the item fits on
                        ' one line, with the price part padded to 35 for a 47-character line.
                        ' Above 50 it falls back to the two-line form.
                        Dim Tamanho As Integer = Len(Format(cont, "000") & " " & Det.GetElementsByTagName("cProd")(0).InnerText & " " & Det.GetElementsByTagName("xProd")(0).InnerText & _
                        "" & Det.GetElementsByTagName("qCom")(0).InnerText & " " & Det.GetElementsByTagName("uCom")(0).InnerText & _
         " X " & Det.GetElementsByTagName("vUnCom")(0).InnerText & "=" & Det.GetElementsByTagName("vItem")(0).InnerText)
                        If (Tamanho > 50) Then
                            Texto = cCmdFontePequena & cCmdAlinhadoEsquerda & Format(cont, "000") & " " & Det.GetElementsByTagName("cProd")(0).InnerText & " " & Det.GetElementsByTagName("xProd")(0).InnerText
                            Escreve(Texto, False)
                            EscreveSemPularLinha(cCmdEspacoLinha20)
                            Texto = "" & Det.GetElementsByTagName("qCom")(0).InnerText & " " & Det.GetElementsByTagName("uCom")(0).InnerText & _
                 " x " & Det.GetElementsByTagName("vUnCom")(0).InnerText & " (" & vItem12741 & ")* = " & Det.GetElementsByTagName("vItem")(0).InnerText
                            Escreve(cCmdFontePequena & Texto.PadLeft(50) & cCmdEspacoLinha75, False)
                        Else
                            GravaLinha = "" & Det.GetElementsByTagName("qCom")(0).InnerText & " " & Det.GetElementsByTagName("uCom")(0).InnerText & _
                 " X " & Det.GetElementsByTagName("vUnCom")(0).InnerText & "=" & Det.GetElementsByTagName("vItem")(0).InnerText
                            Texto = cCmdFonteNormal & cCmdAlinhadoEsquerda & Format(cont, "000") & " " & Det.GetElementsByTagName("cProd")(0).InnerText & " " & Det.GetElementsByTagName("xProd")(0).InnerText & _
                            GravaLinha.PadLeft(35)
                            Escreve(Texto, False)
                            EscreveSemPularLinha(cCmdEspacoLinha20)
                        End If
                    End If
                    ' Only the last obsFiscoDet of the item is kept, printed as its xCampoDet
                    ' attribute, " :" and its text. A missing attribute throws.
                    Dim ObsFiscoDet As XmlNodeList = Det.GetElementsByTagName("obsFiscoDet")
                    Texto = ""
                    For Each Txt As XmlNode In ObsFiscoDet
                        Texto = Txt.Attributes("xCampoDet").Value & " :" & Txt.InnerText
                    Next
                    If Not Trim(Texto) = "" Then
                        Escreve(cCmdFontePequena & Texto, False)
                    End If
                    cont = cont + 1
                Next
                ' Line spacing is restored after the list, because each item changed it.
                PadraoEspacoLinha()
                RiscaLinha()
            End If
            PadraoEspacoLinha()
            elemList1 = xDoc.GetElementsByTagName("total")
            For Each Total As XmlElement In elemList1
                If (Trim(tChaveCanc) = "") Then
                    ' Total("vCFeLei12741") checks direct children. When it is absent, the summed
                    ' item values are converted back to text with the current culture.
                    If (Total("vCFeLei12741") Is Nothing) Then
                        vCFeLei12741 = CStr(vCFeLei12741_ItensDet)
                    Else
                        vCFeLei12741 = Total.GetElementsByTagName("vCFeLei12741")(0).InnerText
                    End If
                    ' A discount above zero prints subtotal, discount and total as 20-character
                    ' labels with values right-aligned to 35; otherwise only a bold total is
                    ' printed. CDbl uses the current culture, so the vDesc text must parse in it.
                    If (CDbl(Total.GetElementsByTagName("vDesc")(0).InnerText) > 0) Then
                        Texto = "Subtotal".PadRight(20) & Total.GetElementsByTagName("vProd")(0).InnerText.PadLeft(35)
                        Escreve(Texto, False)
                        Texto = "Desconto".PadRight(20) & Total.GetElementsByTagName("vDesc")(0).InnerText.PadLeft(35)
                        Escreve(Texto, False)
                        Texto = "Total".PadRight(20) & Total.GetElementsByTagName("vCFe")(0).InnerText.PadLeft(35)
                        Escreve(Texto, False)
                    Else
                        Texto = "Total".PadRight(20) & Total.GetElementsByTagName("vCFe")(0).InnerText.PadLeft(35)
                        Escreve(cCmdAlinhadoEsquerda & cCmdImpNegrito & Texto & cCmdImpFimNegrito, False)
                    End If
                    ' tVlrTotal is taken in both layouts because the QR data needs it.
                    tVlrTotal = Total.GetElementsByTagName("vCFe")(0).InnerText
                Else 'cancelamento
                    ' VALOR DO CUPOM
                    tVlrTotal = Total.GetElementsByTagName("vCFe")(0).InnerText
                End If
                If (Trim(tChaveCanc) <> "") Then
                    Escreve(cCmdFontePequena & cCmdAlinhadoEsquerda & cCmdImpNegrito & "DADOS DO CUPOM FISCAL ELETRONICO CANCELADO TOTAL R$ " & tVlrTotal & cCmdImpFimNegrito, False)
                End If
            Next

            ' Each MP is printed under a label chosen by its cMP code. A code not listed prints
            ' nothing, and a missing cMP throws.
            elemList1 = xDoc.GetElementsByTagName("MP")
            For Each Pgto As XmlElement In elemList1
                If (Pgto.GetElementsByTagName("cMP")(0).InnerText = "01") Then
                    Texto = "Dinheiro".PadRight(20) & Pgto.GetElementsByTagName("vMP")(0).InnerText.PadLeft(35)
                    Escreve(Texto, False)
                End If
                If (Pgto.GetElementsByTagName("cMP")(0).InnerText = "02") Then
                    Texto = "Cheque".PadRight(20) & Pgto.GetElementsByTagName("vMP")(0).InnerText.PadLeft(35)
                    Escreve(Texto, False)
                End If
                If (Pgto.GetElementsByTagName("cMP")(0).InnerText = "03") Then
                    Texto = "Cartao de Credito".PadRight(20) & Pgto.GetElementsByTagName("vMP")(0).InnerText.PadLeft(35)
                    Escreve(Texto, False)
                End If
                If (Pgto.GetElementsByTagName("cMP")(0).InnerText = "04") Then
                    Texto = "Cartao de Debito".PadRight(20) & Pgto.GetElementsByTagName("vMP")(0).InnerText.PadLeft(35)
                    Escreve(Texto, False)
                End If
                If (Pgto.GetElementsByTagName("cMP")(0).InnerText = "05") Then
                    Texto = "Credito Loja".PadRight(20) & Pgto.GetElementsByTagName("vMP")(0).InnerText.PadLeft(35)
                    Escreve(Texto, False)
                End If
                If (Pgto.GetElementsByTagName("cMP")(0).InnerText = "10") Then
                    Texto = "Vale Alimentacao".PadRight(20) & Pgto.GetElementsByTagName("vMP")(0).InnerText.PadLeft(35)
                    Escreve(Texto, False)
                End If
                If (Pgto.GetElementsByTagName("cMP")(0).InnerText = "11") Then
                    Texto = "Vale Refeicao".PadRight(20) & Pgto.GetElementsByTagName("vMP")(0).InnerText.PadLeft(35)
                    Escreve(Texto, False)
                End If
                If (Pgto.GetElementsByTagName("cMP")(0).InnerText = "12") Then
                    Texto = "Vale Presente".PadRight(20) & Pgto.GetElementsByTagName("vMP")(0).InnerText.PadLeft(35)
                    Escreve(Texto, False)
                End If
                If (Pgto.GetElementsByTagName("cMP")(0).InnerText = "13") Then
                    Texto = "Vale Combustivel".PadRight(20) & Pgto.GetElementsByTagName("vMP")(0).InnerText.PadLeft(35)
                    Escreve(Texto, False)
                End If
                If (Pgto.GetElementsByTagName("cMP")(0).InnerText = "99") Then
                    Texto = "Outros".PadRight(20) & Pgto.GetElementsByTagName("vMP")(0).InnerText.PadLeft(35)
                    Escreve(Texto, False)
                End If
            Next
            elemList1 = xDoc.GetElementsByTagName("pgto")
            For Each Pgto As XmlElement In elemList1
                ' Change is printed only when pgto has a direct vTroco child.
                If (Not (Pgto("vTroco") Is Nothing)) Then
                    Texto = "Troco".PadRight(20) & Pgto.GetElementsByTagName("vTroco")(0).InnerText.PadLeft(35)
                    Escreve(Texto, False)
                End If
            Next
            RiscaLinha()
            Escreve(cCmdEspacoLinha & cCmdFontePequena & cCmdAlinhadoEsquerda & cCmdImpNegrito & "OBSERVACAO DO CONTRIBUINTE" & cCmdImpFimNegrito, False)
            elemList1 = xDoc.GetElementsByTagName("infAdic")
            For Each infAdic As XmlElement In elemList1
                If (Not (infAdic("infCpl") Is Nothing)) Then
                    Escreve(infAdic.GetElementsByTagName("infCpl")(0).InnerText, False)
                    ' When the infCpl text, after TELVARIX_DIVERSOS.TiraPonto, contains "1274112",
                    ' the tax total is set to zero so the estimated-tax line below is skipped.
                    If (InStr(TELVARIX_DIVERSOS.TiraPonto(infAdic.GetElementsByTagName("infCpl")(0).InnerText), "1274112") > 0) Then
                        vCFeLei12741 = CStr(0)
                    End If
                End If
            Next
            If (Trim(tChaveCanc) = "") Then
                ' CDbl follows the current culture; the line appears only on a sale with a
                ' positive value.
                If (CDbl(vCFeLei12741) > 0) Then
                    Escreve("Valor aproximado tributos CFe-SAT Lei 12741/12.R$ " & vCFeLei12741, False)
                End If
                If (Not (Trim(Observacao) = "")) Then
                    Escreve(cCmdFontePequena & sObservacao.Trim, False)
                End If
            End If
            If (Trim(tChaveCanc) = "") Then
                ' The asterisk footnote is printed only when bAjustaLinha is False.
                If (Not bAjustaLinha) Then
                    Escreve("*Valor aproximado dos tributos do item", False)
                End If
            End If
            RiscaLinha()
            'SAT No. 000.010
            Texto = cCmdFonteNormal & cCmdAlinhadoCentro & cCmdImpNegrito & "SAT No. " & String.Format(NumeroSerie, "###.###.###")
            Escreve(Texto, False)
            Texto = DataHoraTexto & cCmdImpFimNegrito
            Escreve(Texto, False)
            Dim ChaveText As String = ""
            Dim cont1 As Integer = 0
            ' Groups the key in fours by appending a space after every fourth character.
            ' "ABCDEFGH" becomes "ABCD EFGH ", and a 44-character key gives 11 groups.
            For x As Short = 0 To tChave.Length - 1
                cont1 += 1
                ChaveText = ChaveText & tChave.Substring(x, 1)
                If cont1 = 4 Then
                    cont1 = 0
                    ChaveText = ChaveText & " "
                End If
            Next
            ResetaImpressora()
            Escreve(cCmdFontePequena & ChaveText, False)
            ' The barcode depends on the model. Sweda and Daruma get a blank line first and use
            ' only the first 22 characters of the key, while Bematech sends the whole key.
            If (Modimpr = eImpressora.Sweda) Then
                PulaLinha()
                CodeBarra128Sweda(tChave)
            ElseIf (Modimpr = eImpressora.Daruma) Then
                PulaLinha()
                CodeBarra128Daruma(tChave)
            ElseIf (Modimpr = eImpressora.Bematech) Then
                CodeBarra128Bematech(tChave)
            End If
            ' The QR data is "CFe" plus the key, then dEmi and hEmi run together, the total, the
            ' customer document and the signature, all separated by "|". An absent customer leaves
            ' an empty field between two bars.
            Dim DadosQrCode As String = "CFe" & tChave & "|" & Id & vCFe & "|" & tVlrTotal & "|" & Trim(tCpfConsumidor) & "|" & tAssinatura.Trim
            If (Modimpr = eImpressora.Sweda) Then
                QrCodeSweda(1, DadosQrCode)
            ElseIf (Modimpr = eImpressora.Daruma) Then
                QrCodeDaruma(1, DadosQrCode)
            ElseIf (Modimpr = eImpressora.Bematech) Then
                ' This closes and reopens comPort, so later writes go to the reopened port.
                QrCodeBematech(1, DadosQrCode, tChave)
            End If
            ' A cancellation adds a second block with the cancellation key, grouped, barcoded and
            ' QR-encoded the same way. It reuses the date, serial number, total and signature
            ' already read.
            If (Trim(tChaveCanc) <> "") Then
                RiscaLinha()
                Escreve(cCmdFontePequena & cCmdAlinhadoCentro & cCmdImpNegrito & "DADOS DO CUPOM FISCAL ELETRONICO DE CANCELAMENTO", False)
                Texto = cCmdFonteNormal & cCmdAlinhadoCentro & cCmdImpNegrito & "SAT No. " & String.Format(NumeroSerie, "###.###.###")
                Escreve(Texto, False)
                Texto = DataHoraTexto & cCmdImpFimNegrito
                Escreve(Texto, False)
                Dim ChaveTextC As String = ""
                Dim contC As Integer = 0
                For x As Short = 0 To tChaveCanc.Length - 1
                    contC += 1
                    ChaveTextC = ChaveTextC & tChaveCanc.Substring(x, 1)
                    If contC = 4 Then
                        contC = 0
                        ChaveTextC = ChaveTextC & " "
                    End If
                Next
                ResetaImpressora()
                Escreve(cCmdFontePequena & ChaveTextC, False)
                PulaLinha()
                If (Modimpr = eImpressora.Sweda) Then
                    CodeBarra128Sweda(tChaveCanc)
                ElseIf (Modimpr = eImpressora.Daruma) Then
                    CodeBarra128Daruma(tChaveCanc)
                ElseIf (Modimpr = eImpressora.Bematech) Then
                    CodeBarra128Bematech(tChaveCanc)
                End If
                Dim DadosQrCodeC As String = "CFe" & tChaveCanc & "|" & Id & vCFe & "|" & tVlrTotal & "|" & Trim(tCpfConsumidor) & "|" & tAssinatura.Trim
                If (Modimpr = eImpressora.Sweda) Then
                    QrCodeSweda(1, DadosQrCodeC)
                ElseIf (Modimpr = eImpressora.Daruma) Then
                    QrCodeDaruma(1, DadosQrCodeC)
                ElseIf (Modimpr = eImpressora.Bematech) Then
                    QrCodeBematech(1, DadosQrCodeC, tChaveCanc)
                End If
            End If
            ' x is a Byte, so a count outside 0 to 255 throws on conversion and aborts with False
            ' after the body was sent. Zero feeds no lines.
            For x As Byte = 1 To iPularLinhasFinal
                PulaLinha()
            Next x
            ' The cut command goes out after the feed lines and before the port is closed.
            Escreve(cCmdCortaPapel, False)
            comPort.Close()
            xDoc = Nothing
            If rd IsNot Nothing Then rd.Close()
            ImprimeXML = True
        Catch ex As Exception
            ' comPort is closed even on failure, so the next ImprimeXML can open it again.
            comPort.Close()
            ImprimeXML = False
        End Try
    End Function

    ''' <summary>
    ''' Prints the first 22 characters of the key as plain text; Mid returns fewer if the key is
    ''' shorter.
    ''' </summary>
    Public Sub CodeBarra128Sweda(ByVal Chave As String)
        Dim Texto As String = "" & Mid(Chave, 1, 22)
        Escreve(Texto, False)
    End Sub

    ''' <summary>
    ''' Wraps the first 22 characters of the key between a fixed command prefix and a Chr(0)
    ''' terminator, sent as one line.
    ''' </summary>
    Public Sub CodeBarra128Daruma(ByVal Chave As String)
        Dim Texto As String = Chr(27) & Chr(98) & Chr(5) & Chr(3) & Chr(60) & Chr(0) & Mid(Chave, 1, 22) & Chr(0)
        Escreve(Texto, False)
    End Sub

    ''' <summary>
    ''' Writes without a newline, for command strings that must not advance the paper.
    ''' </summary>
    Private Sub EscreveSemPularLinha(ByVal Texto As String)
        comPort.Write(Texto)
    End Sub

    ''' <summary>
    ''' Restores the spacing stored in cCmdEspacoLinha for the current model.
    ''' </summary>
    Private Sub PadraoEspacoLinha()
        comPort.Write(cCmdEspacoLinha)
    End Sub

    ''' <summary>
    ''' WriteLine sends Texto followed by the port's NewLine. The text passes through the port's
    ''' Encoding, ASCII by default, so accented characters arrive as '?'. PulaLinha True adds one
    ''' more empty line, but every caller here passes False.
    ''' </summary>
    Private Sub Escreve(ByVal Texto As String, Optional ByVal PulaLinha As Boolean = False)
        comPort.WriteLine(Texto)
        If PulaLinha Then
            comPort.WriteLine("")
        End If
    End Sub

    ''' <summary>
    ''' Draws a centered dash rule in the small font; Bematech gets a longer rule than the other
    ''' models.
    ''' </summary>
    Private Sub RiscaLinha()
        If (Modimpr = eImpressora.Bematech) Then
            comPort.WriteLine(cCmdEspacoLinha21 & cCmdFontePequena & cCmdAlinhadoCentro & "------------------------------------------------------------------")
        Else
            comPort.WriteLine(cCmdEspacoLinha21 & cCmdFontePequena & cCmdAlinhadoCentro & "--------------------------------------------------------")
        End If
    End Sub

    ''' <summary>
    ''' Sends the same fixed sequence for every model rather than cCmdImpZera. ImprimeXML calls it
    ''' before the header, before the item list and before each key text.
    ''' </summary>
    Private Sub ResetaImpressora()
        comPort.Write(Chr(27) & Chr(33) & Chr(0))
    End Sub

    ''' <summary>
    ''' Feeds one line by sending only the port's NewLine.
    ''' </summary>
    Private Sub PulaLinha()
        comPort.WriteLine("")
    End Sub

End Class
