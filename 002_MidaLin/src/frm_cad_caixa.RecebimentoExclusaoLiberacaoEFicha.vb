' Prints the slips this cashier form sends to its receipt printers, each through a PrintDocument
' PrintPage handler. There are four slips: payment status, product cancellation, comanda release
' and a single-item consumption ticket. Each comes in a standard version and a 58mm version with
' smaller x positions and different font sizes. Every handler reads the form's text boxes, labels
' and form-level variables at the moment it prints, so these must already hold their final values
' when Print is started. Handlers that show the company name query the empresa table through
' Conexao, replacing TBPESQ with a new Recordset and closing it in the same call.
Imports System.Diagnostics.Eventing.Reader
Imports System.Drawing.Printing
Imports ADODB
Imports WELDERIO

Partial Public Class frm_cad_caixa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a one-page summary of how the current bill was paid. It prints a header with date,
    ''' time and table, then one label/value row for each payment field above zero, then the Troco
    ''' row and an end marker. Labels are drawn at x 0 and values at x 150.
    ''' </summary>
    Private Sub ImpComoFoiRecebido_PrintPage(sender As Object, e As PrintPageEventArgs) Handles ImpComoFoiRecebido.PrintPage
        Dim printFont3 As New Font("Arial", 12, FontStyle.Bold)
        Dim printFont4 As New Font("Arial", 8, FontStyle.Regular)
        Dim leftMargin As Single = e.MarginBounds.Left

        e.Graphics.DrawString("STATUS DO RECEBIMENTO", printFont4, Brushes.Black, 0, 25, New StringFormat)
        e.Graphics.DrawString("Data:" & Format(Me.lbl_data.Text, "") & " - " & Format(Me.lbl_hora.Text, ""), printFont4, Brushes.Black, 0, 50, New StringFormat)

        e.Graphics.DrawString("Mesa:" & Me.txt_comanda.Text, printFont4, Brushes.Black, 0, 75, New StringFormat)

        e.Graphics.DrawString("Forma Pagamento", printFont4, Brushes.Black, 0, 105, New StringFormat)
        e.Graphics.DrawString("Valor", printFont4, Brushes.Black, 150, 105, New StringFormat)

        ' linha_txt is the running y position: each printed row advances it, so fields that are
        ' skipped leave no gap.
        Dim linha_txt As Integer = 130

        'TOTAL
        If Me.txt_valor_total.Text > 0 Then
            ' The comparison above converts the text box text to a number, so each value field
            ' must hold numeric text for the slip to print. Example: with only total 50 and
            ' dinheiro 50, rows land at y 130 and 155 and linha_txt ends at 180.
            e.Graphics.DrawString("Total da Conta", printFont4, Brushes.Black, 0, linha_txt, New StringFormat)
            e.Graphics.DrawString(Me.txt_valor_total.Text, printFont4, Brushes.Black, 150, linha_txt, New StringFormat)
            linha_txt += 25
        End If

        'DINHEIRO
        If Me.txt_valor_dinheiro.Text > 0 Then
            e.Graphics.DrawString("Dinheiro", printFont4, Brushes.Black, 0, linha_txt, New StringFormat)
            e.Graphics.DrawString(Me.txt_valor_dinheiro.Text, printFont4, Brushes.Black, 150, linha_txt, New StringFormat)
            linha_txt += 25
        End If

        'CHEQUE
        If Me.txt_valor_cheque.Text > 0 Then
            e.Graphics.DrawString("Cheque", printFont4, Brushes.Black, 0, linha_txt, New StringFormat)
            e.Graphics.DrawString(Me.txt_valor_cheque.Text, printFont4, Brushes.Black, 150, linha_txt, New StringFormat)
            linha_txt += 25
        End If

        'CARTÃO DEBITO
        If Me.txt_valor_cartao_debito.Text > 0 Then
            e.Graphics.DrawString("Cartão Débito", printFont4, Brushes.Black, 0, linha_txt, New StringFormat)
            e.Graphics.DrawString(Me.txt_valor_cartao_debito.Text, printFont4, Brushes.Black, 150, linha_txt, New StringFormat)
            linha_txt += 25
        End If

        'CARTÃO CREDITO
        If Me.txt_valor_cartao_credito.Text > 0 Then
            e.Graphics.DrawString("Cartão Crédito", printFont4, Brushes.Black, 0, linha_txt, New StringFormat)
            e.Graphics.DrawString(Me.txt_valor_cartao_credito.Text, printFont4, Brushes.Black, 150, linha_txt, New StringFormat)
            linha_txt += 25
        End If

        'TICKET
        If Me.txt_valor_ticket.Text > 0 Then
            e.Graphics.DrawString("Ticket", printFont4, Brushes.Black, 0, linha_txt, New StringFormat)
            e.Graphics.DrawString(Me.txt_valor_ticket.Text, printFont4, Brushes.Black, 150, linha_txt, New StringFormat)
            linha_txt += 25
        End If

        'APP DELIVERY
        If Me.txt_valor_app_delivery.Text > 0 Then
            e.Graphics.DrawString("APP Delivery", printFont4, Brushes.Black, 0, linha_txt, New StringFormat)
            e.Graphics.DrawString(Me.txt_valor_app_delivery.Text, printFont4, Brushes.Black, 150, linha_txt, New StringFormat)
            linha_txt += 25
        End If

        'ASSINA
        If Me.txt_valor_assina.Text > 0 Then
            e.Graphics.DrawString("Assina", printFont4, Brushes.Black, 0, linha_txt, New StringFormat)
            e.Graphics.DrawString(Me.txt_valor_assina.Text, printFont4, Brushes.Black, 150, linha_txt, New StringFormat)
            ' Assina advances 50 instead of 25, which leaves an extra blank line before Troco
            ' whenever this row prints.
            linha_txt += 50
        End If

        ' The Troco row prints in every case, even when all payment fields are zero, and its value
        ' is the text of txt_valor_falta. In the example above it prints at y 180.
        e.Graphics.DrawString("Troco", printFont4, Brushes.Black, 0, linha_txt, New StringFormat)
        e.Graphics.DrawString(Me.txt_valor_falta.Text, printFont4, Brushes.Black, 150, linha_txt, New StringFormat)
        linha_txt += 50

        ' The two advances add 75 in total, so in the example Fim prints at y 255.
        linha_txt += 25

        e.Graphics.DrawString("Fim", printFont4, Brushes.Black, 0, linha_txt, New StringFormat)

        ' Each job is exactly one page, so the document stops after this call.
        e.HasMorePages = False

    End Sub

    ''' <summary>
    ''' Prints the same rows, skip rules and y positions as ImpComoFoiRecebido_PrintPage, laid out
    ''' for 58mm paper. The value column sits at x 109 instead of 150, and the fonts are 10.875 bold
    ''' and 8.7 regular. A row added or changed in one version has to be repeated in the other to
    ''' keep both slips alike.
    ''' </summary>
    Private Sub ImpComoFoiRecebido58mm_PrintPage(sender As Object, e As PrintPageEventArgs) Handles ImpComoFoiRecebido58mm.PrintPage
        Dim printFont3 As New Font("Arial", 10.875, FontStyle.Bold)
        Dim printFont4 As New Font("Arial", 8.7, FontStyle.Regular)
        Dim leftMargin As Single = e.MarginBounds.Left

        e.Graphics.DrawString("STATUS DO RECEBIMENTO", printFont4, Brushes.Black, 0, 25, New StringFormat)
        e.Graphics.DrawString("Data:" & Format(Me.lbl_data.Text, "") & " - " & Format(Me.lbl_hora.Text, ""), printFont4, Brushes.Black, 0, 50, New StringFormat)

        e.Graphics.DrawString("Mesa:" & Me.txt_comanda.Text, printFont4, Brushes.Black, 0, 75, New StringFormat)

        e.Graphics.DrawString("Forma Pagamento", printFont4, Brushes.Black, 0, 105, New StringFormat)
        e.Graphics.DrawString("Valor", printFont4, Brushes.Black, 109, 105, New StringFormat)

        Dim linha_txt As Integer = 130

        'TOTAL
        If Me.txt_valor_total.Text > 0 Then
            e.Graphics.DrawString("Total da Conta", printFont4, Brushes.Black, 0, linha_txt, New StringFormat)
            e.Graphics.DrawString(Me.txt_valor_total.Text, printFont4, Brushes.Black, 109, linha_txt, New StringFormat)
            linha_txt += 25
        End If

        'DINHEIRO
        If Me.txt_valor_dinheiro.Text > 0 Then
            e.Graphics.DrawString("Dinheiro", printFont4, Brushes.Black, 0, linha_txt, New StringFormat)
            e.Graphics.DrawString(Me.txt_valor_dinheiro.Text, printFont4, Brushes.Black, 109, linha_txt, New StringFormat)
            linha_txt += 25
        End If

        'CHEQUE
        If Me.txt_valor_cheque.Text > 0 Then
            e.Graphics.DrawString("Cheque", printFont4, Brushes.Black, 0, linha_txt, New StringFormat)
            e.Graphics.DrawString(Me.txt_valor_cheque.Text, printFont4, Brushes.Black, 109, linha_txt, New StringFormat)
            linha_txt += 25
        End If

        'CARTÃO DEBITO
        If Me.txt_valor_cartao_debito.Text > 0 Then
            e.Graphics.DrawString("Cartão Débito", printFont4, Brushes.Black, 0, linha_txt, New StringFormat)
            e.Graphics.DrawString(Me.txt_valor_cartao_debito.Text, printFont4, Brushes.Black, 109, linha_txt, New StringFormat)
            linha_txt += 25
        End If

        'CARTÃO CREDITO
        If Me.txt_valor_cartao_credito.Text > 0 Then
            e.Graphics.DrawString("Cartão Crédito", printFont4, Brushes.Black, 0, linha_txt, New StringFormat)
            e.Graphics.DrawString(Me.txt_valor_cartao_credito.Text, printFont4, Brushes.Black, 109, linha_txt, New StringFormat)
            linha_txt += 25
        End If

        'TICKET
        If Me.txt_valor_ticket.Text > 0 Then
            e.Graphics.DrawString("Ticket", printFont4, Brushes.Black, 0, linha_txt, New StringFormat)
            e.Graphics.DrawString(Me.txt_valor_ticket.Text, printFont4, Brushes.Black, 109, linha_txt, New StringFormat)
            linha_txt += 25
        End If

        'APP DELIVERY
        If Me.txt_valor_app_delivery.Text > 0 Then
            e.Graphics.DrawString("APP Delivery", printFont4, Brushes.Black, 0, linha_txt, New StringFormat)
            e.Graphics.DrawString(Me.txt_valor_app_delivery.Text, printFont4, Brushes.Black, 109, linha_txt, New StringFormat)
            linha_txt += 25
        End If

        'ASSINA
        If Me.txt_valor_assina.Text > 0 Then
            e.Graphics.DrawString("Assina", printFont4, Brushes.Black, 0, linha_txt, New StringFormat)
            e.Graphics.DrawString(Me.txt_valor_assina.Text, printFont4, Brushes.Black, 109, linha_txt, New StringFormat)
            ' As in the standard version, Assina adds a 50 gap before Troco instead of 25.
            linha_txt += 50
        End If

        e.Graphics.DrawString("Troco", printFont4, Brushes.Black, 0, linha_txt, New StringFormat)
        e.Graphics.DrawString(Me.txt_valor_falta.Text, printFont4, Brushes.Black, 109, linha_txt, New StringFormat)
        linha_txt += 50

        linha_txt += 25

        e.Graphics.DrawString("Fim", printFont4, Brushes.Black, 0, linha_txt, New StringFormat)

        e.HasMorePages = False

    End Sub

    ''' <summary>
    ''' Prints a cancellation slip for one product removed from a table. It shows the company name,
    ''' a header with date and time, the table number in bold, the quantity and description line,
    ''' and the reason. vCodQtdeExc, VDescExc and vMotivo_Cancelamento are only read here, so the
    ''' caller must assign them before printing.
    ''' </summary>
    Private Sub ImpExcItem_PrintPage(sender As Object, e As PrintPageEventArgs) Handles impExcItem.PrintPage
        'Criando as fontes
        Dim printFont3 As New Font("Arial", 12, FontStyle.Bold)
        Dim printFont4 As New Font("Arial", 8, FontStyle.Regular)

        'Posicao X do texto
        Dim leftMargin As Single = e.MarginBounds.Left

        TBPESQ = New Recordset
        ' A client-side cursor makes RecordCount report the real row count, which the check below
        ' relies on.
        TBPESQ.CursorLocation = CursorLocationEnum.adUseClient
        TBPESQ.Open("Select * from empresa", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockBatchOptimistic)
        ' The company name is drawn only when empresa has at least one row, and only the first row
        ' is used. An empty table leaves the top of the slip blank.
        If TBPESQ.RecordCount > 0 Then
            TBPESQ.MoveFirst()
            e.Graphics.DrawString(TBPESQ.Fields("nome_fantasia").Value, printFont3, Brushes.Black, 0, 0, New StringFormat)
        End If
        ' Closing here keeps TBPESQ from staying open after the page is drawn.
        TBPESQ.Close()

        'PRINTS HEADER
        e.Graphics.DrawString("CANCELAMENTO DE PRODUTO DA MESA ", printFont4, Brushes.Black, 0, 25, New StringFormat)
        e.Graphics.DrawString("Data:" & Format(Me.lbl_data.Text, "") & " - " & Format(Me.lbl_hora.Text, ""), printFont4, Brushes.Black, 0, 50, New StringFormat)
        e.Graphics.DrawString("", printFont4, Brushes.Black, 0, 60, New StringFormat)
        e.Graphics.DrawString("MESA " & Me.txt_comanda.Text, printFont3, Brushes.Black, 0, 65, New StringFormat)
        e.Graphics.DrawString("Qtde   Produto", printFont4, Brushes.Black, 0, 95, New StringFormat)

        ' The y positions run 115 for the item, 135 for "Motivo" and 155 for the reason text. They
        ' then jump 100 to 255 and another 50, so Fim prints at 305.
        Dim topMargin_X As Integer = 115
        e.Graphics.DrawString(vCodQtdeExc & " - " & VDescExc, printFont4, Brushes.Black, 0, topMargin_X, New StringFormat)
        topMargin_X = topMargin_X + 20
        e.Graphics.DrawString("Motivo ", printFont4, Brushes.Black, 0, topMargin_X, New StringFormat)
        topMargin_X = topMargin_X + 20
        e.Graphics.DrawString(vMotivo_Cancelamento, printFont4, Brushes.Black, 0, topMargin_X, New StringFormat)
        topMargin_X = topMargin_X + 100
        e.Graphics.DrawString("", printFont4, Brushes.Black, 0, topMargin_X, New StringFormat)
        topMargin_X = topMargin_X + 50

        e.Graphics.DrawString("Fim", printFont4, Brushes.Black, 0, topMargin_X, New StringFormat)
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Prints the 58mm cancellation slip with the header "EXCLUSÃO DE PRODUTO" and no table-number
    ''' line. Because of that, the column header moves up to 65 and the item block starts at 85
    ''' instead of 115.
    ''' </summary>
    Private Sub ImpExcItem58mm_PrintPage(sender As Object, e As PrintPageEventArgs) Handles impExcItem58mm.PrintPage
        'Criando as fontes
        Dim printFont3 As New Font("Arial", 10.875, FontStyle.Bold)
        Dim printFont4 As New Font("Arial", 8.7, FontStyle.Regular)

        'Posicao X do texto
        Dim leftMargin As Single = e.MarginBounds.Left

        TBPESQ = New Recordset
        TBPESQ.CursorLocation = CursorLocationEnum.adUseClient
        TBPESQ.Open("Select * from empresa", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockBatchOptimistic)
        If TBPESQ.RecordCount > 0 Then
            TBPESQ.MoveFirst()
            e.Graphics.DrawString(TBPESQ.Fields("nome_fantasia").Value, printFont3, Brushes.Black, 0, 0, New StringFormat)
        End If
        TBPESQ.Close()

        'PRINTS HEADER
        e.Graphics.DrawString("EXCLUSÃO DE PRODUTO", printFont4, Brushes.Black, 0, 25, New StringFormat)
        e.Graphics.DrawString("Data:" & Format(Me.lbl_data.Text, "") & " - " & Format(Me.lbl_hora.Text, ""), printFont4, Brushes.Black, 0, 50, New StringFormat)
        e.Graphics.DrawString("", printFont4, Brushes.Black, 0, 60, New StringFormat)
        e.Graphics.DrawString("Qtde   Produto", printFont4, Brushes.Black, 0, 65, New StringFormat)

        Dim topMargin_X As Integer = 85
        e.Graphics.DrawString(vCodQtdeExc & " - " & VDescExc, printFont4, Brushes.Black, 0, topMargin_X, New StringFormat)
        topMargin_X = topMargin_X + 20
        e.Graphics.DrawString("Motivo ", printFont4, Brushes.Black, 0, topMargin_X, New StringFormat)
        topMargin_X = topMargin_X + 20
        e.Graphics.DrawString(vMotivo_Cancelamento, printFont4, Brushes.Black, 0, topMargin_X, New StringFormat)
        ' From the reason at 125 the position jumps to 225. The empty strings that follow draw
        ' nothing; each only adds 20, moving the position through 245, 265, 285, 305 and 325.
        topMargin_X = topMargin_X + 100
        e.Graphics.DrawString("", printFont4, Brushes.Black, 0, topMargin_X, New StringFormat)
        topMargin_X = topMargin_X + 20

        e.Graphics.DrawString("", printFont4, Brushes.Black, 0, topMargin_X, New StringFormat)
        topMargin_X = topMargin_X + 20
        e.Graphics.DrawString("", printFont4, Brushes.Black, 0, topMargin_X, New StringFormat)
        topMargin_X = topMargin_X + 20
        e.Graphics.DrawString("", printFont4, Brushes.Black, 0, topMargin_X, New StringFormat)
        topMargin_X = topMargin_X + 20
        e.Graphics.DrawString("", printFont4, Brushes.Black, 0, topMargin_X, New StringFormat)
        topMargin_X = topMargin_X + 20
        e.Graphics.DrawString("", printFont4, Brushes.Black, 0, topMargin_X, New StringFormat)

        ' The last step puts Fim at 345, further down the page than the standard slip's 305.
        topMargin_X = topMargin_X + 20
        e.Graphics.DrawString("Fim", printFont4, Brushes.Black, 0, topMargin_X, New StringFormat)
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Prints the comanda release slip: a logo at the top, then date, time and "COMANDA n
    ''' LIBERADA", all in bold. The Y and x values place only the logo.
    ''' </summary>
    Private Sub ImpLiberacaoComanda_PrintPage(sender As Object, e As PrintPageEventArgs) Handles ImpLiberacaoComanda.PrintPage
        'Criando as fontes para caracter bold e normal
        Dim printFont3 As New Font("Arial", 12, FontStyle.Bold)
        Dim printFont4 As New Font("Arial", 8, FontStyle.Regular)

        'Posicao X do texto
        Dim leftMargin As Single = e.MarginBounds.Left

        'IMAGEM JPG QUE SERA UTILIZADA NO TOPO DO CUPUM
        Dim Y As Integer = 0
        Dim x As Integer = 60

        ' Image.FromFile reads a fixed path and throws if the file is missing or is not a readable
        ' image, which stops this page from printing. Using disposes the image right after
        ' drawing, which releases the lock FromFile holds on the file.
        Using logo As Image = Image.FromFile("c:\midalin\logo.jpg")
            e.Graphics.DrawImage(logo, x, Y)
        End Using

        TBPESQ = New Recordset
        TBPESQ.CursorLocation = CursorLocationEnum.adUseClient
        TBPESQ.Open("Select * from empresa", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockBatchOptimistic)
        TBPESQ.Close()

        ' The text rows start at y 175, below the logo. Date, hour and the release line use
        ' different x offsets (65, 75, 20).
        e.Graphics.DrawString("Data:" & Format(Me.lbl_data.Text, ""), printFont3, Brushes.Black, 65, 175, New StringFormat)
        e.Graphics.DrawString("Hora:" & Format(Me.lbl_hora.Text, ""), printFont3, Brushes.Black, 75, 200, New StringFormat)
        e.Graphics.DrawString("COMANDA " & Me.txt_comanda.Text & " LIBERADA", printFont3, Brushes.Black, 20, 225, New StringFormat)
        e.Graphics.DrawString(".", printFont3, Brushes.Black, 0, 150, New StringFormat)
        e.HasMorePages = False
    End Sub

    Private Sub ImpLiberacaoComanda58mm_PrintPage(sender As Object, e As PrintPageEventArgs) Handles ImpLiberacaoComanda58mm.PrintPage
        Dim printFont3 As New Font("Arial", 10.875, FontStyle.Bold)
        Dim printFont4 As New Font("Arial", 8.7, FontStyle.Regular)
        Dim leftMargin As Single = e.MarginBounds.Left

        Dim Y As Integer = 0
        Dim x As Integer = 43

        Using logo As Image = Image.FromFile("c:\midalin\logo.jpg")
            e.Graphics.DrawImage(logo, x, Y)
        End Using

        TBPESQ = New Recordset
        TBPESQ.CursorLocation = CursorLocationEnum.adUseClient
        TBPESQ.Open("Select * from empresa", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockBatchOptimistic)
        TBPESQ.Close()

        e.Graphics.DrawString("Data:" & Format(Me.lbl_data.Text, ""), printFont3, Brushes.Black, 47, 175, New StringFormat)
        e.Graphics.DrawString("Hora:" & Format(Me.lbl_hora.Text, ""), printFont3, Brushes.Black, 54, 200, New StringFormat)
        e.Graphics.DrawString("COMANDA " & Me.txt_comanda.Text & " LIBERADA", printFont3, Brushes.Black, 14, 225, New StringFormat)
        e.Graphics.DrawString(".", printFont3, Brushes.Black, 0, 150, New StringFormat)
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Prints a consumption ticket for one product. It shows the logo, date and hour on one row at
    ''' y 160, then "1  " and the product name in bold at 210. An observation line at 230 is added
    ''' when there is one.
    ''' </summary>
    Private Sub ImpFichaConsumo_PrintPage(sender As Object, e As PrintPageEventArgs) Handles ImpFichaConsumo.PrintPage
        'Criando as fontes para caracter bold e normal
        Dim printFont3 As New Font("Arial", 12, FontStyle.Bold)
        Dim printFont4 As New Font("Arial", 8, FontStyle.Regular)

        'Posicao X do texto
        Dim leftMargin As Single = e.MarginBounds.Left

        Dim Y As Integer = 0
        Dim x As Integer = 45

        Using logo As Image = Image.FromFile("c:\midalin\logo.jpg")
            e.Graphics.DrawImage(logo, x, Y)
        End Using

        ' These new Y and x values are not read by any later line of this handler.
        Y = 240
        x = 300

        TBPESQ = New Recordset
        TBPESQ.CursorLocation = CursorLocationEnum.adUseClient
        TBPESQ.Open("Select * from empresa", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockBatchOptimistic)
        e.Graphics.DrawString("Data:" & Format(Me.lbl_data.Text, ""), printFont4, Brushes.Black, 0, 160, New StringFormat)
        e.Graphics.DrawString("Hora:" & Format(Me.lbl_hora.Text, ""), printFont4, Brushes.Black, 150, 160, New StringFormat)
        TBPESQ.Close()
        e.Graphics.DrawString("1  " & vProduto_Ficha_Consumo, printFont3, Brushes.Black, 0, 210, New StringFormat)
        ' The observation row prints only when vProduto_Ficha_Consumo_Observacao has text.
        ' Otherwise the ticket ends after the product line.
        If vProduto_Ficha_Consumo_Observacao <> "" Then
            e.Graphics.DrawString("1  " & vProduto_Ficha_Consumo_Observacao, printFont4, Brushes.Black, 0, 230, New StringFormat)
        End If
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Prints the 58mm consumption ticket with the logo at x 34 and the hour at x 109. Unlike the
    ''' standard ticket, it prints only the product line and never the observation.
    ''' </summary>
    Private Sub ImpFichaConsumo58mm_PrintPage(sender As Object, e As PrintPageEventArgs) Handles ImpFichaConsumo58mm.PrintPage
        Dim printFont3 As New Font("Arial", 10.875, FontStyle.Bold)
        Dim printFont4 As New Font("Arial", 8.7, FontStyle.Regular)
        Dim leftMargin As Single = e.MarginBounds.Left

        Dim Y As Integer = 0
        Dim x As Integer = 34

        Using logo As Image = Image.FromFile("c:\midalin\logo.jpg")
            e.Graphics.DrawImage(logo, x, Y)
        End Using

        Y = 240
        x = 300

        TBPESQ = New Recordset
        TBPESQ.CursorLocation = CursorLocationEnum.adUseClient
        TBPESQ.Open("Select * from empresa", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockBatchOptimistic)
        e.Graphics.DrawString("Data:" & Format(Me.lbl_data.Text, ""), printFont4, Brushes.Black, 0, 160, New StringFormat)
        e.Graphics.DrawString("Hora:" & Format(Me.lbl_hora.Text, ""), printFont4, Brushes.Black, 109, 160, New StringFormat)
        TBPESQ.Close()
        e.Graphics.DrawString("1  " & vProduto_Ficha_Consumo, printFont3, Brushes.Black, 0, 210, New StringFormat)

        e.HasMorePages = False

    End Sub

    ''' <summary>
    ''' Closes this form when the exit button is clicked.
    ''' </summary>
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

End Class
