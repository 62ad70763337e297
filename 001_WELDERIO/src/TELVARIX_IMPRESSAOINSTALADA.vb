' Prints a SAT electronic fiscal receipt (cupom fiscal eletrônico) from an XML file to a Windows
' printer. Impressao loads the file into doc, builds a PrintDocument and calls Print. That raises
' PrintPage, which Modela handles by storing the page arguments in Printer, switching drawing to
' millimetres and computing PageSize before calling OnPrintPage. OnPrintPage walks the XML
' sections in receipt order: issuer, identification, consumer, items, totals, payments, notes,
' key, barcode and QR code. It emits each text row through Escreve and PrintLine. Those methods
' share Printer, Fonte, PosX and PosY, and every row moves PosY down by its measured height.
Imports System.Drawing
Imports System.Drawing.Printing
Imports MessagingToolkit.QRCode.Codec
Imports System.IO
Imports System.Xml

''' <summary>
''' ComClass exposes the public members to COM callers; Impressao is the only public method.
''' </summary>
<ComClass()>
Public Class TELVARIX_IMPRESSAOINSTALADA

    ''' <summary>
    ''' Holds the parsed receipt between Impressao and OnPrintPage. OnPrintPage sets it to Nothing
    ''' after a successful page, so Impressao has to re-create it on the next call.
    ''' </summary>
    Private doc As New System.Xml.XmlDocument()
    Dim SR As StreamReader = Nothing
    ''' <summary>
    ''' Holds the approximate-tax amount as text. It is compared with 0 and concatenated later, so
    ''' numbers assigned to it are converted using the current culture.
    ''' </summary>
    Dim vCFeLei12741 As String = "0"
    Dim sObservacao As String = ""
    Private bAjustaLinha As Boolean
    Private Observacao As String
    Private FontePadrao As String = "Times New Roman"
    Private Fonte6 As New Font(FontePadrao, 6, FontStyle.Regular)
    Private Fonte7 As New Font(FontePadrao, 7, FontStyle.Regular)
    Private Fonte8 As New Font(FontePadrao, 8)
    Private Fonte10 As New Font(FontePadrao, 10)
    Private Fonte12 As New Font(FontePadrao, 12)
    Private Fonte14 As New Font(FontePadrao, 14)
    Private Fonte16 As New Font(FontePadrao, 16)
    Private Fonte24 As New Font(FontePadrao, 24)
    Private sNomeImpressora As String
    Private Fonte As Font

    ''' <summary>
    ''' Set by Modela on each PrintPage event; every drawing call in the class goes through its
    ''' Graphics, so nothing may be drawn before Modela runs.
    ''' </summary>
    Private Printer As PrintPageEventArgs

    ''' <summary>
    ''' Print position in millimetres once Modela sets PageUnit. PosX stays 0 in the shown code, and
    ''' PosY only grows as rows, barcodes and QR codes are drawn.
    ''' </summary>
    Private PosX As Single = 0
    Private PosY As Single = 0
    Private Pincel As Brush = Brushes.Black
    ''' <summary>
    ''' Printable width in whole millimetres, computed by Modela and used as the right end of rules
    ''' and barcode images.
    ''' </summary>
    Private PageSize As Integer = 0
    Private aCen, aDir As New StringFormat
    Private Pontilhado As Single() = {5, 5, 5, 5}
    Private p As New Pen(Color.Black, 0.25F)
    Private pPontilhada As New Pen(Color.Black, 0.25F)
    Private Paginacao As String

    Private TeveComprovante As Boolean = False
    Private SegundaVia As Boolean = False
    Private TituloPreVisualizar As String = "Pré-visualizar a impressão"
    Private ID As String
    Private Soma(10) As Single
    Private Texto(10) As String
    Private contLinhas As Integer = 0
    Private LinhasPorPaginas As Integer = 20
    Private OldPosY As Integer

    Private Pagina As Integer = 1

    Private Var(10) As String
    Private TextoImprimir As New ArrayList()

    Private Grossura As Single = 0.5

    Private FonteLabel As Font = Fonte12
    Private FonteValor As Font = Fonte14

    Private vNF As Decimal = 0
    Private Nota As StreamReader = Nothing

    Private vXMLString As String

    ''' <summary>
    ''' Without Pontilhar, draws a horizontal rule at the current PosY from X to PageSize - Xend,
    ''' using Grossura as the pen width in millimetres. The Grossura parameter hides the field of
    ''' the same name. The solid rule does not advance PosY, so the next row is drawn starting on
    ''' the rule's line. With Pontilhar it prints a row of dash-and-scissors text at Fonte12
    ''' instead, which does advance PosY.
    ''' </summary>
    Private Sub DrawLine(Optional ByVal X As Single = 0, Optional ByVal Pontilhar As Boolean = False, Optional ByVal Xend As Integer = 0, Optional Grossura As Decimal = 0.25)
        If Pontilhar Then
            Fonte = Fonte12
            Print("- - - - 8<- - - - 8<- - - - 8<- - - - 8<- - - - 8<- - - - 8<- - - - 8<- - - - 8<- - - - 8<- - - - 8<- - - - 8<- - - - 8<- - - - 8<")
        Else
            p.Width = Grossura
            Printer.Graphics.DrawLine(p, X, PosY, PageSize - Xend, PosY)
        End If
    End Sub

    ''' <summary>
    ''' Pads or trims Texto to a column count and draws it at (PosX, PosY). Align 0 pads on the
    ''' right, 1 on the left, 2 on both sides, and 3 and 4 wrap the text with Justificar. Alignment
    ''' is done only by inserting spaces; the string itself is always drawn from PosX.
    ''' </summary>
    Private Sub PrintLine(ByVal Texto As String, Optional ByVal Align As Integer = 0, Optional ByVal Tamanho As Integer = 0)
        Dim sTexto As String
        sTexto = Texto

        ' Column counts per font size. For example, a size-8 font gives 62 columns, so a centred
        ' 8-point row is padded to 62 characters. A size outside this list leaves Tamanho at 0,
        ' and alignments 0 to 2 then return an empty string.
        If Tamanho = 0 Then
            If Fonte.Size = 6 Then
                Tamanho = 82
            End If
            If Fonte.Size = 7 Then
                Tamanho = 72
            End If
            If Fonte.Size = 8 Then
                Tamanho = 62
            End If
            If Fonte.Size = 10 Then
                Tamanho = 53
            End If
            If Fonte.Size = 12 Then
                Tamanho = 42
            End If
            If Fonte.Size = 14 Then
                Tamanho = 34
            End If
            If Fonte.Size = 16 Then
                Tamanho = 30
            End If
            If Fonte.Size = 24 Then
                Tamanho = 21
            End If
        End If

        If Align = 0 Then
            sTexto = AlinharE(Texto, Tamanho, Chr(32))
        End If
        If Align = 1 Then
            sTexto = AlinharD(Texto, Tamanho)
        End If
        If Align = 2 Then
            sTexto = AlinharC(Texto, Tamanho)
        End If

        If Align = 3 Then
            sTexto = Justificar(Texto, Tamanho)
        End If

        If Align = 4 Then
            sTexto = Justificar(Texto, Tamanho, True)
        End If

        ' A new Font is built from the current family and size and is disposed after drawing; the
        ' caller's Fonte object is left as it is.
        Dim Font As New Font(Me.Fonte.FontFamily, Me.Fonte.Size)
        Dim aDir As New StringFormat
        aDir.Alignment = StringAlignment.Far
        Dim rect As RectangleF = Me.Printer.PageBounds
        rect.Y = PosY

        Dim brush As New SolidBrush(Color.Black)

        Dim sf As New StringFormat()
        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center

        Printer.Graphics.DrawString(sTexto, Font, Pincel, PosX, PosY)

        ' PosY advances by the measured height of the drawn string. A text with embedded line
        ' breaks, such as Justificar's output, measures as several lines and moves PosY by all of
        ' them.
        PosY += Printer.Graphics.MeasureString(sTexto, Font).Height

        Font.Dispose()
        aDir.Dispose()
        brush.Dispose()
        sf.Dispose()

    End Sub

    Private Function CODE128(ByVal chaine As String) As String
        Dim checksum As Object = Nothing
        Dim mini As Object
        Dim dummy As Object
        Dim tableB As Object
        Dim i As Integer
        Dim sCode As String = ""

        If Len(chaine) > 0 Then
            For i = 1 To Len(chaine)
                Select Case Asc(Mid(chaine, i, 1))
                    Case 32 To 126, 203
                    Case Else
                        i = 0
                        Exit For
                End Select
            Next

            sCode = ""
            tableB = True
            If i > 0 Then
                i = 1
                Do While i <= Len(chaine)
                    If tableB Then
                        mini = IIf(i = 1 Or i + 3 = Len(chaine), 4, 6)

                        mini = mini - 1
                        If i + mini <= Len(chaine) Then
                            Do While mini >= 0
                                If Asc(Mid(chaine, i + mini, 1)) < 48 Or Asc(Mid(chaine, i + mini, 1)) > 57 Then Exit Do
                                mini = mini - 1
                            Loop
                        End If

                        If mini < 0 Then
                            If i = 1 Then
                                sCode = Chr(210)
                            Else
                                sCode = sCode & Chr(204)
                            End If
                            tableB = False
                        Else
                            If i = 1 Then sCode = Chr(209)
                        End If
                    End If

                    If Not tableB Then
                        mini = 2

                        mini = mini - 1
                        If i + mini <= Len(chaine) Then
                            Do While mini >= 0
                                If Asc(Mid(chaine, i + mini, 1)) < 48 Or Asc(Mid(chaine, i + mini, 1)) > 57 Then Exit Do
                                mini = mini - 1
                            Loop
                        End If

                        If mini < 0 Then
                            dummy = Val(Mid(chaine, i, 2))
                            dummy = IIf(dummy < 95, dummy + 32, dummy + 105)
                            sCode = sCode & Chr(dummy)
                            i = i + 2
                        Else
                            sCode = sCode & Chr(205)
                            tableB = True
                        End If
                    End If

                    If tableB Then
                        sCode = sCode & Mid(chaine, i, 1)
                        i = i + 1
                    End If
                Loop

                For i = 1 To Len(sCode)
                    dummy = Asc(Mid(sCode, i, 1))
                    dummy = IIf(dummy < 127, dummy - 32, dummy - 105)
                    If i = 1 Then checksum = dummy
                    checksum = (checksum + (i - 1) * dummy) Mod 103
                Next

                checksum = IIf(checksum < 95, checksum + 32, checksum + 105)
                sCode = sCode & Chr(checksum) & Chr(211)
            End If
        End If

        Return sCode
    End Function

    ''' <summary>
    ''' Centres Texto in Tamanho columns by adding spaces alternately to the left and the right,
    ''' starting on the left. For example, "AB" in 5 columns becomes " AB", then " AB ", then "  AB
    ''' ", so any odd space falls on the left. Text longer than Tamanho is cut to its first Tamanho
    ''' characters.
    ''' </summary>
    Private Function AlinharC(ByVal Texto As String, ByVal Tamanho As Integer) As String
        Dim sRetorno As String = ""

        If Len(Texto) > Tamanho Then
            sRetorno = Left(Texto, Tamanho)
        Else
            sRetorno = Texto
            Dim bEsquerda As Boolean = True
            For i As Integer = Len(Texto) To Tamanho - 1
                If Not bEsquerda Then
                    sRetorno = sRetorno & " "
                    bEsquerda = True
                Else
                    sRetorno = " " & sRetorno
                    bEsquerda = False
                End If
            Next
        End If

        Return sRetorno
    End Function

    ''' <summary>
    ''' Right-aligns Texto by putting Tamanho - Len(Texto) spaces in front of it; for example, "12"
    ''' in 5 columns becomes "   12". Longer text is cut to its first Tamanho characters.
    ''' </summary>
    Private Function AlinharD(ByVal Texto As String, ByVal Tamanho As Integer) As String
        Dim sRetorno As String = ""

        If Len(Texto) > Tamanho Then
            sRetorno = Left(Texto, Tamanho)
        Else
            For i As Integer = Len(Texto) To Tamanho - 1
                sRetorno = sRetorno & " "
            Next
            sRetorno = sRetorno & Texto
        End If

        Return sRetorno
    End Function

    ''' <summary>
    ''' Left-aligns by appending Caractere until the text is Tamanho long; for example, "AB" in 4
    ''' columns with a space becomes "AB  ". Text at or over Tamanho is cut to exactly Tamanho
    ''' characters.
    ''' </summary>
    Private Function AlinharE(ByVal Texto As String, ByVal Tamanho As Integer, Optional ByVal Caractere As String = " ") As String
        Dim sRetorno As String = ""

        If Len(Texto) >= Tamanho Then
            sRetorno = Left(Texto, Tamanho)
        Else
            sRetorno = Texto
            For i As Integer = Len(Texto) To Tamanho - 1
                sRetorno = sRetorno & Caractere
            Next
        End If

        Return sRetorno
    End Function

    ''' <summary>
    ''' Splits Texto on CRLF and breaks each line at the last space within the first TamanhoLinha
    ''' characters; that space is dropped and wrapping continues from the remainder. With width 10,
    ''' "abc defgh ijk" yields "abc defgh", CRLF, "ijk", CRLF. Every output line, including the
    ''' last, ends in CRLF. With Centralizar, each piece is also centred through AlinharC.
    ''' </summary>
    Private Function Justificar(ByVal Texto As String, ByVal TamanhoLinha As Integer, Optional ByVal Centralizar As Boolean = False) As String
        Dim sLinha As String
        Dim sParte As String
        Dim nPos As Integer
        Dim sRetorno As String = ""
        Dim aLinhas() As String = Split(Texto, vbCrLf)

        For i As Integer = 0 To UBound(aLinhas)
            sLinha = aLinhas(i)

            Do While Len(sLinha) >= TamanhoLinha
                sParte = Left(sLinha, TamanhoLinha)
                For nPos = TamanhoLinha To 1 Step -1
                    If Mid(sParte, nPos, 1) = " " Then
                        If Not Centralizar Then
                            sRetorno = sRetorno & Left(sLinha, nPos - 1) & vbCrLf
                        Else
                            sRetorno = sRetorno & AlinharC(Left(sLinha, nPos - 1), TamanhoLinha) & vbCrLf
                        End If
                        sLinha = Right(sLinha, Len(sLinha) - nPos)
                        Exit For
                    End If
                Next
            Loop

            If Centralizar Then
                sRetorno = sRetorno & AlinharC(sLinha, TamanhoLinha)
            Else
                sRetorno = sRetorno & sLinha
            End If
            sRetorno = sRetorno & vbCrLf
        Next

        Return sRetorno
    End Function

    ''' <summary>
    ''' PrintPage handler. It stores the event arguments for the drawing helpers, sets millimetres
    ''' as the page unit, and draws the whole receipt. It never sets e.HasMorePages, so each print
    ''' job is a single page.
    ''' </summary>
    Private Sub Modela(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Printer = e

        Printer.Graphics.PageUnit = GraphicsUnit.Millimeter
        ' PaperSize.Width is in hundredths of an inch, and this factor converts it to about
        ' millimetres to match PageUnit. For example, 315 hundredths gives 79.99, which becomes 80
        ' when stored in the Integer PageSize.
        PageSize = Printer.PageSettings.PaperSize.Width * 0.2539298669891173

        OnPrintPage()

    End Sub

    ''' <summary>
    ''' Entry point. It reads the whole file as text, parses it into doc, and prints one page
    ''' synchronously. A file or XML error raises here, before any printing starts, because only
    ''' OnPrintPage has a Try block.
    ''' </summary>
    Public Sub Impressao(ByVal CaminhaExml As String, Optional ByVal NomeImpressora As String = "")
        SR = System.IO.File.OpenText(CaminhaExml)
        vXMLString = SR.ReadToEnd()


        SR.Close()

        If doc Is Nothing Then
            doc = New System.Xml.XmlDocument()
        End If

        ' PreserveWhitespace must be set before LoadXml for it to take effect. Turning it off
        ' keeps indentation out of the InnerXml and OuterXml text that OnPrintPage slices by fixed
        ' offsets.
        doc.PreserveWhitespace = False

        doc.LoadXml(vXMLString)

        Dim PrintDocument1 As New PrintDocument
        Dim PrintController1 As PrintController = New StandardPrintController
        PrintDocument1.PrintController = PrintController1

        ' A blank or all-space printer name leaves the system default printer selected.
        If NomeImpressora.Trim <> "" Then
            sNomeImpressora = NomeImpressora
            PrintDocument1.PrinterSettings.PrinterName = sNomeImpressora
        End If

        ' Modela is attached before Print so the PrintPage event reaches it. Print raises the
        ' event on this call, so doc must already be loaded at this point.
        AddHandler PrintDocument1.PrintPage, AddressOf Modela

        PrintDocument1.Print()
    End Sub

    ''' <summary>
    ''' Draws the receipt top to bottom. The cancellation key vCanc decides the mode: when it is
    ''' empty, the item list, totals breakdown and tax lines are printed; when it is set, a
    ''' cancellation notice and a second key, barcode and QR block are printed instead. Values read
    ''' early, such as vchCFe, vDtEmi, vHrEmi, vVlCFe, vCPFCNPJ and vQRCODE, are reused at the
    ''' bottom for the barcode and the QR payload.
    ''' </summary>
    Private Sub OnPrintPage()
        Dim xmlnode As XmlNodeList
        Dim str As String = ""
        Dim strx As String = ""
        Dim vVLUnitario As String = "0.00"
        Dim vSerie As String = ""
        Dim vData As String = ""
        Dim vchCFe As String = ""
        Dim vCanc As String = ""
        Dim vQRCODE As String = ""

        Dim xVlrAproxTributos As Double = 0
        Dim vDtEmi As String
        Dim vHrEmi As String
        Dim vVlCFe As String
        Dim vCPFCNPJ As String

        ' Any exception, such as a missing required element, ends the page with only what was
        ' drawn so far and is not reported to the caller.
        Try
            vDtEmi = ""
            vHrEmi = ""
            vVlCFe = ""
            vCPFCNPJ = ""

            xmlnode = doc.GetElementsByTagName("CFeCanc")

            ' For a CFeCanc element whose inner XML contains "chCanc", vCanc takes the 44
            ' characters starting 11 past that text, and vchCFe takes the 44 starting 16 past
            ' "id=". These fixed offsets depend on the exact attribute text in the file.
            For Each node As XmlElement In xmlnode
                If node.Name = "infCFe" Then
                    vchCFe = Mid(node.InnerXml, InStr(node.InnerXml, "id") + 11, 44)
                ElseIf node.Name = "CFeCanc" Then
                    If InStr(node.InnerXml, "chCanc") > 0 Then
                        vCanc = Mid(node.InnerXml, InStr(node.InnerXml, "chCanc") + 11, 44)
                        vchCFe = Mid(node.InnerXml, InStr(node.InnerXml, "id=") + 16, 44)
                    End If
                End If
            Next

            'Extrai a chave do Cancelamento
            ''''''''''''''''''''''''''''''''
            If Trim(vCanc) = "" Then
                ' Without a cancellation key, the key is the 44 characters from position 16 of
                ' each infCFe's outer XML. If several infCFe elements exist, the last one wins.
                Dim xmlnode0 As XmlNodeList = doc.GetElementsByTagName("infCFe")
                For Each node0 As XmlNode In xmlnode0
                    Dim el0 As XmlElement = CType(node0, XmlElement)
                    If node0.Name = "infCFe" Then
                        vchCFe = Mid(node0.OuterXml, 16, 44)
                    End If
                Next
            Else
                ' For a cancellation, the key of the cancelled receipt is read 7 past "Id=" in
                ' infCFe's outer XML. This replaces the vchCFe taken from CFeCanc above.
                Dim xmlnode0 As XmlNodeList = doc.GetElementsByTagName("infCFe")
                For Each node0 As XmlNode In xmlnode0
                    Dim el0 As XmlElement = CType(node0, XmlElement)
                    If node0.Name = "infCFe" Then
                        vchCFe = Mid(node0.OuterXml, InStr(node0.OuterXml, "Id=") + 7, 44)
                    End If
                Next
            End If

            Fonte = New Font(Fonte8, FontStyle.Bold)

            xmlnode = doc.GetElementsByTagName("emit")

            'Imprime Identificação SH
            ''''''''''''''''''''''''''

            DrawLine(0, False, 0, 0.25)

            ' Issuer block. xNome, xLgr, nro, xMun, CNPJ and IE must all exist under emit; a
            ' missing one makes the indexed lookup return Nothing and aborts the page.
            For Each node As XmlElement In xmlnode
                Dim xNome As String = node.GetElementsByTagName("xNome")(0).InnerText
                Dim xEndereco As String = node.GetElementsByTagName("xLgr")(0).InnerText & ", " & node.GetElementsByTagName("nro")(0).InnerText & " - " & node.GetElementsByTagName("xMun")(0).InnerText
                Dim xCNPJ As String = "CNPJ: " & node.GetElementsByTagName("CNPJ")(0).InnerText & "   IE: " & node.GetElementsByTagName("IE")(0).InnerText

                Escreve(xNome, 2, False, 8)
                Escreve(xEndereco, 2, False, 8)
                Escreve(xCNPJ, 2, False, 8)
            Next

            DrawLine(0, False, 0, 0.25)

            'Imprime Identificação NF
            ''''''''''''''''''''''''''
            xmlnode = doc.GetElementsByTagName("ide")
            For Each node As XmlElement In xmlnode
                ' The serial, QR signature, date and time are kept for the footer. They are read
                ' on every ide element, so the last one supplies them.
                vSerie = node.GetElementsByTagName("nserieSAT")(0).InnerText
                vQRCODE = node.GetElementsByTagName("assinaturaQRCODE")(0).InnerText

                vDtEmi = node.GetElementsByTagName("dEmi")(0).InnerText
                vHrEmi = node.GetElementsByTagName("hEmi")(0).InnerText

                ' Rearranges an eight-character dEmi into day/month/year by taking characters 7–8,
                ' 5–6 and 1–4. The six-character hEmi becomes hh:mm:ss, so "142530" prints as
                ' "14:25:30".
                vData = Microsoft.VisualBasic.Right(node.GetElementsByTagName("dEmi")(0).InnerText, 2) & "/" & Mid(node.GetElementsByTagName("dEmi")(0).InnerText, 5, 2) & "/" & Mid(node.GetElementsByTagName("dEmi")(0).InnerText, 1, 4)
                vData = vData & " - " & Mid(node.GetElementsByTagName("hEmi")(0).InnerText, 1, 2) & ":" & Mid(node.GetElementsByTagName("hEmi")(0).InnerText, 3, 2) & ":" & Mid(node.GetElementsByTagName("hEmi")(0).InnerText, 5, 2)

                str = "EXTRATO NO. " & node.GetElementsByTagName("nCFe")(0).InnerText
                Escreve(str, 2, False, 8)

                str = "CUPOM FISCAL ELETRONICO - SAT"
                Escreve(str, 2, False, 8)

                If Trim(vCanc) <> "" Then
                    Escreve("CANCELAMENTO", 2, False, 8)
                End If

                DrawLine(0, False, 0, 0.25)
            Next

            xmlnode = doc.GetElementsByTagName("dest")
            For Each node As XmlElement In xmlnode
                Dim vCnpj As String = ""

                ' The indexer node("CNPJ") finds direct children only. CNPJ takes priority over
                ' CPF, and when neither exists the consumer line is skipped and the QR payload
                ' gets an empty field.
                If node("CNPJ") IsNot Nothing Then
                    vCnpj = node.GetElementsByTagName("CNPJ")(0).InnerText
                Else
                    If node("CPF") IsNot Nothing Then
                        vCnpj = node.GetElementsByTagName("CPF")(0).InnerText
                    End If
                End If

                vCPFCNPJ = vCnpj

                If vCPFCNPJ.Trim <> "" Then
                    str = "CPF/CNPJ do Consumidor : " & vCnpj
                    Escreve(str, 2, False, 8)
                End If
            Next

            If Trim(vCanc) = "" Then
                str = "#|COD   |DESC|QTD |UN |VL UN R$ |(VL TR R$)*|VL ITEM R$"
                Escreve(str, 0, False, 7)
                DrawLine(0, False, 0, 0.25)
            End If

            If Trim(vCanc) = "" Then

                'Imprime Produtos
                Dim VvItem12741 As String = ""
                ' Sequence number printed before each item, starting at 1 and formatted as three
                ' digits, so the first item shows "001".
                Dim vIt As Long = 1

                xmlnode = doc.GetElementsByTagName("det")
                For Each node As XmlElement In xmlnode

                    ' GetElementsByTagName searches all descendants, so this branch reads the
                    ' vItem12741 nested inside det's imposto; an item without one prints no value.
                    ' The dot becomes a comma because the implicit String to Double
                    ' conversion follows the current culture. "1.25" adds 1.25 only where the
                    ' comma is the decimal separator.
                    VvItem12741 = ""
                    If node.GetElementsByTagName("vItem12741").Count > 0 Then

                        VvItem12741 = node.GetElementsByTagName("vItem12741")(0).InnerText.Replace(".", ",")

                        xVlrAproxTributos = xVlrAproxTributos + VvItem12741
                    End If

                    ' Default layout: two rows per item. The first is the number, padded to four
                    ' characters, then a space, the code and the description. The second is
                    ' right-aligned and holds quantity, unit, unit price, the per-item tax in
                    ' parentheses and the item total.
                    If (bAjustaLinha = False) Then
                        str = Format(vIt, "000").PadRight(4) & " " &
                           node.GetElementsByTagName("cProd")(0).InnerText.PadRight(2) & " " & node.GetElementsByTagName("xProd")(0).InnerText
                        Escreve(str, 0, False, 8)

                        str = node.GetElementsByTagName("qCom")(0).InnerText & " " &
                          node.GetElementsByTagName("uCom")(0).InnerText & " x " & node.GetElementsByTagName("vUnCom")(0).InnerText & " (" & VvItem12741 & ")* = " & node.GetElementsByTagName("vItem")(0).InnerText
                        Escreve(str, 1, False, 8)

                    Else
                        Dim Tamanho As Integer = Len(Format(vIt, "000") & " " &
                           node.GetElementsByTagName("cProd")(0).InnerText & " " & node.GetElementsByTagName("xProd")(0).InnerText &
                            node.GetElementsByTagName("qCom")(0).InnerText & " " &
                          node.GetElementsByTagName("uCom")(0).InnerText & " X " & node.GetElementsByTagName("vUnCom")(0).InnerText & "=" & node.GetElementsByTagName("vItem")(0).InnerText)

                        ' Compact layout: when number, code, description, quantity, unit, price
                        ' and total together exceed 50 characters, two centred rows are printed
                        ' and the second is padded to 50. Otherwise one row is printed, with the
                        ' price part padded on the left to 35 characters.
                        If Tamanho > 50 Then
                            str = Format(vIt, "000") & " " &
                               node.GetElementsByTagName("cProd")(0).InnerText & " " & node.GetElementsByTagName("xProd")(0).InnerText
                            Escreve(str, 2, False, 8)

                            str = node.GetElementsByTagName("qCom")(0).InnerText & " " &
                          node.GetElementsByTagName("uCom")(0).InnerText & " x " & node.GetElementsByTagName("vUnCom")(0).InnerText & " (" & VvItem12741 & ")* = " & node.GetElementsByTagName("vItem")(0).InnerText

                            Escreve(str.PadLeft(50), 2, False, 8)
                        Else
                            Dim GravaLinha As String = node.GetElementsByTagName("qCom")(0).InnerText & " " &
                          node.GetElementsByTagName("uCom")(0).InnerText & " X " & node.GetElementsByTagName("vUnCom")(0).InnerText & "=" & node.GetElementsByTagName("vItem")(0).InnerText
                            str = Format(vIt, "000") & " " &
                               node.GetElementsByTagName("cProd")(0).InnerText & " " & node.GetElementsByTagName("xProd")(0).InnerText & GravaLinha.PadLeft(35)

                            Escreve(str, 2, False, 8)
                        End If

                    End If

                    ' Each obsFiscoDet overwrites str, so only the last one of an item is printed,
                    ' as "field :text" in a right-aligned row.
                    Dim xVarProd As XmlNodeList = node.GetElementsByTagName("obsFiscoDet")
                    str = ""

                    For Each varProd As XmlNode In xVarProd
                        str = varProd.Attributes("xCampoDet").Value & " :" & varProd.InnerText
                    Next
                    If Trim(str) <> "" Then
                        Escreve(str, 1, False, 8)
                    End If
                    vIt = vIt + 1

                Next
                DrawLine(0, False, 0, 0.25)

            End If

            xmlnode = doc.GetElementsByTagName("total")
            For Each node As XmlElement In xmlnode

                If Trim(vCanc) = "" Then

                    ' When total has no direct vCFeLei12741 child, the sum of the item values
                    ' gathered above is used instead.
                    If node("vCFeLei12741") Is Nothing Then
                        vCFeLei12741 = xVlrAproxTributos
                    Else
                        vCFeLei12741 = node.GetElementsByTagName("vCFeLei12741")(0).InnerText
                    End If

                    ' vDesc is converted to a number for the comparison. A nonzero discount prints
                    ' Subtotal, Desconto and Total rows; otherwise only Total is printed.
                    If node.GetElementsByTagName("vDesc")(0).InnerText > 0 Then
                        ' The padding width 30 + (20 - label length) always pads the label to 50
                        ' characters. For example, "Subtotal" gets 42 spaces, so every amount
                        ' starts in column 51 of the 62-column row.
                        str = "Subtotal".PadRight(30 + (20 - "Subtotal".Length)) & node.GetElementsByTagName("vProd")(0).InnerText
                        Escreve(str, 2, False, 8)

                        str = "Desconto".PadRight(30 + (20 - "Desconto".Length)) & node.GetElementsByTagName("vDesc")(0).InnerText
                        Escreve(str, 2, False, 8)

                        str = "Total".PadRight(30 + (20 - "Total".Length)) & node.GetElementsByTagName("vCFe")(0).InnerText
                        Escreve(str, 2, False, 8)
                    Else
                        str = "Total".PadRight(30 + (20 - "Total".Length)) & node.GetElementsByTagName("vCFe")(0).InnerText
                        Escreve(str, 0, False, 8)
                    End If

                    ' vVlCFe is read in both modes because the QR payloads at the end need it.
                    vVlCFe = node.GetElementsByTagName("vCFe")(0).InnerText
                Else
                    vVlCFe = node.GetElementsByTagName("vCFe")(0).InnerText
                End If

                If Trim(vCanc) <> "" Then
                    Escreve("DADOS DO CUPOM FISCAL ELETRONICO CANCELADO TOTAL R$ " & vVlCFe, 2, False, 8)
                End If
            Next

            ' One row per payment method, using the same 50-character label padding. Codes other
            ' than the ten listed print nothing.
            xmlnode = doc.GetElementsByTagName("MP")
            For Each node As XmlElement In xmlnode
                If node.GetElementsByTagName("cMP")(0).InnerText = "01" Then
                    str = "Dinheiro".PadRight(30 + (20 - "Dinheiro".Length)) & node.GetElementsByTagName("vMP")(0).InnerText
                    Escreve(str, 0, False, 8)
                End If
                If node.GetElementsByTagName("cMP")(0).InnerText = "02" Then
                    str = "Cheque".PadRight(30 + (20 - "Cheque".Length)) & node.GetElementsByTagName("vMP")(0).InnerText
                    Escreve(str, 0, False, 8)
                End If
                If node.GetElementsByTagName("cMP")(0).InnerText = "03" Then
                    str = "Cartao de Credito".PadRight(30 + (20 - "Cartao de Credito".Length)) & node.GetElementsByTagName("vMP")(0).InnerText
                    Escreve(str, 0, False, 8)
                End If
                If node.GetElementsByTagName("cMP")(0).InnerText = "04" Then
                    str = "Cartao de Debito".PadRight(30 + (20 - "Cartao de Debito".Length)) & node.GetElementsByTagName("vMP")(0).InnerText
                    Escreve(str, 0, False, 8)
                End If
                If node.GetElementsByTagName("cMP")(0).InnerText = "05" Then
                    str = "Credito Loja".PadRight(30 + (20 - "Credito Loja".Length)) & node.GetElementsByTagName("vMP")(0).InnerText
                    Escreve(str, 0, False, 8)
                End If
                If node.GetElementsByTagName("cMP")(0).InnerText = "10" Then
                    str = "Vale Alimentacao".PadRight(30 + (20 - "Vale Alimentacao".Length)) & node.GetElementsByTagName("vMP")(0).InnerText
                    Escreve(str, 0, False, 8)
                End If
                If node.GetElementsByTagName("cMP")(0).InnerText = "11" Then
                    str = "Vale Refeicao".PadRight(30 + (20 - "Vale Refeicao".Length)) & node.GetElementsByTagName("vMP")(0).InnerText
                    Escreve(str, 0, False, 8)
                End If
                If node.GetElementsByTagName("cMP")(0).InnerText = "12" Then
                    str = "Vale Presente".PadRight(30 + (20 - "Vale Presente".Length)) & node.GetElementsByTagName("vMP")(0).InnerText
                    Escreve(str, 0, False, 8)
                End If
                If node.GetElementsByTagName("cMP")(0).InnerText = "13" Then
                    str = "Vale Combustivel".PadRight(30 + (20 - "Vale Combustivel".Length)) & node.GetElementsByTagName("vMP")(0).InnerText
                    Escreve(str, 0, False, 8)
                End If
                If node.GetElementsByTagName("cMP")(0).InnerText = "99" Then
                    str = "Outros".PadRight(30 + (20 - "Outros".Length)) & node.GetElementsByTagName("vMP")(0).InnerText
                    Escreve(str, 0, False, 8)
                End If
            Next

            xmlnode = doc.GetElementsByTagName("pgto")
            For Each node As XmlElement In xmlnode
                ' Change is printed only when vTroco is a direct child of pgto.
                If node("vTroco") IsNot Nothing Then
                    str = "Troco".PadRight(30 + (20 - "Troco".Length)) & node.GetElementsByTagName("vTroco")(0).InnerText
                    Escreve(str, 0, False, 8)
                End If

            Next


            DrawLine(0, False, 0, 0.25)
            Escreve("OBSERVACAO DO CONTRIBUINTE", 2, False, 7)
            xmlnode = doc.GetElementsByTagName("infAdic")
            For Each node As XmlElement In xmlnode

                ' The complementary text is printed centred at 6 points. When the text returned by
                ' TiraPonto contains the digit sequence "1274112", the tax amount is zeroed so the
                ' separate approximate-tax row below is not printed.
                If node("infCpl") IsNot Nothing Then
                    Escreve(node.GetElementsByTagName("infCpl")(0).InnerText, 2, False, 6)

                    If InStr(TELVARIX_DIVERSOS.TiraPonto(node.GetElementsByTagName("infCpl")(0).InnerText), "1274112") > 0 Then
                        vCFeLei12741 = 0
                    End If

                End If
            Next

            If Trim(vCanc) = "" Then
                ' The string is converted to a number for the comparison, so an empty or zero
                ' amount suppresses the row.
                If vCFeLei12741 > 0 Then
                    Escreve("Valor aproximado tributos CFe-SAT Lei 12741/12.R$ " & vCFeLei12741, 2, False, 6)
                End If

                If Trim(Observacao) <> "" Then
                    Escreve(sObservacao.Trim, 2, False, 6)
                End If
            End If

            If Trim(vCanc) = "" Then
                If (bAjustaLinha = False) Then
                    Escreve("*Valor aproximado dos tributos do item", 2, False, 6)
                End If
            End If

            DrawLine(0, False, 0, 0.25)
            ' Val keeps the leading digits of the serial, and the format groups them with literal
            ' dots; for example, 123456789 prints as "123.456.789".
            str = "SAT No. " & Format(Val(vSerie), "###\.###\.###")
            Escreve(str, 2, False, 8)

            str = vData
            Escreve(str, 2, False, 8)

            Dim sCodBarrasTrim As String = ""

            Dim qtd_carac As Integer = 0

            ' Prints the key in groups of four characters, each followed by a space; a
            ' 44-character key gives 11 groups, with a trailing space after the last.
            For j As Int16 = 0 To vchCFe.Length - 1
                qtd_carac = qtd_carac + 1

                sCodBarrasTrim = sCodBarrasTrim & vchCFe.Substring(j, 1)
                If qtd_carac = 4 Then
                    qtd_carac = 0
                    sCodBarrasTrim = sCodBarrasTrim & Chr(32)
                End If
            Next

            Escreve(sCodBarrasTrim, 2, False, 8)

            Dim oCode128C As New TELVARIX_CodigodeBarra(TELVARIX_CodigodeBarra.BCEncoding.Code128C, False)
            oCode128C.BarWidth = 1

            ' TiraBranco removes the grouping spaces again, so the barcode gets the key characters
            ' alone. The image spans the paper width (PageSize), is 8 mm tall and PosY moves 10 mm, leaving a 2 mm gap.
            Printer.Graphics.DrawImage(oCode128C.DrawBarCode(TiraBranco(sCodBarrasTrim)), PosX, PosY, PageSize - PosX, 8)
            PosY = PosY + 10

            Dim sCFeQrCode As String

            ' The QR text joins "CFe" plus the key, date and time run together, total, consumer
            ' document and signature, separated by "|".
            sCFeQrCode = "CFe" & vchCFe & "|" & vDtEmi & vHrEmi & "|" & vVlCFe & "|" & Trim(vCPFCNPJ) & "|" & vQRCODE.Trim()

            Dim qrEncoder As New QRCodeEncoder()
            Dim img As Image = qrEncoder.Encode(sCFeQrCode)

            ' The QR code is 35 mm square, drawn 23 mm from the left edge and 3 mm below PosY. The
            ' 40 mm advance leaves 2 mm under it.
            Printer.Graphics.DrawImage(img, 23, Int(PosY + 3), 35, 35)
            PosY += 40

            ' Cancellation block: repeats the SAT number, date and time, and draws the grouped
            ' key, barcode and QR code again, this time for the cancellation key vCanc.
            If Trim(vCanc) <> "" Then
                Escreve("DADOS DO CUPOM FISCAL ELETRONICO DE CANCELAMENTO", 2, False, 8)
                str = "SAT No. " & Format(Val(vSerie), "###\.###\.###")
                Escreve(str, 2, False, 8)

                str = vData
                Escreve(str, 2, False, 8)

                Dim sCodBarrasTrimCanc As String = ""

                Dim qtd_carac_canc As Integer = 0

                For j As Int16 = 0 To vCanc.Length - 1
                    qtd_carac_canc = qtd_carac_canc + 1

                    sCodBarrasTrimCanc = sCodBarrasTrimCanc & vCanc.Substring(j, 1)
                    If qtd_carac_canc = 4 Then
                        qtd_carac_canc = 0
                        sCodBarrasTrimCanc = sCodBarrasTrimCanc & Chr(32)
                    End If
                Next

                Escreve(sCodBarrasTrimCanc, 2, False, 8)

                Printer.Graphics.DrawImage(oCode128C.DrawBarCode(TiraBranco(sCodBarrasTrimCanc)), PosX, PosY, PageSize - PosX, 8)
                PosY = PosY + 10

                Dim sCFeQrCodeCanc As String = "CFe" & vCanc & "|" & vDtEmi & vHrEmi & "|" & vVlCFe & "|" & Trim(vCPFCNPJ) & "|" & vQRCODE.Trim()
                Printer.Graphics.DrawImage(qrEncoder.Encode(sCFeQrCodeCanc), 23, Int(PosY + 3), 35, 35)
                PosY += 40
            End If

            ' Clearing doc makes the next Impressao call build a fresh XmlDocument. SR was already
            ' closed in Impressao.
            doc = Nothing
            SR.Close()

        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Switches Fonte to a new regular font for sizes 6, 7 or 8; any other size keeps the current
    ''' Fonte. It then draws one row with Just as the alignment code.
    ''' </summary>
    Private Sub Escreve(ByVal Texto As String, Optional Just As Integer = 2, Optional PulaLinha As Boolean = False, Optional FonteImprime As Integer = 8)
        If FonteImprime = 7 Then
            Fonte = New Font(Fonte7, FontStyle.Regular)
        ElseIf FonteImprime = 8 Then
            Fonte = New Font(Fonte8, FontStyle.Regular)
        ElseIf FonteImprime = 6 Then
            Fonte = New Font(Fonte6, FontStyle.Regular)
        End If

        PrintLine(Texto, Just)
    End Sub

    ''' <summary>
    ''' Trims the text and replaces every character found in sNaoContem with the matching position
    ''' of sContem. Because sContem is empty, each space becomes an empty string, so "1234 5678 "
    ''' returns "12345678". A blank input returns "".
    ''' </summary>
    Private Function TiraBranco(ByVal sTexto As String) As String
        Dim sNaoContem As String
        Dim sContem As String
        Dim i As Integer
        Dim J As String
        Dim VTexto As String = ""
        Dim vAuxSI As String = ""

        vAuxSI = Trim(sTexto & "")

        If Trim(sTexto) = "" Then
            Return ""
            Exit Function
        End If

        'Formate a String

        sNaoContem = " "
        sContem = ""

        For i = 1 To Len(vAuxSI)
            ' InStr gives the 1-based position of the character in sNaoContem, or 0 when it is
            ' absent, in which case the character is kept unchanged.
            J = InStr(1, sNaoContem, Mid(vAuxSI, i, 1), CompareMethod.Binary)
            If J <> 0 Then
                VTexto = VTexto & Mid(sContem, Val(J), 1)
            Else
                VTexto = VTexto & Mid(vAuxSI, i, 1)
            End If
        Next

        Return Trim(VTexto)
    End Function

End Class
