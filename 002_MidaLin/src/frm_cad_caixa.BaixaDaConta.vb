' Settles a table or delivery bill at the cash register and records every effect of that payment.
' Rotina_BT_Fechar_Mesa runs a single pass in a fixed order. It checks the amounts, posts any
' on-account part to receivables and prints receipts. It then copies the unpaid temporary items
' into comanda_b as paid, lowers stock and writes kardex rows. After that it settles delivery and
' cashback records, marks the temporary items as handled, and writes the caixa and comanda_a rows
' under the shared number vProxima_Comanda. Every SQL statement goes through the two helpers at
' the end, which bind values by position to the ? markers. State such as TB, Conexao and the v*
' variables is shared with the rest of the form.
Imports System.Data.SqlClient
Imports System.IO.Ports
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Partial Public Class frm_cad_caixa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the amount text boxes as numbers through late-bound comparison, so every box is
    ''' expected to hold a number written with a comma as the decimal separator. Control flow and
    ''' the records written depend on form-wide flags such as vImprimir_Ficha_Resumo, vUsa_Welriza
    ''' and vEntregador_No_Caixa.
    ''' </summary>
    Private Sub Rotina_BT_Fechar_Mesa()

        '' VERIFICAR TAXA DE CONSUMACAO
        If wTaxa_Consumacao > 0 Then
            ' When a consumption fee applies and the partial payment already covers sub total plus
            ' service, the amounts are set to a 0,01 placeholder with falta at zero. That lets the
            ' validation gate below pass through its "total > 0 and falta <= 0" branch. For
            ' example, with a partial payment of 50 against 40 + 4, 50 > 44 triggers it. The gate
            ' evaluates as (comanda set And total > 0 And falta <= 0) Or total = 0, because And
            ' binds tighter than Or.
            If txt_valor_pagamento_parcial.Text > CDbl(txt_valor_sub_total.Text) + CDbl(txt_valor_garcom.Text) Then
                txt_valor_total.Text = "0,01"
                txt_valor_dinheiro.Text = "0,01"
                txt_valor_cheque.Text = "0,00"
                txt_valor_cartao_debito.Text = "0,00"
                txt_valor_cartao_credito.Text = "0,00"
                txt_valor_ticket.Text = "0,00"
                txt_valor_app_delivery.Text = "0,00"
                txt_valor_assina.Text = "0,00"
                txt_valor_falta.Text = "0,00"
            End If
        End If
        '''''''''''''' fim 

        If txt_comanda.Text <> "" And txt_valor_total.Text > 0 And txt_valor_falta.Text <= 0 Or txt_valor_total.Text = 0 Then

            ''''''''''''''''' LIBERAR SE FOR SOMENTE TAXA DE CONSUMACAO
            If wTaxa_Consumacao > 0 Then
                ' Same test as above, now past the gate. The placeholder is replaced by zeros, so
                ' the caixa row written later records a zero total for a bill the partial payment
                ' already covered.
                If txt_valor_pagamento_parcial.Text > CDbl(txt_valor_sub_total.Text) + CDbl(txt_valor_garcom.Text) Then
                    txt_valor_total.Text = "0,00"
                    txt_valor_dinheiro.Text = "0,00"
                    txt_valor_cheque.Text = "0,00"
                    txt_valor_cartao_debito.Text = "0,00"
                    txt_valor_cartao_credito.Text = "0,00"
                    txt_valor_ticket.Text = "0,00"
                    txt_valor_app_delivery.Text = "0,00"
                    txt_valor_assina.Text = "0,00"
                    txt_valor_falta.Text = "0,00"
                End If
            End If
            '''''''''''''' fim

            If txt_valor_falta.Text > 0 Then
                ' Reached only when the gate passed through its "total = 0" branch while something
                ' is still owed, because the other branch requires falta <= 0.
                MsgBox("Informe como esta sendo feito o pagamento.", vbOKOnly + vbInformation, "Informação.")
                txt_valor_dinheiro.Focus()
            Else

                ' An on-account (assina) amount needs a chosen customer, since it becomes a
                ' receivable row for that customer. Exit Sub leaves before anything is written.
                If vPesquisa_Cliente_Fiado = "" And txt_valor_assina.Text > 0 Then

                    MsgBox("Obrigatório informar o código do cliente na qual será lançado no contas à receber.", vbOKOnly + vbInformation, "Informação.")
                    txt_valor_assina.Focus()
                    Exit Sub

                End If

                If txt_valor_assina.Text > 0 And vPesquisa_Cliente_Fiado <> "" Then

                    ' Reads the next receivable number from the single empresa row and then stores
                    ' it plus one. Each on-account close therefore uses a new title number.
                    TB2 = New ADODB.Recordset
                    TB2.CursorLocation = ADODB.CursorLocationEnum.adUseClient

                    TB2.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                    TB2.MoveFirst()

                    vProx_CTREC = TB2.Fields("prox_ctrec").Value

                    ' Example: a stored 42 becomes "000000042" for this title. The update below
                    ' passes "000000042" + 1, which late binding turns into 43, so the counter is
                    ' saved unpadded.
                    vProx_CTREC = vProx_CTREC.PadLeft(9, "0"c)

                    sql = "update empresa set prox_ctrec = ?"

                    Executar_Comando_Parametros(Conexao, sql, vProx_CTREC + 1)

                    TB2 = New ADODB.Recordset
                    TB2.CursorLocation = ADODB.CursorLocationEnum.adUseClient

                    ' Loads the customer's name and phone into shared variables. The name is
                    ' written into the receivable row below.
                    TB2.Open(Criar_Comando_Parametros(Conexao, "Select * from cliente where id_cliente = ?", vPesquisa_Cliente_Fiado), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                    TB2.MoveFirst()

                    vNome_Cliente_Fiado = TB2.Fields("razao_social").Value

                    vTelefone_Cliente_Fiado = TB2.Fields("telefone_1").Value

                    ' Parcela is fixed at '999'. Principal and total both take the assina amount
                    ' with its comma turned into a dot. Due date and posting date are both the
                    ' screen date, formatted yyyy-MM-dd.
                    sql = "insert into contas_Receber (id_titulo,id_parcela,id_cliente,razao_social,valor_principal,valor_juros,valor_multa,valor_desconto,valor_total, data_vencimento,observacao,data_lancamento,status,id_comanda) values (?, '999', ?, ?, ?,'0','0', '0', ?, ?, 'Lançado pelo ASSINA do caixa. ', ?,'Aberto', ?)"

                    Executar_Comando_Parametros(Conexao, sql, vProx_CTREC, vPesquisa_Cliente_Fiado, vNome_Cliente_Fiado, Replace(txt_valor_assina.Text, ",", "."), Replace(txt_valor_assina.Text, ",", "."), Format(lbl_data.Value, "yyyy-MM-dd"), Format(lbl_data.Value, "yyyy-MM-dd"), txt_id_ncomanda.Text)

                    Dim wControle_Imp As Double = 1

                    ' Prints vQTde_Vias_Assina copies of the on-account slip. A value of zero or
                    ' less prints none.
                    While wControle_Imp <= vQTde_Vias_Assina

                        Imprimir_Via_Do_Fiado()

                        wControle_Imp = wControle_Imp + 1

                    End While

                    ' Cleared so the next bill does not post to this customer again without a new
                    ' selection.
                    vPesquisa_Cliente_Fiado = ""
                    vNome_Cliente_Fiado = ""
                    vTelefone_Cliente_Fiado = ""

                Else

                    ' The customer-copy prompt is offered only when no on-account amount was
                    ' posted with a customer.
                    If wPerguntar_Imprimir_Via_Cliente = "Sim" Then

                        vPesquisa = MsgBox("Deseja imprimir via do cliente?", vbQuestion + vbYesNo, "Nova impressão.")

                        If vPesquisa = vbYes Then

                            ' The name and CNPJ are cleared before prompting, so a cancelled
                            ' InputBox leaves them empty instead of keeping the previous bill's
                            ' values.
                            If vDados_Cliente_Conta = "Sim" Then
                                vNomeDoCliente = ""
                                vCNPJdoCliente = ""
                                vNomeDoCliente = InputBox("Informe o nome do cliente para ser impresso no fechamento.", "Informe o nome")
                                vCNPJdoCliente = InputBox("Informe o CNPJ do cliente para ser impresso no fechamento.", "Informe o CNPJ")
                            End If

                            Imprimir_Via_Do_Cliente()

                        End If

                    End If

                End If


                If vImprimir_Ficha_Resumo = "Sim" Then

                    vPesquisa = MsgBox("Imprimir fichas de consumo?", vbQuestion + vbYesNo, "Ficha de consumo.")

                    If vPesquisa = vbYes Then

                        Dim wControle_For As Integer

                        ' Prints one consumption ticket per unit of each grid row. Cell 0 holds
                        ' the quantity, cell 1 the product and cell 11 the note. A quantity of 3
                        ' prints three tickets, and 2.5 prints two, because the loop runs while
                        ' the counter is at most the quantity.
                        For wControle_For = 0 To dbg_itens.RowCount - 1

                            vQtde_Ficha_Consumo = 1

                            If CDbl(dbg_itens.Rows(wControle_For).Cells(0).Value) > 0 Then

                                While vQtde_Ficha_Consumo <= CDbl(dbg_itens.Rows(wControle_For).Cells(0).Value)

                                    vProduto_Ficha_Consumo = dbg_itens.Rows(wControle_For).Cells(1).Value

                                    If dbg_itens.Rows(wControle_For).Cells(11).Value <> "" Then
                                        vProduto_Ficha_Consumo_Observacao = dbg_itens.Rows(wControle_For).Cells(11).Value
                                    Else
                                        vProduto_Ficha_Consumo_Observacao = ""
                                    End If

                                    ' The paper-width setting picks which of the two print
                                    ' documents is created and printed.
                                    If vTamanho_Bobina = "58mm" Then

                                        ImpFichaConsumo58mm = New System.Drawing.Printing.PrintDocument
                                        ImpFichaConsumo58mm.Print()
                                        vQtde_Ficha_Consumo = vQtde_Ficha_Consumo + 1

                                    Else

                                        ImpFichaConsumo = New System.Drawing.Printing.PrintDocument
                                        ImpFichaConsumo.Print()
                                        vQtde_Ficha_Consumo = vQtde_Ficha_Consumo + 1

                                    End If

                                End While

                                vQtde_Ficha_Consumo = 1

                            End If

                        Next

                    End If

                End If

                If vVerificar_Qtde_Pessoa = "Sim" Then

                    ' A blank answer counts as one person. Any other text is kept as typed and
                    ' later stored in caixa.qtde_pessoa.
                    vQtde_Pessoas_Na_Mesa = InputBox("Informe a quantidade de pessoas que haviam na mesa. Caso não seja informado, será considerado como apenas uma pessoa na mesa.", "Informe")
                    If vQtde_Pessoas_Na_Mesa = "" Then
                        vQtde_Pessoas_Na_Mesa = 1
                    End If
                Else
                    vQtde_Pessoas_Na_Mesa = 1
                End If

                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

                ' Reads the table's order number, opening time, opening date and pickup flag.
                ' Under On Error Resume Next, a field that fails to read leaves its shared
                ' variable holding the previous value.
                TB.Open(Criar_Comando_Parametros(Conexao, "Select * from mesa where id_mesa = ?", txt_comanda.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                If TB.RecordCount > 0 Then

                    On Error Resume Next

                    vCODIGOCOMANDA = TB.Fields("id_comanda").Value

                    vHora_Abertura = TB.Fields("hora_mesa_inicial").Value

                    vData_Abertura = TB.Fields("data_abertura").Value

                    vCLIENTERETIROU = TB.Fields("retira").Value

                    On Error GoTo 0

                End If

                ' Writes the customer credit that other form code prepared in wCredito_Novo for
                ' wCodigo_Cliente. The four values are then reset so the next close does not apply
                ' them again.
                Executar_Comando_Parametros(Conexao, "update cliente set valor_credito = ? where id_cliente = ?", Replace(wCredito_Novo, ",", "."), wCodigo_Cliente)

                wCodigo_Cliente = ""
                wCredito_Atual = 0
                wCredito_Acrescentar = 0
                wCredito_Novo = 0

                Executar_Comando_Parametros(Conexao, "update mesa set cdb = 'Sim' where id_mesa = ?", txt_comanda.Text)

                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

                ' Counts the unpaid temporary items for this reference before they are copied and
                ' flagged below.
                TB.Open(Criar_Comando_Parametros(Conexao, "Select * from comanda_b_temp where id_referencia = ? and pago = 'Nao'", txt_comanda.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                Dim wQtde_rel As Integer

                wQtde_rel = TB.RecordCount

                Dim wGrid As Integer

                wGrid = dbg_itens.RowCount - 1

                ' The table is freed (closed, with its fields and fee reset) only when the unpaid
                ' item count equals the grid row count minus one. Example: 5 grid rows and 4
                ' unpaid items close the table. Any other count leaves it open, as when
                ' txt_comanda1 limits this payment to part of the items.
                If wGrid = wQtde_rel Then

                    sql = "update mesa set mesa_aberta = 'Nao', hora_mesa_final = ?, garcom_fechou = ?, pedido_fechamento = '',nome_cliente = '', id_comanda = '', retira = 'Nao', observacao = '', taxa_consumacao = '0', ref_02 = '', pagamento_parcial = '0' where id_mesa = ?"

                    Executar_Comando_Parametros(Conexao, sql, lbl_hora.Text, txt_usuario.Text, txt_comanda.Text)

                End If

                ' Clears the unpaid comanda_b rows for this reference (or only for this table when
                ' txt_comanda1 is set). The loop below then inserts a fresh paid copy of each
                ' temporary item, so earlier unpaid copies are not left behind.
                Executar_Comando_Parametros(Conexao, "delete from comanda_temp where id_referencia = ?", txt_comanda.Text)

                If txt_comanda1.Text = "" Then
                    Executar_Comando_Parametros(Conexao, "delete from comanda_b where id_referencia = ? and pago = 'Nao'", txt_comanda.Text)
                Else
                    Executar_Comando_Parametros(Conexao, "delete from comanda_b where id_referencia = ? and id_mesa = ? and pago = 'Nao'", txt_comanda.Text, txt_comanda1.Text)
                End If

                TBComanda = New ADODB.Recordset
                TBComanda.CursorLocation = ADODB.CursorLocationEnum.adUseClient

                If txt_comanda1.Text = "" Then
                    ' The selection here uses the same reference and table filter as the delete
                    ' above, so exactly the deleted scope is copied again.
                    TBComanda.Open(Criar_Comando_Parametros(Conexao, "Select * from comanda_b_temp where id_referencia = ? and pago = 'Nao'", txt_comanda.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                Else
                    TBComanda.Open(Criar_Comando_Parametros(Conexao, "Select * from comanda_b_temp where id_referencia = ? and id_mesa = ? and pago = 'Nao'", txt_comanda.Text, txt_comanda1.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                End If

                '' LANÇAR OS DADOS DA COMANDA NA TABELA COMANDA_B, SÒ DEPOIS IR PRO MOVIMENTO DE CAIXA E BAIXAR ESTOQUE

                If TBComanda.RecordCount > 0 Then

                    While TBComanda.EOF = False

                        ' Each temporary item becomes a paid comanda_b row tagged with this caixa
                        ' id, shift and the new order number vProxima_Comanda, which also keys the
                        ' comanda_a row inserted later. Decimal commas are turned into dots
                        ' because the helper sends every value as text.
                        Executar_Comando_Parametros(Conexao, "insert into comanda_b (id_referencia,id_usuario,quantidade,id_produto,observacao,data_emissao,pago,impresso,valor_unitario,valor_total,baixa_estoque, um,id_caixa,descricao_produto,id_comanda,codigo_barras,porta_saida,pedido_app,id_mesa,horario_lcto,cliente_retira,id_familia,turno,imp_compl,id_fornecedor,razao_social, taxa_servico,viagem) values (?, ?, ?, ?, ?, ?, 'Sim', ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, '', ?, ?, ?, ?, ?, ?, ?, ?, 'Nao')", txt_comanda.Text, TBComanda.Fields("id_usuario").Value, Replace(TBComanda.Fields("quantidade").Value, ",", "."), TBComanda.Fields("id_produto").Value, TBComanda.Fields("observacao").Value, Format(lbl_data.Value, "yyyy/MM/dd"), TBComanda.Fields("impresso").Value, Replace(TBComanda.Fields("valor_unitario").Value, ",", "."), Replace(TBComanda.Fields("valor_total").Value, ",", "."), TBComanda.Fields("baixa_estoque").Value, TBComanda.Fields("um").Value, lbl_prox_caixa.Text, TBComanda.Fields("descricao_produto").Value, vProxima_Comanda, TBComanda.Fields("codigo_barras").Value, TBComanda.Fields("porta_saida").Value, TBComanda.Fields("pedido_app").Value, TBComanda.Fields("horario_lcto").Value, TBComanda.Fields("cliente_retira").Value, TBComanda.Fields("id_familia").Value, cmb_turno.Text, TBComanda.Fields("imp_compl").Value, TBComanda.Fields("id_fornecedor").Value, TBComanda.Fields("razao_social").Value, Replace(TBComanda.Fields("taxa_servico").Value, ",", "."))

                        sql = "update comanda_b set pago = 'Sim', id_caixa = '" & lbl_prox_caixa.Text & "', id_comanda = '" & vProxima_Comanda & "',turno = '" & cmb_turno.Text & "', viagem = 'Nao'  where id_referencia = '" & txt_comanda.Text & "' and pago = 'Nao'"

                        TBComanda.MoveNext()

                    End While

                End If

                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

                ' Stock is lowered only for temporary items whose baixa_estoque is still 'Nao'.
                ' Those items are flagged 'Sim' after this loop, so a later close does not lower
                ' stock for them again.
                If txt_comanda.Text <> "" And txt_comanda1.Text = "" Then

                    TB.Open(Criar_Comando_Parametros(Conexao, "Select * from comanda_b_temp where id_referencia = ? and baixa_estoque = 'Nao'", txt_comanda.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                Else

                    TB.Open(Criar_Comando_Parametros(Conexao, "Select * from comanda_b_temp where id_referencia = ? and id_mesa = ? and  baixa_estoque = 'Nao'", txt_comanda.Text, txt_comanda1.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                End If

                '' BAIXAR ESTOQUE

                If TB.RecordCount > 0 Then

                    TB.MoveFirst()

                    While TB.EOF = False

                        TBProd = New ADODB.Recordset
                        TBProd.CursorLocation = ADODB.CursorLocationEnum.adUseClient

                        TBProd.Open(Criar_Comando_Parametros(Conexao, "Select * from produto where id_produto = ?", TB.Fields("id_produto").Value), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                        If TBProd.RecordCount > 0 Then

                            TBProd.MoveFirst()

                            vCodigo_Produto_Composicao = TB.Fields("id_produto").Value

                            Dim wEstoque As Double

                            wEstoque = TBProd.Fields("quantidade_estoque").Value

                            sql = "update produto set quantidade_estoque = ? where id_produto = ?"

                            ' Writes the stock read above minus the sold quantity. For example, a
                            ' stock of 20 with 3 sold stores 17.
                            Executar_Comando_Parametros(Conexao, sql, Replace(wEstoque - CDbl(TB.Fields("quantidade").Value), ",", "."), TB.Fields("id_produto").Value)

                        End If

                        ' Exit ('S') kardex row. TBProd still holds the value read before the
                        ' update, so with the example above the previous stock is 20 and the new
                        ' stock is 17.
                        Executar_Comando_Parametros(Conexao, "insert into kardex (data,id_produto,descricao_produto,um,quantidade,valor_unitario,valor_total,estoque_anterior,estoque_atual,tipo_movimento,id_fornecedor,nome_fornecedor, id_cliente) values (?, ?, ?, ?, ?, ?, ?, ?, ?, 'S', '', '', ?)", Format(lbl_data.Value, "yyyy/MM/dd"), TB.Fields("id_produto").Value, TB.Fields("descricao_produto").Value, TB.Fields("um").Value, Replace(TB.Fields("quantidade").Value, ",", "."), Replace(TB.Fields("valor_unitario").Value, ",", "."), Replace(CDbl(TB.Fields("quantidade").Value) * CDbl(TB.Fields("valor_unitario").Value), ",", "."), Replace(TBProd.Fields("quantidade_estoque").Value, ",", "."), Replace(CDbl(TBProd.Fields("quantidade_estoque").Value) - CDbl(TB.Fields("quantidade").Value), ",", "."), txt_comanda.Text)

                        TBPESQ = New ADODB.Recordset
                        TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient

                        ' For a product built from components, each component's stock is lowered
                        ' by its per-unit quantity times the quantity sold. Example: 2 sold at 0.5
                        ' each removes 1.0.
                        TBPESQ.Open(Criar_Comando_Parametros(Conexao, "Select * from composicao_produto where id_produto = ?", TB.Fields("id_produto").Value), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)

                        If TBPESQ.RecordCount > 0 Then

                            TBPESQ.MoveFirst()

                            While TBPESQ.EOF = False

                                sql = "update produto set quantidade_estoque = quantidade_estoque - ? where id_produto = ?"

                                Executar_Comando_Parametros(Conexao, sql, Replace(CDbl(TBPESQ.Fields("quantidade").Value) * CDbl(TB.Fields("quantidade").Value), ",", "."), TBPESQ.Fields("id_produto_comp").Value)

                                Dim vCodigo_Produto As String

                                vCodigo_Produto = TBPESQ.Fields("id_produto_comp").Value

                                TBProdCom = New ADODB.Recordset
                                TBProdCom.CursorLocation = ADODB.CursorLocationEnum.adUseClient

                                TBProdCom.Open(Criar_Comando_Parametros(Conexao, "Select * from produto where id_produto = ?", vCodigo_Produto), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                                If TBProdCom.RecordCount > 0 Then

                                    TBProdCom.MoveFirst()

                                    Dim wDescricao As String
                                    Dim wIDPROD As String
                                    Dim wUm As String
                                    Dim wQuantidade As Double
                                    Dim wValor_unitario As Double
                                    Dim wValor_Total As Double
                                    Dim wNovo_Estoque As Double
                                    Dim wEstoque_Anterior As Double

                                    wIDPROD = TBProdCom.Fields("id_produto").Value
                                    wDescricao = TBProdCom.Fields("descricao").Value
                                    wUm = TBProdCom.Fields("um").Value
                                    ' Component movement: quantity is the sold quantity times the
                                    ' per-unit quantity. The unit value is the component's sale
                                    ' price, and the total is the sold item's quantity times its
                                    ' own unit price.
                                    wQuantidade = CDbl(TB.Fields("quantidade").Value * TBPESQ.Fields("quantidade").Value)
                                    wValor_unitario = TBProdCom.Fields("valor_venda").Value
                                    wValor_Total = CDbl(TB.Fields("quantidade").Value) * CDbl(TB.Fields("valor_unitario").Value)
                                    ' The component row is read after the SQL decrement, so adding
                                    ' the quantity back gives the stock before this sale. Example:
                                    ' 10 before, 1.0 removed, read as 9, so wNovo_Estoque = 10 and
                                    ' wEstoque_Anterior = 9.
                                    wNovo_Estoque = CDbl(TBProdCom.Fields("quantidade_estoque").Value) + wQuantidade
                                    wEstoque_Anterior = TBProdCom.Fields("quantidade_estoque").Value

                                    ' The two stock values go into estoque_anterior and
                                    ' estoque_atual in this order, so the 'C' row from the example
                                    ' records 10 before and 9 after.
                                    Executar_Comando_Parametros(Conexao, "insert into kardex (data,id_produto,descricao_produto,um,quantidade,valor_unitario,valor_total,estoque_anterior,estoque_atual,tipo_movimento,id_fornecedor,nome_fornecedor, id_cliente) values (?, ?, ?, ?, ?, ?, ?, ?, ?, 'C', '', '', ?)", Format(lbl_data.Value, "yyyy/MM/dd"), wIDPROD, wDescricao, wUm, Replace(wQuantidade, ",", "."), Replace(wValor_unitario, ",", "."), Replace(wValor_Total, ",", "."), Replace(wNovo_Estoque, ",", "."), Replace(wEstoque_Anterior, ",", "."), txt_comanda.Text)

                                End If

                                TBPESQ.MoveNext()

                            End While

                        End If

                        TB.MoveNext()

                    End While

                End If

                Dim vTipo As String

                ' Picks the first payment type with a non-zero amount, in this fixed order: cash,
                ' cheque, debit, credit, ticket, app, on-account. Example: cash 0, debit 30,
                ' credit 20 gives "DE". If all are zero, vTipo stays Nothing and is sent as an
                ' empty string.
                If txt_valor_dinheiro.Text > 0 Then
                    vTipo = "DI"
                Else
                    If txt_valor_cheque.Text > 0 Then
                        vTipo = "CH"
                    Else
                        If txt_valor_cartao_debito.Text > 0 Then
                            vTipo = "DE"
                        Else
                            If txt_valor_cartao_credito.Text > 0 Then
                                vTipo = "CR"
                            Else
                                If txt_valor_ticket.Text > 0 Then
                                    vTipo = "TI"
                                Else
                                    If txt_valor_app_delivery.Text > 0 Then
                                        vTipo = "AP"
                                    Else
                                        If txt_valor_assina.Text > 0 Then
                                            vTipo = "AS"
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

                If vEntregador_No_Caixa = "Sim" Then

                    ' For delivery bills, txt_comanda holds the customer phone, which matches
                    ' delivery.telefone. Only unpaid delivery rows are settled, together with the
                    ' fee, total, payment type and courier.
                    Executar_Comando_Parametros(Conexao, "update delivery set pago = 'Sim', status_acompanhamento = 'Entregue', status_retirada = 'F', forma_pgto = ?, data_entrega = ?, valor_taxa = ?, valor = ?, id_usuario_motoboy = ? where telefone = ? and pago = 'Nao'", vTipo, Format(Now(), "yyyy/MM/dd"), Replace(txt_valor_garcom.Text, ",", "."), Replace(txt_valor_total.Text, ",", "."), lbl_cod_entregador.Text, txt_comanda.Text)

                    lbl_cod_entregador.Text = ""
                    cmb_entregador.Text = ""

                Else

                    If vBaixaDelivery = "Sim" Then
                        ' Here a reference longer than four characters is treated as a delivery
                        ' phone. Shorter ones are table numbers, the same split used for the fee
                        ' and the last-consumption update below.
                        If Len(txt_comanda.Text) > 4 Then
                            Executar_Comando_Parametros(Conexao, "update delivery set pago = 'Sim', status_acompanhamento = 'Entregue', data_entrega = ?, valor_taxa = ?, valor = ?, status_retirada = 'F' where telefone = ? and pago = 'Nao'", Format(Now(), "yyyy/MM/dd"), Replace(txt_valor_garcom.Text, ",", "."), Replace(txt_valor_total.Text, ",", "."), txt_comanda.Text)
                            lbl_cod_entregador.Text = ""
                            cmb_entregador.Text = ""

                        End If
                    End If
                End If

                If vUsa_Welriza = "Sim" Then

                    ' Every error in this block is skipped until On Error GoTo 0. A failed
                    ' connection or query therefore does not stop the bill from closing, and the
                    ' remaining steps run with whatever values were set.
                    On Error Resume Next

                    Conectar_ao_Welriza()

                    vOrigemWelriza = ""

                    TBK = New ADODB.Recordset
                    TBK.CursorLocation = ADODB.CursorLocationEnum.adUseClient

                    TBK.Open(Criar_Comando_Parametros(ConexaoK, "select * from delivery_a where chave_unica = ?", vChave_Unica), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                    If TBK.RecordCount > 0 Then
                        TBK.MoveFirst()
                        vOrigemWelriza = TBK.Fields("origem_pedido").Value
                    End If

                    ' The order with vChave_Unica is marked status '5' and pedido_baixado,
                    ' whatever its origin. Only the origin tested next earns cashback.
                    Executar_Comando_Parametros(ConexaoK, "update delivery_a set status_pedido = '5', pedido_baixado = 'Sim' where chave_unica = ?", vChave_Unica)

                    If vOrigemWelriza = "welriza" Then

                        Dim wCliente_KK As String

                        ' Formats the phone reference to match telefone_cliente. Example:
                        ' "11912345678" becomes "(11) 91234-5678".
                        wCliente_KK = "(" & Mid(txt_comanda.Text, 1, 2) & ") " & Mid(txt_comanda.Text, 3, 5) & "-" & Mid(txt_comanda.Text, 8, 4)

                        '' VERIFICAR CASHBACK DO CLIENTE

                        Dim wCreditos As Double
                        Dim wCredito_Pedido As Double
                        Dim wCreditos_acumulados As Double
                        Dim wCredito_Acumulado_Total As Double

                        TB = New ADODB.Recordset
                        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

                        TB.Open(Criar_Comando_Parametros(ConexaoK, "Select * from cliente where telefone_cliente = ?", wCliente_KK), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                        If TB.RecordCount > 0 Then

                            wCreditos_acumulados = TB.Fields("meus_creditos").Value

                            ' A customer with earlier accumulated credit earns 1% of the sub
                            ' total, and one without earns 6% and loses the first-order flag.
                            ' Example: a sub total of 80 gives 0.80 or 4.80.
                            If TB.Fields("credito_acumulado").Value > 0 Then
                                wCreditos = txt_valor_sub_total.Text * 0.01
                                wCredito_Pedido = txt_valor_sub_total.Text * 0.01
                            Else
                                wCreditos = txt_valor_sub_total.Text * 0.06
                                wCredito_Pedido = txt_valor_sub_total.Text * 0.06

                                Executar_Comando_Parametros(ConexaoK, "update cliente set primeiro_pedido = 'Nao' where telefone_cliente = ?", wCliente_KK)

                            End If

                            ' meus_creditos becomes the stored balance plus this order's credit.
                            ' wCredito_Acumulado_Total starts at zero, so credito_acumulado is set
                            ' to this order's credit alone.
                            wCreditos_acumulados = wCreditos_acumulados + wCreditos
                            wCredito_Acumulado_Total = wCredito_Acumulado_Total + wCredito_Pedido

                        End If

                        ' If no customer row matched the phone, both values stay zero, and this
                        ' update likewise matches no row.
                        Executar_Comando_Parametros(ConexaoK, "update cliente set meus_creditos = ?, credito_acumulado = ?, primeiro_pedido =  'Nao' where telefone_cliente = ?", Replace(wCreditos_acumulados, ",", "."), Replace(wCredito_Acumulado_Total, ",", "."), wCliente_KK)

                    End If

                    On Error GoTo 0

                End If

                vTipo = ""

                ' These two updates mark the temporary items as stock-handled and paid, with
                ' caixa, shift, order number and date. The selects above filter on these flags, so
                ' running the same close again skips these items.
                If txt_comanda.Text <> "" And txt_comanda1.Text = "" Then
                    Executar_Comando_Parametros(Conexao, "update comanda_b_temp set baixa_estoque = 'Sim' where id_referencia = ? and baixa_estoque = 'Nao'", txt_comanda.Text)
                Else
                    Executar_Comando_Parametros(Conexao, "update comanda_b_temp set baixa_estoque = 'Sim' where id_referencia = ? and id_mesa = ? and baixa_estoque = 'Nao'", txt_comanda.Text, txt_comanda1.Text)
                End If

                If txt_comanda.Text <> "" And txt_comanda1.Text = "" Then
                    Executar_Comando_Parametros(Conexao, "update comanda_b_temp set pago = 'Sim', id_caixa = ?, turno = ?, id_comanda = ?, impresso = 'Sim', data_emissao = ? where id_referencia = ? and pago = 'Nao'", lbl_prox_caixa.Text, cmb_turno.Text, vProxima_Comanda, Format(lbl_data.Value, "yyyy/MM/dd"), txt_comanda.Text)
                Else
                    Executar_Comando_Parametros(Conexao, "update comanda_b_temp set pago = 'Sim', id_caixa = ?, turno = ?, id_comanda = ?, impresso = 'Sim', data_emissao = ? where id_referencia = ? and id_mesa = ? and pago = 'Nao'", lbl_prox_caixa.Text, cmb_turno.Text, vProxima_Comanda, Format(lbl_data.Value, "yyyy/MM/dd"), txt_comanda.Text, txt_comanda1.Text)
                End If

                vVALOR_GARCOM = 0
                vVALOR_ENTREGA = 0

                ' The single fee box is stored as a service fee for table references of four
                ' characters or fewer, and as a delivery fee for longer phone references. Example:
                ' "12" goes to vVALOR_GARCOM, and "11912345678" goes to vVALOR_ENTREGA.
                If Len(txt_comanda.Text) <= 4 Then
                    vVALOR_GARCOM = txt_valor_garcom.Text
                Else
                    If Len(txt_comanda.Text) > 4 Then
                        vVALOR_ENTREGA = txt_valor_garcom.Text
                    End If
                End If

                If txt_valor_falta.Text < 0 Or txt_valor_falta.Text = 0 Then
                    ' The caixa row is written only when nothing is still owed. valor_troco
                    ' receives txt_valor_falta, so a value of -2,50 is stored as -2.50. The chave
                    ' column joins the time, date text and user.
                    sql = "insert into caixa(id_caixa,id_usuario,hora_abertura,hora_fechamento,data_fechamento,valor_total,valor_desconto,valor_dinheiro,valor_cheque,valor_cartao_debito,valor_cartao_credito,valor_ticket,status,valor_sangria,valor_entrada,valor_garcom,observacao,valor_troco,valor_fiado,valor_entrega,valor_pagamento_parcial,retira,turno,id_referencia,chave,valor_app_delivery,status_pagamento,debito_mastercard,debito_visa,debito_elo, debito_outros,credito_mastercard,credito_visa,credito_elo,credito_outros,cupom_fiscal_emitido,qtde_pessoa) values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, 'Pago', '0', '0', ?, '', ?, ?, ?, ?, ?, ?, ?, ?, ?, 'PT', ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"

                    ' Values are bound strictly in the order of the ? markers, and status,
                    ' sangria, entrada, observacao and status_pagamento are fixed in the SQL.
                    ' Adding a column means adding its marker and value at the same position.
                    Executar_Comando_Parametros(Conexao, sql, lbl_prox_caixa.Text, txt_usuario.Text, vHora_Abertura, lbl_hora.Text, lbl_data.Text, Replace(txt_valor_total.Text, ",", "."), Replace(txt_valor_desconto.Text, ",", "."), Replace(txt_valor_dinheiro.Text, ",", "."), Replace(txt_valor_cheque.Text, ",", "."), Replace(txt_valor_cartao_debito.Text, ",", "."), Replace(txt_valor_cartao_credito.Text, ",", "."), Replace(txt_valor_ticket.Text, ",", "."), Replace(vVALOR_GARCOM, ",", "."), Replace(txt_valor_falta.Text, ",", "."), Replace(txt_valor_assina.Text, ",", "."), Replace(vVALOR_ENTREGA, ",", "."), Replace(txt_valor_pagamento_parcial.Text, ",", "."), vCLIENTERETIROU, cmb_turno.Text, txt_comanda.Text, lbl_hora.Text & lbl_data.Text & txt_usuario.Text, Replace(txt_valor_app_delivery.Text, ",", "."), Replace(vDebito_Mastercard, ",", "."), Replace(vDebito_Visa, ",", "."), Replace(vDebito_Elo, ",", "."), Replace(vDebito_Outros, ",", "."), Replace(vCredito_Mastercard, ",", "."), Replace(vCredito_Visa, ",", "."), Replace(vCredito_Elo, ",", "."), Replace(vCredito_Outros, ",", "."), lbl_cupom_fiscal_emitido.Text, Replace(vQtde_Pessoas_Na_Mesa, ",", "."))

                    ' The order header uses the same vProxima_Comanda as the comanda_b and
                    ' comanda_b_temp rows written above, which links them.
                    Executar_Comando_Parametros(Conexao, "insert into comanda_a(id_comanda,data_emissao,valor,id_caixa,id_referencia,pago,id_cliente,observacao,id_entregador,turno,hora_abertura) values ( ?, ?, ?, ?, ?, 'Sim', '', '', '', ?, ?)", vProxima_Comanda, Format(lbl_data.Value, "yyyy/MM/dd"), Replace(txt_valor_total.Text, ",", "."), lbl_prox_caixa.Text, txt_comanda.Text, cmb_turno.Text, vHora_Abertura)

                    If vImprimir_Liberacao_Comanda = "Sim" Then

                        Imprimir_Liberacao_Comanda()

                    End If

                End If

                ' Only delivery references (longer than four characters) update the customer's
                ' last-consumption date, matched by telefone_1.
                If Len(txt_comanda.Text) > 4 Then
                    Executar_Comando_Parametros(Conexao, "update cliente set data_ultimo_consumo = ? where telefone_1 = ?", Format(Now(), "yyyy-MM-dd"), txt_comanda.Text)
                End If

            End If

            ' Logged for every bill that passed the gate, including ones that stopped at the
            ' payment prompt or wrote no caixa row.
            log_data = Now()
            log_Usuario = txt_usuario.Text
            log_movimento = "Recebimento Mesa n." & txt_comanda.Text & "/" & txt_comanda1.Text & " do caixa " & lbl_prox_caixa.Text & " no valor de R$ " & txt_valor_total.Text
            log_formulario = Me.Name
            Call Log()

            If vImp_Como_Foi_Recebido = "Sim" Then

                If vTamanho_Bobina = "58mm" Then
                    ImpComoFoiRecebido58mm = New System.Drawing.Printing.PrintDocument
                    ImpComoFoiRecebido58mm.Print()
                Else
                    ImpComoFoiRecebido = New System.Drawing.Printing.PrintDocument
                    ImpComoFoiRecebido.Print()
                End If

            End If

            ' Runs after the log line has read the amount boxes, so the logged value is the one
            ' that was settled.
            Limpar_Valores_Comanda()

        Else

            MsgBox("Dados incorretos para a baixa da conta.", vbOKOnly + vbInformation, "Erro.")
            txt_valor_dinheiro.Focus()

        End If

    End Sub

    ''' <summary>
    ''' Returns the command unexecuted, so callers can either execute it or pass it as the source of
    ''' Recordset.Open. In that case the connection argument of Open is left empty, because the
    ''' command already carries the connection. Values bind in order to the ? markers.
    ''' </summary>
    Private Function Criar_Comando_Parametros(ByVal wConexao As ADODB.Connection, ByVal wSql As String, ByVal ParamArray wValores() As Object) As ADODB.Command
        Dim wCmd As New ADODB.Command
        wCmd.ActiveConnection = wConexao
        wCmd.CommandText = wSql
        wCmd.CommandType = ADODB.CommandTypeEnum.adCmdText
        For Each wValor As Object In wValores
            ' Every value is sent as text. Nothing and DBNull become an empty string, and numbers
            ' are converted with CStr under the current culture, which is why callers replace
            ' decimal commas with dots first.
            Dim wTexto As String = If(wValor Is Nothing OrElse IsDBNull(wValor), "", CStr(wValor))
            ' The size is at least 1 because a zero size is rejected for a variable-length
            ' parameter, so an empty string still binds.
            wCmd.Parameters.Append(wCmd.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(wTexto.Length, 1), wTexto))
        Next
        Return wCmd
    End Function

    Private Sub Executar_Comando_Parametros(ByVal wConexao As ADODB.Connection, ByVal wSql As String, ByVal ParamArray wValores() As Object)
        ' The array is passed straight into the helper's ParamArray, which receives it as is, so
        ' the values keep their order.
        Criar_Comando_Parametros(wConexao, wSql, wValores).Execute()
    End Sub
End Class
