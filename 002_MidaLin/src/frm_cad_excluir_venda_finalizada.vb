' Finds a customer by phone, lists that customer's finished sales, shows the items of a chosen
' sale, and deletes that sale. Leaving the phone box fills the sales grid from comanda_a.
' Double-clicking a sales row stores its sale and register ids and fills the items grid from
' comanda_b. The delete button, by opt_1 or opt_2, removes the sale's caixa row, returns each
' item's quantity to stock with a kardex row, and deletes the sale's delivery, comanda_a and
' comanda_b rows; opt_1 also rebuilds the register's caixa_af totals. Every query runs on Conexao
' and reassigns TB or TBProd, so each query replaces the recordset before it.
Imports ADODB

Public Class frm_cad_excluir_venda_finalizada

    ''' <summary>
    ''' Per-brand debit and credit card totals. Rotina_Excluir_Venda_e_Recalcular resets them, sums
    ''' them over the register's remaining caixa rows and writes them to caixa_af.
    ''' </summary>
    Dim vValor_Total_Debito_Mastercard As Double
    Dim vValor_Total_Debito_Visa As Double
    Dim vValor_Total_Debito_Elo As Double
    Dim vValor_Total_Debito_Outros As Double
    Dim vValor_Total_Credito_Mastercard As Double
    Dim vValor_Total_Credito_Visa As Double
    Dim vValor_Total_Credito_Elo As Double
    Dim vValor_Total_Credito_Outros As Double
    ''' <summary>
    ''' Sum of valor_desconto over the remaining caixa rows, reset and rebuilt on each
    ''' recalculation.
    ''' </summary>
    Dim vValor_Desconto As Double
    Dim vQtde_Item As Integer
    ''' <summary>
    ''' Sum of qtde_pessoa over the remaining caixa rows, written to caixa_af.qtde_pessoa.
    ''' </summary>
    Dim vSoma_Qtde_Pessoas_Na_Mesa As Integer

    ''' <summary>
    ''' These hold the sale and register ids of the last double-clicked row in dbg_pedidos. Any
    ''' change of the phone, the clearing after a delete too, empties them.
    ''' </summary>
    Dim vIdComanda As String
    Dim vIdCaixa As String

    ''' <summary>
    ''' Escapes text for a single-quoted SQL literal: each backslash is doubled first, then each
    ''' single quote, so copo d'agua\x becomes copo d''agua\\x. Backslashes are doubled first so the
    ''' added quote characters are never touched. Numbers are not passed through here; they go
    ''' through Replace of comma with dot.
    ''' </summary>
    Private Function Texto_Sql(ByVal valor As String) As String
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Close()
    End Sub

    Private Sub frm_cad_excluir_venda_finalizada_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Header cell colours only take effect once the grid stops drawing headers with the system
        ' visual style.
        dbg_pedidos.EnableHeadersVisualStyles = False
        dbg_pedidos.Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pedidos.Columns(0).HeaderCell.Style.ForeColor = Color.White
        dbg_pedidos.Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pedidos.Columns(1).HeaderCell.Style.ForeColor = Color.White
        dbg_pedidos.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_pedidos.Columns(2).HeaderCell.Style.ForeColor = Color.White
        dbg_pedidos.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

        dbg_produtos.EnableHeadersVisualStyles = False
        dbg_produtos.Columns(0).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_produtos.Columns(0).HeaderCell.Style.ForeColor = Color.White
        dbg_produtos.Columns(1).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_produtos.Columns(1).HeaderCell.Style.ForeColor = Color.White
        dbg_produtos.Columns(2).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_produtos.Columns(2).HeaderCell.Style.ForeColor = Color.White
        dbg_produtos.Columns(3).HeaderCell.Style.BackColor = Color.SteelBlue
        dbg_produtos.Columns(3).HeaderCell.Style.ForeColor = Color.White
        dbg_produtos.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

        ' The form opens empty, with no customer and no sale chosen.
        Rotina_Limpar_Formulario()
    End Sub

    ''' <summary>
    ''' Setting the phone text to empty raises TextChanged when it was not already empty, which also
    ''' forgets the chosen sale and register ids.
    ''' </summary>
    Private Sub Rotina_Limpar_Formulario()
        txt_telefone.Text = ""
        lbl_nome.Text = ""

        dbg_pedidos.Rows.Clear()
        dbg_produtos.Rows.Clear()
    End Sub

    Private Sub txt_telefone_LostFocus(sender As Object, e As EventArgs) Handles txt_telefone.LostFocus
        ' An empty phone box does nothing, so tabbing through it leaves the grids as they are.
        If txt_telefone.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            ' The customer is matched on telefone_1 only. If several customers share the number,
            ' the name comes from the first row returned.
            TB.Open("Select * from cliente where telefone_1 = '" & Texto_Sql(txt_telefone.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                lbl_nome.Text = TB.Fields("razao_social").Value
                ' The sales list is keyed by the same phone text, not by a customer id.
                Rotina_Atualizar_Compras()
            Else
                ' On a miss, both grids and the name are cleared and focus goes back to the phone
                ' box. The stored ids are already empty, since reaching a new phone changed the
                ' text.
                MsgBox("Telefone não encontrado.", vbInformation, "Aviso")
                lbl_nome.Text = ""
                dbg_pedidos.Rows.Clear()
                dbg_produtos.Rows.Clear()
                txt_telefone.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Lists every comanda_a row whose id_referencia equals the phone, one grid row each. With no
    ''' match the grid stays empty.
    ''' </summary>
    Private Sub Rotina_Atualizar_Compras()
        dbg_pedidos.Rows.Clear()
        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from comanda_a where id_referencia = '" & Texto_Sql(txt_telefone.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                Dim row = New DataGridViewRow()
                row.CreateCells(dbg_pedidos)
                row.Cells(0).Value = Format(TB.Fields("data_emissao").Value, "dd/MM/yyyy")
                ' Currency formatting follows the machine's culture, so this cell is display text,
                ' not a number to read back.
                row.Cells(1).Value = Format(TB.Fields("valor").Value, "Currency")
                ' Columns 2 and 3 carry the sale and register ids that Rotina_Pesquisar_Venda
                ' reads back from the current row.
                row.Cells(2).Value = TB.Fields("id_comanda").Value
                row.Cells(3).Value = TB.Fields("id_caixa").Value

                dbg_pedidos.Rows.Add(row)

                TB.MoveNext()
            Loop
        End If
    End Sub

    Private Sub dbg_pedidos_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_pedidos.CellDoubleClick
        Rotina_Pesquisar_Venda()
    End Sub

    Private Sub Rotina_Pesquisar_Venda()
        ' The ids come from the current row, which the double-click has just selected, and stay
        ' set until the phone text changes.
        vIdComanda = dbg_pedidos.Item(2, dbg_pedidos.CurrentRow.Index).Value
        vIdCaixa = dbg_pedidos.Item(3, dbg_pedidos.CurrentRow.Index).Value

        dbg_produtos.Rows.Clear()
        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        ' Items are shown from comanda_b. The restock steps read comanda_b_temp for the same sale
        ' id instead.
        TB.Open("Select * from comanda_b where id_comanda = '" & Texto_Sql(vIdComanda) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                Dim row = New DataGridViewRow()
                row.CreateCells(dbg_produtos)
                row.Cells(0).Value = TB.Fields("descricao_produto").Value
                ' Quantity is shown with two decimals, so 2 displays as 2.00, using the culture's
                ' decimal separator.
                row.Cells(1).Value = Format(TB.Fields("quantidade").Value, "#0.00")
                row.Cells(2).Value = Format(TB.Fields("valor_unitario").Value, "Currency")
                row.Cells(3).Value = Format(TB.Fields("valor_total").Value, "Currency")

                dbg_produtos.Rows.Add(row)

                TB.MoveNext()
            Loop
        End If
    End Sub

    Private Sub bt_excluir_Click(sender As Object, e As EventArgs) Handles bt_excluir.Click
        ' If neither option is checked, nothing is deleted, but the phone and grids are still
        ' cleared below.
        If opt_1.Checked = True Then
            Rotina_Excluir_Venda_e_Recalcular()
        ElseIf opt_2.Checked = True Then
            Rotina_Excluir_Venda_Apenas()
        End If

        ' Clearing the phone forces a new lookup before another sale can be picked, and forgets the
        ' sale just deleted.
        txt_telefone.Text = ""
        dbg_pedidos.Rows.Clear()
        dbg_produtos.Rows.Clear()
    End Sub

    Private Sub Rotina_Excluir_Venda_e_Recalcular()
        ' All three values are required. vIdComanda and vIdCaixa are set only by double-clicking a
        ' sale of the phone typed, and a change of the phone empties them. If any of them is empty,
        ' nothing is deleted and no message is shown.
        If txt_telefone.Text <> "" Then
            If vIdComanda <> "" Then
                If vIdCaixa <> "" Then
                    ' The sale's caixa row is deleted before the register is re-summed, so the new
                    ' totals leave it out. The phone must also match, so other customers' rows in
                    ' the same register stay. For example, rows of 30 and 20 in one register, with
                    ' the 20 row deleted, give caixa_af a valor_total of 30.
                    sql = "delete from caixa where id_caixa = '" & Texto_Sql(vIdCaixa) & "' and id_referencia = '" & Texto_Sql(txt_telefone.Text) & "'"
                    Conexao.Execute(sql)

                    TB = New ADODB.Recordset
                    TB.CursorLocation = CursorLocationEnum.adUseClient
                    ' These are the sale rows still left in the same register. If none remain,
                    ' caixa_af is written with zero totals.
                    TB.Open("Select * from caixa where id_caixa = '" & Texto_Sql(vIdCaixa) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    ' This single-line If guards only MoveFirst. The resets, the loop and the
                    ' caixa_af update below run whether or not rows remain.
                    If TB.RecordCount > 0 Then TB.MoveFirst()
                        vContagem = 0
                        vVALOR_TOTAL = 0
                        vValor_Desconto = 0
                        vVALOR_PAGAMENTO_PARCIAL = 0
                        VVALOR_DINHEIRO = 0
                        vVALOR_CHEQUE = 0
                        vVALOR_CARTAO_DEBITO = 0
                        vVALOR_CARTAO_CREDITO = 0
                        vVALOR_TICKET = 0
                        vVALOR_SANGRIA = 0
                        vVALOR_ENTRADA = 0
                        vVALOR_GARCOM = 0
                        vVALOR_ENTREGA = 0
                        vVALOR_TROCO = 0
                        vVALOR_FIADO = 0
                        vVALOR_APP_DELIVERY = 0
                        vValor_Total_Debito_Mastercard = 0
                        vValor_Total_Debito_Visa = 0
                        vValor_Total_Debito_Elo = 0
                        vValor_Total_Debito_Outros = 0
                        vValor_Total_Credito_Mastercard = 0
                        vValor_Total_Credito_Visa = 0
                        vValor_Total_Credito_Elo = 0
                        vValor_Total_Credito_Outros = 0
                        vSoma_Qtde_Pessoas_Na_Mesa = 0
                        Do While Not TB.EOF
                            ' A failing field addition, such as one on a Null column, is skipped
                            ' for that row, so that column adds nothing. It holds only for this
                            ' loop: an error in the update, restock or delete steps after it stops
                            ' the deletion before its message.
                            On Error Resume Next
                            vVALOR_TOTAL += TB.Fields("valor_total").Value
                            VVALOR_DINHEIRO += TB.Fields("valor_dinheiro").Value
                            vVALOR_CHEQUE += TB.Fields("valor_cheque").Value
                            vVALOR_CARTAO_DEBITO += TB.Fields("valor_cartao_debito").Value
                            vVALOR_CARTAO_CREDITO += TB.Fields("valor_cartao_credito").Value
                            vVALOR_TICKET += TB.Fields("valor_ticket").Value
                            vVALOR_SANGRIA += TB.Fields("valor_sangria").Value
                            vVALOR_ENTRADA += TB.Fields("valor_entrada").Value
                            vVALOR_TROCO += TB.Fields("valor_troco").Value
                            vVALOR_FIADO += TB.Fields("valor_fiado").Value
                            vValor_Desconto += TB.Fields("valor_desconto").Value
                            vVALOR_PAGAMENTO_PARCIAL += TB.Fields("valor_pagamento_parcial").Value
                            vVALOR_GARCOM += TB.Fields("valor_garcom").Value
                            vVALOR_ENTREGA += TB.Fields("valor_entrega").Value
                            vVALOR_APP_DELIVERY += TB.Fields("valor_app_delivery").Value
                            vValor_Total_Debito_Mastercard += TB.Fields("debito_mastercard").Value
                            vValor_Total_Debito_Visa += TB.Fields("debito_visa").Value
                            vValor_Total_Debito_Elo += TB.Fields("debito_elo").Value
                            vValor_Total_Debito_Outros += TB.Fields("debito_outros").Value
                            vValor_Total_Credito_Mastercard += TB.Fields("credito_mastercard").Value
                            vValor_Total_Credito_Visa += TB.Fields("credito_visa").Value
                            vValor_Total_Credito_Elo += TB.Fields("credito_elo").Value
                            vValor_Total_Credito_Outros += TB.Fields("credito_outros").Value
                            vSoma_Qtde_Pessoas_Na_Mesa += TB.Fields("qtde_pessoa").Value
                            vContagem += 1
                            TB.MoveNext()
                        Loop
                        On Error GoTo 0
                        ' The cash written back is cash plus change. Rows summing to 50 in
                        ' valor_dinheiro and 10 in valor_troco give valor_dinheiro 60.
                        VVALOR_DINHEIRO += vVALOR_TROCO

                        ' Each Double turns into text by the machine's culture, and any comma
                        ' becomes a dot, so 12,5 is sent as 12.5. The update rewrites all of the
                        ' register's caixa_af totals and sets its status to Fechado.
                        Conexao.Execute("update caixa_af set valor_total = '" & Replace(vVALOR_TOTAL, ",", ".") & "', valor_dinheiro = '" & Replace(VVALOR_DINHEIRO, ",", ".") & "', valor_cheque = '" & Replace(vVALOR_CHEQUE, ",", ".") & "', valor_cartao_debito = '" & Replace(vVALOR_CARTAO_DEBITO, ",", ".") & "', valor_cartao_credito = '" & Replace(vVALOR_CARTAO_CREDITO, ",", ".") & "', valor_ticket = '" & Replace(vVALOR_TICKET, ",", ".") & "', valor_sangria = '" & Replace(vVALOR_SANGRIA, ",", ".") & "', valor_entrada = '" & Replace(vVALOR_ENTRADA, ",", ".") & "', valor_garcom = '" & Replace(vVALOR_GARCOM, ",", ".") & "', valor_entrega = '" & Replace(vVALOR_ENTREGA, ",", ".") & "', valor_total = '" & Replace(vVALOR_TOTAL, ",", ".") & "', valor_troco = '" & Replace(vVALOR_TROCO, ",", ".") & "', valor_fiado = '" & Replace(vVALOR_FIADO, ",", ".") & "', valor_desconto = '" & Replace(vValor_Desconto, ",", ".") & "', valor_app_delivery = '" & Replace(vVALOR_APP_DELIVERY, ",", ".") & "', valor_pagamento_parcial = '" & Replace(vVALOR_PAGAMENTO_PARCIAL, ",", ".") & "', debito_mastercard = '" & Replace(vValor_Total_Debito_Mastercard, ",", ".") & "', debito_visa = '" & Replace(vValor_Total_Debito_Visa, ",", ".") & "', debito_elo = '" & Replace(vValor_Total_Debito_Elo, ",", ".") & "', debito_outros = '" & Replace(vValor_Total_Debito_Outros, ",", ".") & "', credito_mastercard = '" & Replace(vValor_Total_Credito_Mastercard, ",", ".") & "', credito_visa = '" & Replace(vValor_Total_Credito_Visa, ",", ".") & "', credito_elo = '" & Replace(vValor_Total_Credito_Elo, ",", ".") & "', credito_outros = '" & Replace(vValor_Total_Credito_Outros, ",", ".") & "', qtde_pessoa = '" & Replace(vSoma_Qtde_Pessoas_Na_Mesa, ",", ".") & "', status = 'Fechado' where id_caixa = '" & Texto_Sql(vIdCaixa) & "'")

                    TB = New ADODB.Recordset
                    TB.CursorLocation = CursorLocationEnum.adUseClient
                    ' Restock is driven by the sale's comanda_b_temp rows, one product lookup per
                    ' row. With no rows, no stock changes and no kardex row is written.
                    TB.Open("Select * from comanda_b_temp where id_comanda = '" & Texto_Sql(vIdComanda) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    If TB.RecordCount > 0 Then
                        TB.MoveFirst()
                        Do While Not TB.EOF
                            TBProd = New ADODB.Recordset
                            TBProd.CursorLocation = CursorLocationEnum.adUseClient
                            ' Each item's product is looked up and its stock is raised by the sold
                            ' quantity. For example, stock 10 with quantidade 2 becomes 12. A
                            ' product id with no match leaves stock unchanged and logs no kardex row.
                            TBProd.Open("Select * from produto where id_produto = '" & Texto_Sql(Convert.ToString(TB.Fields("id_produto").Value)) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                            If TBProd.RecordCount > 0 Then
                                TBProd.MoveFirst()
                                Dim xEstoque As Double
                                xEstoque = TBProd.Fields("quantidade_estoque").Value
                                sql = "update produto set quantidade_estoque = '" & Replace(xEstoque + TB.Fields("quantidade").Value, ",", ".") & "' where id_produto = '" & Texto_Sql(Convert.ToString(TB.Fields("id_produto").Value)) & "'"
                                Conexao.Execute(sql)

                                ' The kardex row records the movement: quantity, unit price and
                                ' their product (2 at 3.50 gives 7.00), the product stock read
                                ' before the update as the previous stock, and that plus the
                                ' quantity as the current one. The movement type is X, the
                                ' supplier fields are empty, id_cliente holds the sale id, and the
                                ' date is formatted yyyy/MM/dd.
                                Conexao.Execute("insert into kardex (data,id_produto,descricao_produto,um,quantidade,valor_unitario,valor_total,estoque_anterior,estoque_atual,tipo_movimento,id_fornecedor,nome_fornecedor, id_cliente) values ('" & Format(Now, "yyyy/MM/dd") & "', '" & Texto_Sql(Convert.ToString(TBProd.Fields("id_produto").Value)) & "','" & Texto_Sql(Convert.ToString(TB.Fields("descricao_produto").Value)) & "','" & Texto_Sql(Convert.ToString(TBProd.Fields("um").Value)) & "', " & "'" & Replace(TB.Fields("quantidade").Value, ",", ".") & "','" & Replace(TB.Fields("valor_unitario").Value, ",", ".") & "','" & Replace(TB.Fields("quantidade").Value * TB.Fields("valor_unitario").Value, ",", ".") & "', " & "'" & Replace(TBProd.Fields("quantidade_estoque").Value, ",", ".") & "','" & Replace(TBProd.Fields("quantidade_estoque").Value + TB.Fields("quantidade").Value, ",", ".") & "', '" & "X" & "','" & "" & "', " & "'" & "" & "','" & Texto_Sql(vIdComanda) & "')")
                            End If

                            TB.MoveNext()
                        Loop
                    End If
                    ' The delivery row is matched on both the phone and the sale id, so other
                    ' sales of the same phone keep theirs.
                    sql = "delete from delivery where telefone = '" & Texto_Sql(txt_telefone.Text) & "' and id_comanda = '" & Texto_Sql(vIdComanda) & "'"
                    Conexao.Execute(sql)

                    ' The sale's header and item rows go last, after stock has been restored from
                    ' comanda_b_temp.
                    sql = "delete from comanda_a where id_comanda = '" & Texto_Sql(vIdComanda) & "'"
                    Conexao.Execute(sql)

                    sql = "delete from comanda_b where id_comanda = '" & Texto_Sql(vIdComanda) & "'"
                    Conexao.Execute(sql)

                    ' The message is reached only if every step above ran without an error.
                    MsgBox("Venda excluída.", vbInformation, "Processo concluído.")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Does the same delete and restock as Rotina_Excluir_Venda_e_Recalcular, in the same order and
    ''' under the same three non-empty guards, but skips re-summing the register. The register's
    ''' caixa_af totals therefore still include the deleted sale.
    ''' </summary>
    Private Sub Rotina_Excluir_Venda_Apenas()
        If txt_telefone.Text <> "" Then
            If vIdComanda <> "" Then
                If vIdCaixa <> "" Then
                    ' Only the caixa row of this register and phone is removed. Other rows in the
                    ' register are left as they are.
                    sql = "delete from caixa where id_caixa = '" & Texto_Sql(vIdCaixa) & "' and id_referencia = '" & Texto_Sql(txt_telefone.Text) & "'"
                    Conexao.Execute(sql)

                    TB = New ADODB.Recordset
                    TB.CursorLocation = CursorLocationEnum.adUseClient
                    TB.Open("Select * from comanda_b_temp where id_comanda = '" & Texto_Sql(vIdComanda) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    If TB.RecordCount > 0 Then
                        TB.MoveFirst()
                        Do While Not TB.EOF
                            TBProd = New ADODB.Recordset
                            TBProd.CursorLocation = CursorLocationEnum.adUseClient
                            TBProd.Open("Select * from produto where id_produto = '" & Texto_Sql(Convert.ToString(TB.Fields("id_produto").Value)) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                            If TBProd.RecordCount > 0 Then
                                TBProd.MoveFirst()
                                Dim xEstoque As Double
                                xEstoque = TBProd.Fields("quantidade_estoque").Value
                                sql = "update produto set quantidade_estoque = '" & Replace(xEstoque + TB.Fields("quantidade").Value, ",", ".") & "' where id_produto = '" & Texto_Sql(Convert.ToString(TB.Fields("id_produto").Value)) & "'"
                                Conexao.Execute(sql)

                                Conexao.Execute("insert into kardex (data,id_produto,descricao_produto,um,quantidade,valor_unitario,valor_total,estoque_anterior,estoque_atual,tipo_movimento,id_fornecedor,nome_fornecedor, id_cliente) values ('" & Format(Now, "yyyy/MM/dd") & "', '" & Texto_Sql(Convert.ToString(TBProd.Fields("id_produto").Value)) & "','" & Texto_Sql(Convert.ToString(TB.Fields("descricao_produto").Value)) & "','" & Texto_Sql(Convert.ToString(TBProd.Fields("um").Value)) & "', " & "'" & Replace(TB.Fields("quantidade").Value, ",", ".") & "','" & Replace(TB.Fields("valor_unitario").Value, ",", ".") & "','" & Replace(TB.Fields("quantidade").Value * TB.Fields("valor_unitario").Value, ",", ".") & "', " & "'" & Replace(TBProd.Fields("quantidade_estoque").Value, ",", ".") & "','" & Replace(TBProd.Fields("quantidade_estoque").Value + TB.Fields("quantidade").Value, ",", ".") & "', '" & "X" & "','" & "" & "', " & "'" & "" & "','" & Texto_Sql(vIdComanda) & "')")
                            End If

                            TB.MoveNext()
                        Loop
                    End If
                    ' After restock, the delivery, header and item rows of the sale are deleted,
                    ' as in the recalculating path.
                    sql = "delete from delivery where telefone = '" & Texto_Sql(txt_telefone.Text) & "' and id_comanda = '" & Texto_Sql(vIdComanda) & "'"
                    Conexao.Execute(sql)

                    sql = "delete from comanda_a where id_comanda = '" & Texto_Sql(vIdComanda) & "'"
                    Conexao.Execute(sql)

                    sql = "delete from comanda_b where id_comanda = '" & Texto_Sql(vIdComanda) & "'"
                    Conexao.Execute(sql)

                    MsgBox("Venda excluída.", vbInformation, "Processo concluído.")
                End If
            End If
        End If
    End Sub

    Private Sub txt_telefone_TextChanged(sender As Object, e As EventArgs) Handles txt_telefone.TextChanged
        vIdComanda = ""
        vIdCaixa = ""
    End Sub

    Private Sub dbg_pedidos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_pedidos.CellContentClick

    End Sub
End Class
