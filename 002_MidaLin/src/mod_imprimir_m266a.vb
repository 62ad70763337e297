''' <summary>
''' Prints a fiscal sales coupon from the cashier form on a serial fiscal printer through
''' InterfaceEpson, and decodes that printer's status into text fields on the same form.
''' imprimir_m266a opens the port and then a coupon using the first company record. It sells one
''' item for each grid row that has a matching product, summing an approximate tax estimate as it
''' goes. It then records a single payment, prints the tax message and closes the coupon.
''' atualizaRetorno is independent of that flow: it queries printer status and fills T1 to T5 by
''' reading fixed character positions of the returned flag strings.
''' </summary>
Module mod_imprimir_m266a
    Public Sub imprimir_m266a()

        ' Each printer call stores its result in iREtorno, and the next call overwrites it.
        iREtorno = InterfaceEpson.EPSON_Serial_Abrir_Porta(115200, 1)
        TBPESQ = New ADODB.Recordset
        TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient : TBPESQ.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' The coupon is opened only when the empresa table has at least one row, and only the
        ' first row's cnpj, name and address are used.
        If TBPESQ.RecordCount > 0 Then
            TBPESQ.MoveFirst()

            Dim vCnpj As String
            vCnpj = (TBPESQ.Fields("cnpj").Value)

            Dim vRazao_Social As String
            vRazao_Social = (TBPESQ.Fields("razao_social").Value)

            Dim vEndereco As String
            ' The address and building number are joined with a comma, e.g. "Rua A" and 100 give
            ' "Rua A,100".
            vEndereco = TBPESQ.Fields("endereco").Value & "," & TBPESQ.Fields("numero_predio").Value

            Dim vSub_Endereco As String
            vSub_Endereco = ""
            iREtorno = InterfaceEpson.EPSON_Fiscal_Abrir_Cupom(vCnpj, vRazao_Social, vEndereco, vSub_Endereco, 1)
        End If

        ' The shared accumulator is reset here so a previous sale's estimate does not carry over
        ' into this coupon.
        vValor_Aprox_Produto_Total = 0

        Dim iA As Integer
        ' Walks grid rows 0 to RowCount - 1; an empty grid skips the loop and the coupon then
        ' carries no items.
        For iA = 0 To frm_cad_caixa.dbg_itens.RowCount - 1
            ' From here to the end of the procedure, a failing statement is skipped and execution
            ' moves on, so one bad row does not stop the remaining rows, payment or closing.
            On Error Resume Next
            TBPESQ = New ADODB.Recordset
            ' Appending "" turns a null cell into an empty string, and the nested Replace doubles
            ' backslashes and single quotes so the id can sit inside the quoted SQL literal.
            TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient : TBPESQ.Open("Select * from produto where id_produto = '" & Replace(Replace(frm_cad_caixa.dbg_itens.Rows(iA).Cells(9).Value & "", "\", "\\"), "'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' Rows with no matching produto record are neither sold nor counted in the tax
            ' estimate.
            If TBPESQ.RecordCount > 0 Then
                TBPESQ.MoveFirst()
                TBPESQ1 = New ADODB.Recordset
                ' The NCM lookup uses the product's ncm field, escaped the same way as the product
                ' id.
                TBPESQ1.CursorLocation = ADODB.CursorLocationEnum.adUseClient : TBPESQ1.Open("Select * from tbl_ncm where ncm = '" & Replace(Replace(TBPESQ.Fields("ncm").Value & "", "\", "\\"), "'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                vValor_Aprox_Produto = 0

                ' The two percentage rates are added, e.g. federal 10 and state 18 give 28.
                vValor_Aprox_Produto = TBPESQ1.Fields("imposto_federal").Value + TBPESQ1.Fields("imposto_estadual").Value
                ' Applies the combined rate to cell 3 of the row: 50 with a rate of 28 gives 50 *
                ' 0.28 = 14.
                vValor_Aprox_Produto = CDbl(frm_cad_caixa.dbg_itens.Rows(iA).Cells(3).Value) * (vValor_Aprox_Produto / 100)

                Dim vAliquota As String
                vAliquota = frm_cad_caixa.dbg_itens.Rows(iA).Cells(9).Value

                Dim vDescricao_Item As String
                vDescricao_Item = frm_cad_caixa.dbg_itens.Rows(iA).Cells(1).Value

                Dim vCodigo_Item As String
                vCodigo_Item = frm_cad_caixa.dbg_itens.Rows(iA).Cells(0).Value

                Dim vNumero_Decimais_Quantidade As Integer
                vNumero_Decimais_Quantidade = 2

                Dim vUnidade_Medida As String
                ' The unit and the tax letter come from the product record, while the description,
                ' code and quantity come from the grid row.
                vUnidade_Medida = TBPESQ.Fields("um").Value

                Dim vQuantidade As String
                vQuantidade = frm_cad_caixa.dbg_itens.Rows(iA).Cells(2).Value

                Dim vDesconto As Integer
                vDesconto = 2

                Dim vCodigo_Tributacao As String
                vCodigo_Tributacao = TBPESQ.Fields("letra_aliquota").Value


                iREtorno = InterfaceEpson.EPSON_Fiscal_Vender_Item(vAliquota, vDescricao_Item, vCodigo_Item, vNumero_Decimais_Quantidade, vUnidade_Medida, vQuantidade, vDesconto, vCodigo_Tributacao, 1)
                ' The item's estimate is added only after the sell call, so it accumulates for
                ' every row that reached this block.
                vValor_Aprox_Produto_Total = vValor_Aprox_Produto_Total + vValor_Aprox_Produto
            End If
        Next
        Dim vSub_Total As String
        ' The subtotal buffer is pre-filled with 13 spaces before the call, and its contents are
        ' not read later in this method.
        vSub_Total = Space(13)
        iREtorno = InterfaceEpson.EPSON_Fiscal_Obter_SubTotal(vSub_Total)
        vPesquisa = ""
        ' The payment label is chosen by the last matching test, so credit card beats debit card,
        ' debit beats cheque, and cheque beats cash or ticket. For example, cash and credit card
        ' both above zero give "Cartão Credito". The text fields are converted to numbers for each
        ' comparison.
        If frm_cad_caixa.txt_valor_dinheiro.Text > 0 Or frm_cad_caixa.txt_valor_ticket.Text > 0 Then vPesquisa = "Dinheiro"
        If frm_cad_caixa.txt_valor_cheque.Text > 0 Then vPesquisa = "Cheque"
        If frm_cad_caixa.txt_valor_cartao_debito.Text > 0 Then vPesquisa = "Cartao Debito"
        If frm_cad_caixa.txt_valor_cartao_credito.Text > 0 Then vPesquisa = "Cartão Credito"
        ' A single payment is registered for the whole total text under the one chosen label, even
        ' when several payment fields hold values.
        iREtorno = InterfaceEpson.EPSON_Fiscal_Pagamento("1", frm_cad_caixa.txt_valor_total.Text, 2, vPesquisa, "")

        Dim vValor_Aprox_Produto_Total_Porcento As Double
        ' Turns the summed estimate into a share of the subtotal: 14 over a subtotal of 50 gives
        ' 0.28, and multiplying by 100 gives 28.
        vValor_Aprox_Produto_Total_Porcento = vValor_Aprox_Produto_Total / frm_cad_caixa.txt_valor_sub_total.Text
        vValor_Aprox_Produto_Total_Porcento = vValor_Aprox_Produto_Total_Porcento * 100
        Dim vMens1 As String
        Dim vMens2 As String
        Dim vMens3 As String
        ' The format yields two decimals, so 14 prints as "14.00" and 28 prints as "28.00" in the
        ' next line.
        vMens1 = "Valor aprox. produtos R$ " & Format(vValor_Aprox_Produto_Total, "##0.00")
        vMens2 = "Corresponde a " & Format(vValor_Aprox_Produto_Total_Porcento, "#0.00") & "% Fonte IBPT"
        vMens3 = "Lei 12.741/2012"
        ' Only the first three message lines are filled, and the other five are passed as empty
        ' strings.
        iREtorno = InterfaceEpson.EPSON_Fiscal_Imprimir_Mensagem(vMens1, vMens2, vMens3, "", "", "", "", "")

        ' Closing comes last, after the items, payment and message, which is the order this
        ' procedure keeps for the coupon.
        iREtorno = InterfaceEpson.EPSON_Fiscal_Fechar_Cupom(1, 0)
    End Sub
    ''' <summary>
    ''' Shows the name of the calling function and the printer's decoded state on the cashier form.
    ''' The iRetorno argument is replaced by the status query's result before it is tested, so the
    ''' success check reflects that query.
    ''' </summary>
    Public Sub atualizaRetorno(ByVal iRetorno As Integer, ByVal funcName As String)
        Dim pszStatusPrinter As String
        Dim pszStatusFiscal As String
        Dim pszStatusMsgExt As String
        Dim pszStatusMsg As String

        ' The status strings are pre-sized to 16, 16, 4 and 100 characters before they are passed
        ' to the status call.
        pszStatusPrinter = Space(16)
        pszStatusFiscal = Space(16)
        pszStatusMsgExt = Space(4)
        pszStatusMsg = Space(100)

        frm_cad_caixa.T1.Text = funcName

        iRetorno = InterfaceEpson.EPSON_Obter_Estado_ImpressoraEX(pszStatusPrinter, pszStatusFiscal, pszStatusMsgExt, pszStatusMsg)
        ' The message text is written to T4 whether or not the query succeeds.
        frm_cad_caixa.T4.Text = pszStatusMsg ' retorno

        ' On a nonzero result only T5 is set, and T2 and T3 keep whatever text they held before.
        If iRetorno <> 0 Then ' diferente de sucesso
            frm_cad_caixa.T5.Text = "ERRO"
        Else
            If iRetorno <> 0 Then
                frm_cad_caixa.T5.Text = "ERRO"
            Else
                frm_cad_caixa.T5.Text = "SUCESSO"
            End If

            'Analisando o pszStatusPrinter
            frm_cad_caixa.T2.Text = ""

            ' Mid is 1-based, and each single position is read as a flag where "1" means set.
            ' Positions 5, 13 and 14 are not examined.
            If Mid(pszStatusPrinter, 1, 1) = "1" Then
                frm_cad_caixa.T2.Text = frm_cad_caixa.T2.Text + "Impressora Offline - "
            Else
                frm_cad_caixa.T2.Text = frm_cad_caixa.T2.Text + "Impressora Online - "
            End If
            If Mid(pszStatusPrinter, 2, 1) = "1" Then frm_cad_caixa.T2.Text = frm_cad_caixa.T2.Text + "Erro de impressão - "
            If Mid(pszStatusPrinter, 3, 1) = "1" Then frm_cad_caixa.T2.Text = frm_cad_caixa.T2.Text + "Tampa superior aberta - "
            If Mid(pszStatusPrinter, 4, 1) = "1" Then
                frm_cad_caixa.T2.Text = frm_cad_caixa.T2.Text + "Gaveta = 1 - "
            Else
                frm_cad_caixa.T2.Text = frm_cad_caixa.T2.Text + "Gaveta = 0 - "
            End If

            ' Positions 6 and 7 are read together as a two-character code, e.g. "10" gives the
            ' authentication station, and any other value adds nothing.
            If Mid(pszStatusPrinter, 6, 2) = "00" Then
                frm_cad_caixa.T2.Text = frm_cad_caixa.T2.Text + "Estação recibo - "
            ElseIf Mid(pszStatusPrinter, 6, 2) = "01" Then
                frm_cad_caixa.T2.Text = frm_cad_caixa.T2.Text + "Estação cheque - "
            ElseIf Mid(pszStatusPrinter, 6, 2) = "10" Then
                frm_cad_caixa.T2.Text = frm_cad_caixa.T2.Text + "Estação Autenticação - "
            ElseIf Mid(pszStatusPrinter, 6, 2) = "11" Then
                frm_cad_caixa.T2.Text = frm_cad_caixa.T2.Text + "Leitura do MICR - "
            End If

            If Mid(pszStatusPrinter, 8, 1) = "1" Then frm_cad_caixa.T2.Text = frm_cad_caixa.T2.Text + "Aguardando retirada do papel - "
            If Mid(pszStatusPrinter, 9, 1) = "1" Then frm_cad_caixa.T2.Text = frm_cad_caixa.T2.Text + "Aguardando inserção do papel - "
            If Mid(pszStatusPrinter, 10, 1) = "1" Then frm_cad_caixa.T2.Text = frm_cad_caixa.T2.Text + "Sensor inferior da estação de cheque Acionado - "
            If Mid(pszStatusPrinter, 11, 1) = "1" Then frm_cad_caixa.T2.Text = frm_cad_caixa.T2.Text + "Sensor superior da estação do cheque Acionado - "
            If Mid(pszStatusPrinter, 12, 1) = "1" Then frm_cad_caixa.T2.Text = frm_cad_caixa.T2.Text + "Sensor de autenticação Acionado - "
            If Mid(pszStatusPrinter, 15, 1) = "1" Then frm_cad_caixa.T2.Text = frm_cad_caixa.T2.Text + "Sem papel - "
            If Mid(pszStatusPrinter, 16, 1) = "1" Then frm_cad_caixa.T2.Text = frm_cad_caixa.T2.Text + "Pouco papel - "

            'Analisando o pszStatusFiscal
            frm_cad_caixa.T3.Text = ""

            ' The first two fiscal characters select the mode, and "01" matches no branch and adds
            ' no text.
            If Mid(pszStatusFiscal, 1, 2) = "00" Then
                frm_cad_caixa.T3.Text = frm_cad_caixa.T3.Text + "Modo bloqueado - "
            ElseIf Mid(pszStatusFiscal, 1, 2) = "10" Then
                frm_cad_caixa.T3.Text = frm_cad_caixa.T3.Text + "Modo manufatura (Não-Fiscalizado) - "
            ElseIf Mid(pszStatusFiscal, 1, 2) = "11" Then
                frm_cad_caixa.T3.Text = frm_cad_caixa.T3.Text + "Modo Fiscalizado - "
            End If

            If Mid(pszStatusFiscal, 4, 1) = "1" Then
                frm_cad_caixa.T3.Text = frm_cad_caixa.T3.Text + "Modo de Intervenção Técnica - "
            Else
                frm_cad_caixa.T3.Text = frm_cad_caixa.T3.Text + "Modo de operação normal - "
            End If
            ' Positions 5 and 6 give the fiscal memory state, with all four two-bit combinations
            ' covered.
            If Mid(pszStatusFiscal, 5, 2) = "00" Then
                frm_cad_caixa.T3.Text = frm_cad_caixa.T3.Text + "Memória Fiscal em operação normal - "
            ElseIf Mid(pszStatusFiscal, 5, 2) = "01" Then
                frm_cad_caixa.T3.Text = frm_cad_caixa.T3.Text + "Memória Fiscal em esgotamento - "
            ElseIf Mid(pszStatusFiscal, 5, 2) = "10" Then
                frm_cad_caixa.T3.Text = frm_cad_caixa.T3.Text + "Memória Fiscal cheia - "
            ElseIf Mid(pszStatusFiscal, 5, 2) = "11" Then
                frm_cad_caixa.T3.Text = frm_cad_caixa.T3.Text + "Erro de leitura/escrita da Memória Fiscal - "
            End If

            If Mid(pszStatusFiscal, 9, 1) = "1" Then
                frm_cad_caixa.T3.Text = frm_cad_caixa.T3.Text + "Período de vendas aberto - "
            Else
                frm_cad_caixa.T3.Text = frm_cad_caixa.T3.Text + "Período de vendas fechado - "
            End If

            ' Positions 13 to 16 form a four-character document code, and codes not listed, such
            ' as "0101", add no text.
            If Mid(pszStatusFiscal, 13, 4) = "0000" Then
                frm_cad_caixa.T3.Text = frm_cad_caixa.T3.Text + "Documento fechado - "
            ElseIf Mid(pszStatusFiscal, 13, 4) = "0001" Then
                frm_cad_caixa.T3.Text = frm_cad_caixa.T3.Text + "Cupom Fiscal aberto - "
            ElseIf Mid(pszStatusFiscal, 13, 4) = "0010" Then
                frm_cad_caixa.T3.Text = frm_cad_caixa.T3.Text + "Comprovante de Crédito ou Débito - "
            ElseIf Mid(pszStatusFiscal, 13, 4) = "0011" Then
                frm_cad_caixa.T3.Text = frm_cad_caixa.T3.Text + "Estorno de Comprovante de Crédito ou Débito - "
            ElseIf Mid(pszStatusFiscal, 13, 4) = "0100" Then
                frm_cad_caixa.T3.Text = frm_cad_caixa.T3.Text + "Relatório Gerencial - "
            ElseIf Mid(pszStatusFiscal, 13, 4) = "1000" Then
                frm_cad_caixa.T3.Text = frm_cad_caixa.T3.Text + "Comprovante Não-Fiscal - "
            ElseIf Mid(pszStatusFiscal, 13, 4) = "1001" Then
                frm_cad_caixa.T3.Text = frm_cad_caixa.T3.Text + "Cheque ou autenticação - "
            End If

        End If

    End Sub


End Module
