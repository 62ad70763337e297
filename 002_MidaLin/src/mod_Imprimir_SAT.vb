Module mod_Imprimir_SAT
    '--------------Definir Objeto com Interop ------------------
    '--------------Para acessar o objeto já definido -------------
    Sub IMPRIMIR_SAT1()
        vARQUIVOCUPOM = ""
        TB2 = New ADODB.Recordset
        TB2.CursorLocation = ADODB.CursorLocationEnum.adUseClient 'adUseClient
        TB2.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        TB2.MoveFirst()
        vPROX_CUPOM = TB2.Fields("prox_cupom").Value
        ' PadLeft only adds zeros and never cuts. For example "42" becomes "000042" and the file
        ' name becomes "000042-CFe.xml", the name TELVARIX_INICIA_XML writes.
        vPROX_CUPOM = vPROX_CUPOM.PadLeft(6, "0"c)
        vARQUIVOCUPOM = vPROX_CUPOM & "-CFe.xml"
        ' The string plus 1 is worked out as a number, so "000042" stores 43 without zeros, and
        ' the padding is added again on the next read. The counter moves on before the receipt is
        ' built or sent, so a later failure still uses up the number.
        sql = "update empresa set prox_cupom = '" & (vPROX_CUPOM + 1) & "'"
        Conexao.Execute(sql)
        vCPF_SAT = ""
        ' If InputBox is cancelled it returns an empty string, and that empty value goes on as the
        ' buyer's CPF.
        vCPF_SAT = InputBox("Informe o cpf para o cupom fiscal", "Nota Fiscal Paulista?")
        Dim xml As TelmeTo.TELVARIX_GERAXML = New TelmeTo.TELVARIX_GERAXML()
        xml.TELVARIX_INICIA_XML("C:\LANLEVO\SAT\CaixaDeEntrada", "00000000000000", frm_cad_caixa.cmb_assinatura_digital.Text, "001", vPROX_CUPOM, "0.07")
        Call xml.TELVARIX_Emitente(TB2.Fields("cnpj").Value, TB2.Fields("razao_social").Value, TB2.Fields("nome_fantasia").Value, TB2.Fields("endereco").Value, TB2.Fields("numero_predio").Value, "", TB2.Fields("bairro").Value, TB2.Fields("cidade").Value, TB2.Fields("cep").Value, TB2.Fields("ie").Value, "", "", "S", "")
        TB2.Close()
        Call xml.TELVARIX_Destinatario(vCPF_SAT, "")
        Call xml.TELVARIX_Entrega("", "", "", "", "", "")
        ' Items are numbered from 1. Only rows found in produto take a number, so skipped rows
        ' leave no gap.
        vContador = 1
        ' Add item
        For i As Integer = 0 To frm_cad_caixa.dbg_itens.RowCount - 1
            TBPESQ = New ADODB.Recordset
            TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient 'adUseClient
            Dim cmdProduto As New ADODB.Command
            cmdProduto.ActiveConnection = Conexao
            cmdProduto.CommandText = "Select * from produto where id_produto = ?"
            cmdProduto.Parameters.Append(cmdProduto.CreateParameter("id_produto", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, "" & frm_cad_caixa.dbg_itens.Rows(i).Cells(9).Value))
            TBPESQ.Open(cmdProduto, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' A grid row whose id is not in produto is left out of the receipt.
            If TBPESQ.RecordCount > 0 Then
                TBPESQ.MoveFirst()
                ' This is reset for every item so the value of the previous item does not carry
                ' over. If there is no tbl_ncm row it stays 0.
                vVALOR_APROX_PRODUTO = 0
                TBPESQ1 = New ADODB.Recordset
                TBPESQ1.CursorLocation = ADODB.CursorLocationEnum.adUseClient 'adUseClient
                Dim cmdNcm As New ADODB.Command
                cmdNcm.ActiveConnection = Conexao
                cmdNcm.CommandText = "Select * from tbl_ncm where ncm = ?"
                cmdNcm.Parameters.Append(cmdNcm.CreateParameter("ncm", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, "" & TBPESQ.Fields("ncm").Value))
                TBPESQ1.Open(cmdNcm, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TBPESQ1.RecordCount > 0 Then
                    TBPESQ1.MoveFirst()
                    ' The rate is the federal and state percentages added together, for example
                    ' 13,45 plus 18 gives 31,45.
                    vVALOR_APROX_PRODUTO = TBPESQ1.Fields("imposto_federal").Value + TBPESQ1.Fields("imposto_estadual").Value
                    vVALOR_APROX_PRODUTO = CDbl(frm_cad_caixa.dbg_itens.Rows(i).Cells(0).Value) * CDbl(frm_cad_caixa.dbg_itens.Rows(i).Cells(2).Value) * (vVALOR_APROX_PRODUTO / 100)
                End If
                TBPESQ1.Close()

                Call xml.TELVARIX_Produto(vContador, frm_cad_caixa.dbg_itens.Rows(i).Cells(9).Value, "",
                                      frm_cad_caixa.dbg_itens.Rows(i).Cells(1).Value, TBPESQ.Fields("ncm").Value, TBPESQ.Fields("id_cfop").Value,
                                      TBPESQ.Fields("UM").Value, frm_cad_caixa.dbg_itens.Rows(i).Cells(0).Value, frm_cad_caixa.dbg_itens.Rows(i).Cells(2).Value,
                                      frm_cad_caixa.dbg_itens.Rows(i).Cells(3).Value, "", "", "", "", "", "")
                Call xml.TELVARIX_Produto_ICMS(TBPESQ.Fields("id_origem_icms").Value, TBPESQ.Fields("id_st").Value, TBPESQ.Fields("aliq_icms").Value, vVALOR_APROX_PRODUTO)
                Call xml.TELVARIX_Produto_PIS("49", "", "", "", "", "")
                Call xml.TELVARIX_Produto_COFINS("49", "", "", "", "", "")
                Call xml.TELVARIX_Produto_Fecha_imposto()
                Call xml.TELVARIX_Produto_Fecha()
                vContador = CStr(CInt(vContador) + 1)
            End If
            TBPESQ.Close()
        Next

        Call xml.TELVARIX_Total("")
        Call xml.TELVARIX_Pagamento_Abre()
        ' Each box is checked against the exact text "0,00". Any other text, even an empty one, is
        ' sent as a payment, with its CF-e code: cash 1, cheque 2, debit card 4, credit card 3 and
        ' ticket 11 (vale refeição, as the cashier's SAT receipt sends it).
        If Not frm_cad_caixa.txt_valor_dinheiro.Text = "0,00" Then
            Call xml.TELVARIX_Pagamento(1, frm_cad_caixa.txt_valor_dinheiro.Text, "", "0")
        End If
        If Not frm_cad_caixa.txt_valor_cheque.Text = "0,00" Then
            Call xml.TELVARIX_Pagamento(2, frm_cad_caixa.txt_valor_cheque.Text, "", "0")
        End If
        If Not frm_cad_caixa.txt_valor_cartao_debito.Text = "0,00" Then
            Call xml.TELVARIX_Pagamento(4, frm_cad_caixa.txt_valor_cartao_debito.Text, "", "0")
        End If
        If Not frm_cad_caixa.txt_valor_cartao_credito.Text = "0,00" Then
            Call xml.TELVARIX_Pagamento(3, frm_cad_caixa.txt_valor_cartao_credito.Text, "", "0")
        End If
        If Not frm_cad_caixa.txt_valor_ticket.Text = "0,00" Then
            Call xml.TELVARIX_Pagamento(11, frm_cad_caixa.txt_valor_ticket.Text, "", "0")
        End If
        Call xml.TELVARIX_Pagamento_Fecha()
        Call xml.TELVARIX_FECHA_XML()
        Dim dev As TelmeTo.SalesDataSender = New TelmeTo.SalesDataSender()
        ' The file is looked up by vARQUIVOCUPOM in the folder given to TELVARIX_INICIA_XML, built
        ' from the same number passed to it. Both must stay in step.
        dev.EnviarDadosVenda(frm_cad_caixa.CMB_IMPFISCALCODIGOATIVACAO.Text, "C:\LANLEVO\SAT\CaixaDeEntrada\" & vARQUIVOCUPOM, "C:\LANLEVO\SAT\Aprovados\", 2, "C:\LANLEVO\SAT\Aprovados\", "")
        MsgBox(dev.RETORNO.Retorno)
        Dim imp As WELDERIO.TELVARIX_IMPRESSAO = New WELDERIO.TELVARIX_IMPRESSAO()
        ' Nome do Arquivo, String de Configuração, Nome da Fonte, Porta da Impressora, Tipo da Impressora, Utiliza ESC/POS ESTENDIDO, Modelo(caso use o estendido)
        imp.ImprimeXML("C:\LANLEVO\SAT\CaixaDeEntrada\" & vARQUIVOCUPOM, "", "", "COM5", 0, False, "", 7, 115200)
    End Sub

End Module
