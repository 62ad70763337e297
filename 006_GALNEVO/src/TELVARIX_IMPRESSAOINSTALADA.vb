Imports System.Drawing.Printing
Imports System.Globalization
Imports System.Xml
Imports QRCoder

''' <summary>
''' Prints the NFC-e DANFE (Documento Auxiliar da Nota Fiscal de Consumidor Eletrônica) of an
''' authorised note, read from its procNFe file, on an installed printer with 80 mm roll paper:
''' issuer, items, totals, payments, access key, consumer, protocol and the QR code.
''' </summary>
<ComClass()> Public Class TELVARIX_IMPRESSAOINSTALADA

    ''' <summary>
    ''' A Linha is either text with bold and centre flags, or an image when Imagem is set. Altura
    ''' and ImprimirPagina both check Imagem first to choose between the two.
    ''' </summary>
    Private Structure Linha
        Dim Texto As String
        Dim Negrito As Boolean
        Dim Centro As Boolean
        Dim Imagem As Image
    End Structure

    ' Drawn in points (1/72 inch): 80 mm of paper is 227 points, of which 210 hold text.
    Private Const LARGURA As Single = 210
    ''' <summary>
    ''' MARGEM is used as the top margin, the left offset, and twice in the page height.
    ''' </summary>
    Private Const MARGEM As Single = 8
    ''' <summary>
    ''' LADO_QR is the side of the printed QR code in points, whatever the pixel size of the
    ''' generated bitmap.
    ''' </summary>
    Private Const LADO_QR As Single = 90
    ''' <summary>
    ''' Linhas is shared: MontarLinhas fills it, then AlturaTotal measures it, then ImprimirPagina
    ''' draws it, in that order.
    ''' </summary>
    Private Linhas As New List(Of Linha)
    Private FonteNormal As New Font(FontFamily.GenericSansSerif, 7)
    Private FonteNegrito As New Font(FontFamily.GenericSansSerif, 7, FontStyle.Bold)

    ''' <summary>
    ''' Returns True once the page went to the printer; False when the file cannot be read or the
    ''' printer refuses it. A blank NomeImpressora uses the default printer.
    ''' </summary>
    Public Function Impressao(ByVal CaminhaExml As String, Optional ByVal NomeImpressora As String = "") As Boolean
        Try
            Dim doc As New XmlDocument
            ' With no resolver, loading the file fetches no external resources such as DTDs.
            doc.XmlResolver = Nothing
            doc.Load(CaminhaExml)
            ' The lines must exist before the paper is sized, because the page height comes from
            ' AlturaTotal.
            MontarLinhas(doc)

            Using pd As New PrintDocument
                ' StandardPrintController prints without the progress dialog.
                pd.PrintController = New StandardPrintController
                If Trim(NomeImpressora & "") <> "" Then pd.PrinterSettings.PrinterName = NomeImpressora
                pd.DocumentName = "DANFE NFC-e"
                pd.DefaultPageSettings.Margins = New Margins(0, 0, 0, 0)
                ' PaperSize is in hundredths of an inch: the roll is 80 mm wide and the page is as long as the text.
                pd.DefaultPageSettings.PaperSize = New PaperSize("Bobina 80 mm", 315, CInt((AlturaTotal() + 2 * MARGEM) * 100 / 72))
                AddHandler pd.PrintPage, AddressOf ImprimirPagina
                pd.Print()
            End Using
            Return True
        Catch ex As Exception
            ' Any exception gives False with no message, whether from loading, a missing element
            ' or printing.
            Return False
        End Try
    End Function

    Private Sub MontarLinhas(ByVal doc As XmlDocument)
        Linhas.Clear()
        Dim emit As XmlNode = doc.GetElementsByTagName("emit")(0)
        Dim ender As XmlNode = emit("enderEmit")
        Dim ide As XmlNode = doc.GetElementsByTagName("ide")(0)
        ' The key is the Id attribute of infNFe with its "NFe" prefix removed.
        Dim chave As String = Replace(CType(doc.GetElementsByTagName("infNFe")(0), XmlElement).GetAttribute("Id"), "NFe", "")

        Adicionar(Campo(emit, "xNome"), True, True)
        Adicionar("CNPJ: " & FormatarCNPJ(Campo(emit, "CNPJ")) & "   IE: " & Campo(emit, "IE"), False, True)
        If ender IsNot Nothing Then
            Adicionar(Campo(ender, "xLgr") & ", " & Campo(ender, "nro") & " - " & Campo(ender, "xBairro") & " - " & Campo(ender, "xMun") & "/" & Campo(ender, "UF"), False, True)
        End If
        Adicionar("Documento Auxiliar da Nota Fiscal de Consumidor Eletrônica", True, True)
        ' tpAmb 2 is the test environment, so the receipt is marked as having no fiscal value.
        If Campo(ide, "tpAmb") = "2" Then
            Adicionar("EMITIDA EM AMBIENTE DE HOMOLOGAÇÃO - SEM VALOR FISCAL", True, True)
        End If
        Adicionar("", False, False)

        Adicionar("CÓDIGO  DESCRIÇÃO", True, False)
        Adicionar("      QTDE UN x VL.UNIT = VL.TOTAL", True, False)
        Dim itens As Integer = 0
        For Each det As XmlNode In doc.GetElementsByTagName("det")
            Dim prod As XmlNode = det("prod")
            itens += 1
            Adicionar(Campo(prod, "cProd") & "  " & Campo(prod, "xProd"), False, False)
            ' Quantities use "0.###", which shows up to three decimals, so "2.5000" prints as
            ' "2,5".
            Adicionar("      " & Valor(Campo(prod, "qCom"), "0.###") & " " & Campo(prod, "uCom") & " x " & Valor(Campo(prod, "vUnCom")) & " = " & Valor(Campo(prod, "vProd")), False, False)
        Next
        Adicionar("", False, False)

        Dim total As XmlNode = doc.GetElementsByTagName("ICMSTot")(0)
        Adicionar("Qtde. total de itens: " & itens, False, False)
        Adicionar("Valor total R$: " & Valor(Campo(total, "vProd")), False, False)
        ' Val reads the dot decimal of the XML whatever the culture, and the discount line appears
        ' only when it is above zero.
        If Val(Campo(total, "vDesc")) > 0 Then Adicionar("Desconto R$: " & Valor(Campo(total, "vDesc")), False, False)
        Adicionar("Valor a Pagar R$: " & Valor(Campo(total, "vNF")), True, False)
        Adicionar("FORMA PAGAMENTO / VALOR PAGO R$", True, False)
        For Each detPag As XmlNode In doc.GetElementsByTagName("detPag")
            Adicionar(NomePagamento(Campo(detPag, "tPag")) & ": " & Valor(Campo(detPag, "vPag")), False, False)
        Next
        If doc.GetElementsByTagName("vTroco").Count > 0 Then
            Adicionar("Troco R$: " & Valor(doc.GetElementsByTagName("vTroco")(0).InnerText), False, False)
        End If
        Adicionar("", False, False)

        If doc.GetElementsByTagName("urlChave").Count > 0 Then
            Adicionar("Consulte pela Chave de Acesso em " & doc.GetElementsByTagName("urlChave")(0).InnerText, False, True)
        End If
        Adicionar(FormatarChave(chave), True, True)

        Dim dest As XmlNode = doc.GetElementsByTagName("dest")(0)
        If dest Is Nothing Then
            Adicionar("CONSUMIDOR NÃO IDENTIFICADO", True, True)
        Else
            ' The consumer is shown by CNPJ when there is one, otherwise by CPF.
            Dim documento As String = IIf(Campo(dest, "CNPJ") <> "", "CNPJ: " & FormatarCNPJ(Campo(dest, "CNPJ")), "CPF: " & Campo(dest, "CPF"))
            Adicionar("CONSUMIDOR " & documento & " " & Campo(dest, "xNome"), True, True)
        End If

        Adicionar("NFC-e nº " & Campo(ide, "nNF") & "  Série " & Campo(ide, "serie") & "  " & DataHora(Campo(ide, "dhEmi")), True, True)
        ' infProt is present only when the file holds the protocol, so without it the
        ' authorisation lines are left out.
        Dim prot As XmlNode = doc.GetElementsByTagName("infProt")(0)
        If prot IsNot Nothing Then
            Adicionar("Protocolo de autorização: " & Campo(prot, "nProt"), False, True)
            Adicionar("Data de autorização: " & DataHora(Campo(prot, "dhRecbto")), False, True)
        End If

        If doc.GetElementsByTagName("qrCode").Count > 0 Then
            Dim qr As New Linha
            ' The QR text is trimmed so that whitespace around it in the XML is not encoded. It
            ' uses error-correction level M, and GetGraphic(4) draws 4 pixels per module.
            Dim dados As QRCodeData = New QRCodeGenerator().CreateQrCode(doc.GetElementsByTagName("qrCode")(0).InnerText.Trim, QRCodeGenerator.ECCLevel.M)
            qr.Imagem = New QRCode(dados).GetGraphic(4)
            Linhas.Add(qr)
        End If

        If doc.GetElementsByTagName("infCpl").Count > 0 Then
            Adicionar(doc.GetElementsByTagName("infCpl")(0).InnerText, False, True)
        End If
    End Sub

    Private Sub Adicionar(ByVal Texto As String, ByVal Negrito As Boolean, ByVal Centro As Boolean)
        Dim l As New Linha
        l.Texto = Texto
        l.Negrito = Negrito
        l.Centro = Centro
        Linhas.Add(l)
    End Sub

    ''' <summary>Height of line l when drawn LARGURA wide.</summary>
    Private Function Altura(ByVal g As Graphics, ByVal l As Linha) As Single
        ' An image line always takes LADO_QR plus 8 points, so there is a gap below the QR code.
        If l.Imagem IsNot Nothing Then Return LADO_QR + 8
        ' An empty text is measured as a space, so blank lines still take one line of height.
        Dim texto As String = IIf(l.Texto = "", " ", l.Texto)
        ' The width LARGURA makes long texts wrap, and their height grows to match; 10000 leaves
        ' the height practically unbounded.
        Return g.MeasureString(texto, IIf(l.Negrito, FonteNegrito, FonteNormal), New SizeF(LARGURA, 10000)).Height
    End Function

    Private Function AlturaTotal() As Single
        ' A 1×1 bitmap at 72 dpi in pixel units gives a Graphics that measures in points. This
        ' matches ImprimirPagina, so the paper height agrees with the drawn height.
        Using bmp As New Bitmap(1, 1)
            ' At 72 dpi a pixel is a point.
            bmp.SetResolution(72, 72)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.PageUnit = GraphicsUnit.Pixel
                Dim soma As Single = 0
                For Each l As Linha In Linhas
                    soma += Altura(g, l)
                Next
                Return soma
            End Using
        End Using
    End Function

    Private Sub ImprimirPagina(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Dim g As Graphics = e.Graphics
        ' In point units, LARGURA, MARGEM and LADO_QR are used as they stand.
        g.PageUnit = GraphicsUnit.Point
        Dim y As Single = MARGEM
        For Each l As Linha In Linhas
            Dim h As Single = Altura(g, l)
            If l.Imagem IsNot Nothing Then
                ' The QR code is centred in the text column: x = 8 + (210 − 90) / 2 = 68.
                g.DrawImage(l.Imagem, MARGEM + (LARGURA - LADO_QR) / 2, y, LADO_QR, LADO_QR)
            Else
                Dim formato As New StringFormat
                If l.Centro Then formato.Alignment = StringAlignment.Center
                ' The rectangle height is the measured height, so the text wraps the same way it
                ' was measured.
                g.DrawString(l.Texto, IIf(l.Negrito, FonteNegrito, FonteNormal), Brushes.Black, New RectangleF(MARGEM, y, LARGURA, h), formato)
            End If
            y += h
        Next
        ' Everything goes on one page, since the paper was made as tall as all the lines.
        e.HasMorePages = False
    End Sub

    Private Shared Function Campo(ByVal no As XmlNode, ByVal nome As String) As String
        ' A missing node or child gives "", so absent optional fields print as blank text instead
        ' of failing.
        If no Is Nothing OrElse no(nome) Is Nothing Then Return ""
        Return no(nome).InnerText
    End Function

    ''' <summary>XML values use a dot; they are shown the Brazilian way, e.g. "1234.5" as "1.234,50".</summary>
    Private Shared Function Valor(ByVal texto As String, Optional ByVal formato As String = "#,##0.00") As String
        Dim v As Decimal
        ' When parsing fails, v stays 0, so "abc" or "" prints as "0,00".
        Decimal.TryParse(texto, NumberStyles.Any, CultureInfo.InvariantCulture, v)
        Return v.ToString(formato, New CultureInfo("pt-BR"))
    End Function

    Private Shared Function DataHora(ByVal texto As String) As String
        Dim d As DateTimeOffset
        ' The time is shown as written in the file, without its offset, and is not converted to
        ' the local zone. Text that does not parse is returned unchanged.
        If DateTimeOffset.TryParse(texto, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d.ToString("dd/MM/yyyy HH:mm:ss")
        Return texto
    End Function

    Private Shared Function FormatarChave(ByVal chave As String) As String
        Dim partes As New List(Of String)
        ' The key is split into groups of four starting from position 1, as Mid counts; a 44-digit
        ' key gives 11 groups.
        For i As Integer = 0 To chave.Length - 1 Step 4
            partes.Add(Mid(chave, i + 1, 4))
        Next
        Return String.Join(" ", partes.ToArray)
    End Function

    Private Shared Function FormatarCNPJ(ByVal cnpj As String) As String
        ' Only values of exactly 14 characters are punctuated: "11222333000144" becomes
        ' "11.222.333/0001-44", and anything else is returned as it is.
        If Len(cnpj) <> 14 Then Return cnpj
        Return Mid(cnpj, 1, 2) & "." & Mid(cnpj, 3, 3) & "." & Mid(cnpj, 6, 3) & "/" & Mid(cnpj, 9, 4) & "-" & Mid(cnpj, 13, 2)
    End Function

    Private Shared Function NomePagamento(ByVal tPag As String) As String
        ' Codes not listed here, such as "99", print as "Outros".
        Select Case tPag
            Case "01" : Return "Dinheiro"
            Case "02" : Return "Cheque"
            Case "03" : Return "Cartão de Crédito"
            Case "04" : Return "Cartão de Débito"
            Case "05" : Return "Crédito Loja"
            Case "10" : Return "Vale Alimentação"
            Case "11" : Return "Vale Refeição"
            Case "12" : Return "Vale Presente"
            Case "13" : Return "Vale Combustível"
            Case "15" : Return "Boleto Bancário"
            Case "16" : Return "Depósito Bancário"
            Case "17" : Return "PIX"
            Case "90" : Return "Sem pagamento"
            Case Else : Return "Outros"
        End Select
    End Function

End Class
