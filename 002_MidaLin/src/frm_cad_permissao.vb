''' <summary>
''' Edits one user's permission flags. A combo of user names drives a lookup that loads that user's
''' row from the permissao table into a set of check boxes, and saving writes the boxes back as a
''' fresh row. Load fills the combo from the usuario table and then clears every box. Leaving the
''' combo resolves the chosen name to an id held in txt_usuario, which is the only key the save
''' routine uses, and positions TBPESQ on the user's permission row before the boxes are copied from
''' it. Two buttons check or uncheck every box at once, and F2, F5 and Escape stand for save, clear
''' and close.
''' </summary>
Public Class frm_cad_permissao
    ''' <summary>
    ''' F2 saves but keeps the form open, while bt_salvar closes it afterwards. F5 only unchecks the
    ''' boxes and leaves the chosen user in place. A key pressed inside a child control reaches this
    ''' form-level handler only when the form's KeyPreview property is set.
    ''' </summary>
    Private Sub frm_cad_permissao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            Rotina_Gravar_Permissao()
        ElseIf e.KeyCode = Keys.F5 Then
            Limpar_Formulario()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The combo is filled first because both the lookup and the save depend on a name chosen from
    ''' it. The boxes then start unchecked until a user is looked up.
    ''' </summary>
    Private Sub frm_cad_permissao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Carregar_Usuario()
        Limpar_Formulario()
    End Sub
    ''' <summary>
    ''' Unchecks every permission box but leaves cmb_usuario and txt_usuario alone. A save right
    ''' after a clear therefore still targets the same user and stores every flag as 0.
    ''' </summary>
    Private Sub Limpar_Formulario()
        chk_cad_bairro.Checked = False
        chk_cad_cliente.Checked = False
        chk_cad_composicao_produto.Checked = False
        chk_cad_ct_pagar.Checked = False
        chk_cad_ct_rec.Checked = False
        chk_cad_empresa.Checked = False
        chk_cad_estoque.Checked = False
        chk_cad_familia.Checked = False
        chk_cad_fornecedor.Checked = False
        chk_cad_mesa.Checked = False
        chk_cad_produto.Checked = False
        chk_cad_usuario.Checked = False
        chk_pesq_cliente.Checked = False
        chk_pesq_produto.Checked = False
        chk_rel_cliente.Checked = False
        chk_rel_contas_pagar.Checked = False
        chk_rel_contas_receber.Checked = False
        chk_rel_estoque_minimo_maximo.Checked = False
        chk_rel_fornecedor.Checked = False
        chk_rel_lista_estoque.Checked = False
        chk_rel_lista_preco.Checked = False
        chk_lcto_caixa.Checked = False
        chk_pesq_apuracao_caixa.Checked = False
        chk_rel_vendas.Checked = False
        chk_rel_produtos_vendidos.Checked = False
        chk_rel_atend_garcom.Checked = False
        chk_pesq_itens_excluidos.Checked = False
        chk_pesq_resumo_produtos_vendidos.Checked = False
        chk_cadastro_entrega.Checked = False
        chk_diminuir_estoque.Checked = False
        chk_abre_caixa.Checked = False
        chk_pesq_gerencia.Checked = False
        chk_pesq_log.Checked = False
        chk_pesq_cupom.Checked = False
        chk_pesq_kardex.Checked = False
        chk_controle_produto.Checked = False
        chk_pesq_cartao.Checked = False
        chk_compara_periodo.Checked = False
        chk_pesq_entrega.Checked = False
        chk_ferramentas_cupom.Checked = False
        chk_pesq_movimento_despesa.Checked = False
        chk_permite_cancelar_item.Checked = False
        chk_baixa_varios_titulos_cp.Checked = False
        chk_baixa_contas_receber.Checked = False
        chk_produto_cliente.Checked = False
        chk_carregar_pesquisa_gerencial.Checked = False

        chk_cad_nf_entrada.Checked = False
        chk_pesq_nf_entrada.Checked = False
        chk_configuracao_welriza.Checked = False
        chk_excluir_venda_finalizada.Checked = False
        chk_pesq_venda_welriza.Checked = False
        chk_pesq_avaliacao.Checked = False
        chk_pesq_mov_produto.Checked = False
        chk_permite_cancelar_mesa.Checked = False
        chk_imp_ficha_tecnica.Checked = False
        chk_pesq_ult_pedido.Checked = False

    End Sub
    ''' <summary>
    ''' Adds one combo entry per row of the usuario table, in name order. With no rows the combo
    ''' stays empty and nothing can be looked up. Entries are appended without clearing the list
    ''' first, so a second call would list each name twice.
    ''' </summary>
    Private Sub Carregar_Usuario()
        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount report the real row count. The check below relies
        ' on that count rather than the -1 that a server-side cursor may return.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from usuario order by nome", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_usuario.Items.Add(TB.Fields("nome").Value)
                TB.MoveNext()
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Leaving the combo, by Tab or a click elsewhere, is what triggers the lookup. A name typed or
    ''' picked must lose focus before the boxes reflect it. Pressing F2 while the combo still has
    ''' focus saves under whatever id txt_usuario already holds.
    ''' </summary>
    Private Sub cmb_usuario_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_usuario.LostFocus
        Executar_Pesquisa_Permissao()
    End Sub
    ''' <summary>
    ''' Public so other code can refresh the boxes for the name currently in the combo. An empty
    ''' combo skips everything, leaving txt_usuario and the boxes as they were.
    ''' </summary>
    Public Sub Executar_Pesquisa_Permissao()
        If cmb_usuario.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The name goes in as a parameter whose declared size is the text's own length, so a
            ' five-character name gives an adVarChar of size 5. The empty-text guard above keeps
            ' that size from ever being 0.
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = Conexao
            cmd.CommandText = "Select * from usuario where nome = ?"
            cmd.Parameters.Append(cmd.CreateParameter("nome", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, cmb_usuario.Text.Length, cmb_usuario.Text))
            TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' When several users share a name, only the first row returned is used. Its
                ' id_usuario becomes the key in txt_usuario that Rotina_Gravar_Permissao deletes
                ' and inserts under.
                TB.MoveFirst()
                txt_usuario.Text = TB.Fields("id_usuario").Value
                TBPESQ = New ADODB.Recordset
                TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' The id read from the usuario row is placed in quotes in this query, so it must
                ' match the text the save routine writes into permissao.id_usuario. TBPESQ keeps
                ' the result open for Atualizar_Formulario to read.
                TBPESQ.Open("Select * from permissao where id_usuario = '" & TB.Fields("id_usuario").Value & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ' With no permission row for the user, every box is cleared.
                If TBPESQ.RecordCount > 0 Then
                    ' Atualizar_Formulario reads the fields of the current row, so the cursor must
                    ' sit on the first record before the call. If several rows exist for the id,
                    ' the first one decides the boxes.
                    TBPESQ.MoveFirst()
                    Call Atualizar_Formulario()
                Else
                    Call Limpar_Formulario()
                End If
            Else
                ' An unknown name blanks the id so the save routine writes nothing. The boxes keep
                ' whatever they showed for the previous user.
                txt_usuario.Text = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' The form closes even when txt_usuario is empty and nothing was written, so the click alone
    ''' does not mean a row was saved.
    ''' </summary>
    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        Rotina_Gravar_Permissao()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Replaces the user's permissions rather than updating them: the old rows for the id are
    ''' deleted and one new row is inserted. When every write goes through here, that leaves at most
    ''' one permissao row per id. Without an id nothing is written. The delete and the insert run as
    ''' separate commands, so an error on the insert leaves the user with no row, which the lookup
    ''' then shows as every box cleared.
    ''' </summary>
    Private Sub Rotina_Gravar_Permissao()
        If txt_usuario.Text <> "" Then
            Conexao.Execute("delete from permissao where id_usuario = '" & txt_usuario.Text & "'")
            ' Column order here must match the order of the values below, one for one. The stored
            ' row is id_usuario plus 56 flags. Several column names differ from their box names:
            ' rel_clientes, controle_entrega, baixa_ct_rec, cad_baixa_varios_titulos_cp and
            ' config_welriza. A new permission needs a column here, a value in the same position,
            ' and a line in Limpar_Formulario, Button1_Click, Button2_Click and
            ' Atualizar_Formulario.
            sql = "insert into permissao(id_usuario,cad_bairro,cad_cliente,cad_composicao_produto,cad_ct_pagar,cad_ct_rec,cad_empresa,cad_estoque,cad_familia,cad_fornecedor,cad_mesa,cad_produto,cad_usuario, " & _
                "pesq_cliente,pesq_produto,rel_clientes,rel_contas_pagar_1,rel_contas_receber_1,rel_estoque_minimo_maximo,rel_fornecedores,rel_lista_estoque,rel_lista_preco,lcto_caixa,pesquisa_apuracao_caixa,rel_vendas, " & _
                "rel_produtos_vendidos,rel_atend_garcom,pesq_itens_excluidos,pesq_resumo_produtos_vendidos,controle_entrega,diminuir_estoque,abre_caixa,pesq_gerencia,pesq_log,pesq_cupom,pesq_kardex, " & _
                "controle_produto,pesq_cartao,compara_periodo,pesq_entrega,ferramentas_cupom,pesq_movimento_despesa,permite_cancelar_item,cad_baixa_varios_titulos_cp,baixa_ct_rec,produto_cliente,carregar_pesquisa_gerencial, " & _
                "cad_nf_entrada,pesq_nf_entrada,config_welriza,excluir_venda_finalizada,pesq_venda_welriza,pesq_avaliacao,pesq_mov_produto,permite_cancelar_mesa,imp_ficha_tecnica, " & _
                "pesq_ult_pedido) values " & _
                "('" & txt_usuario.Text & "', '" & IIf(chk_cad_bairro.Checked = True, 1, 0) & "'," & _
                "'" & IIf(chk_cad_cliente.Checked = True, 1, 0) & "'," & _
                "'" & IIf(chk_cad_composicao_produto.Checked = True, 1, 0) & "'," & _
                "'" & IIf(chk_cad_ct_pagar.Checked = True, 1, 0) & "', " & _
                "'" & IIf(chk_cad_ct_rec.Checked = True, 1, 0) & "'," & _
                "'" & IIf(chk_cad_empresa.Checked = True, 1, 0) & "'," & _
                "'" & IIf(chk_cad_estoque.Checked = True, 1, 0) & "'," & _
                "'" & IIf(chk_cad_familia.Checked = True, 1, 0) & "', " & _
                "'" & IIf(chk_cad_fornecedor.Checked = True, 1, 0) & "'," & _
                "'" & IIf(chk_cad_mesa.Checked = True, 1, 0) & "'," & _
                "'" & IIf(chk_cad_produto.Checked = True, 1, 0) & "'," & _
                "'" & IIf(chk_cad_usuario.Checked = True, 1, 0) & "', " & _
                "'" & IIf(chk_pesq_cliente.Checked = True, 1, 0) & "'," & _
                "'" & IIf(chk_pesq_produto.Checked = True, 1, 0) & "'," & _
                "'" & IIf(chk_rel_cliente.Checked = True, 1, 0) & "'," & _
                "'" & IIf(chk_rel_contas_pagar.Checked = True, 1, 0) & "', " & _
                "'" & IIf(chk_rel_contas_receber.Checked = True, 1, 0) & "'," & _
                "'" & IIf(chk_rel_estoque_minimo_maximo.Checked = True, 1, 0) & "'," & _
                "'" & IIf(chk_rel_fornecedor.Checked = True, 1, 0) & "'," & _
                "'" & IIf(chk_rel_lista_estoque.Checked = True, 1, 0) & "', " & _
                "'" & IIf(chk_rel_lista_preco.Checked = True, 1, 0) & "'," & _
                "'" & IIf(chk_lcto_caixa.Checked = True, 1, 0) & "'," & _
                "'" & IIf(chk_pesq_apuracao_caixa.Checked = True, 1, 0) & "'," & _
                "'" & IIf(chk_rel_vendas.Checked = True, 1, 0) & "', " & _
                "'" & IIf(chk_rel_produtos_vendidos.Checked = True, 1, 0) & "'," & _
                "'" & IIf(chk_rel_atend_garcom.Checked = True, 1, 0) & "'," & _
                "'" & IIf(chk_pesq_itens_excluidos.Checked = True, 1, 0) & "'," & _
                "'" & IIf(chk_pesq_resumo_produtos_vendidos.Checked = True, 1, 0) & "', " & _
                "'" & IIf(chk_cadastro_entrega.Checked = True, 1, 0) & "'," & _
                "'" & IIf(chk_diminuir_estoque.Checked = True, 1, 0) & "'," & _
                "'" & IIf(chk_abre_caixa.Checked = True, 1, 0) & "', " & _
                "'" & IIf(chk_pesq_gerencia.Checked = True, 1, 0) & "'," & _
                "'" & IIf(chk_pesq_log.Checked = True, 1, 0) & "'," & _
                "'" & IIf(chk_pesq_cupom.Checked = True, 1, 0) & "'," & _
                "'" & IIf(chk_pesq_kardex.Checked = True, 1, 0) & "', " & _
                "'" & IIf(chk_controle_produto.Checked = True, 1, 0) & "'," & _
                "'" & IIf(chk_pesq_cartao.Checked = True, 1, 0) & "'," & _
                "'" & IIf(chk_compara_periodo.Checked = True, 1, 0) & "'," & _
                "'" & IIf(chk_pesq_entrega.Checked = True, 1, 0) & "', " & _
                "'" & IIf(chk_ferramentas_cupom.Checked = True, 1, 0) & "'," & _
                "'" & IIf(chk_pesq_movimento_despesa.Checked = True, 1, 0) & "'," & _
                "'" & IIf(chk_permite_cancelar_item.Checked = True, 1, 0) & "', " & _
                "'" & IIf(chk_baixa_varios_titulos_cp.Checked = True, 1, 0) & "'," & _
                "'" & IIf(chk_baixa_contas_receber.Checked = True, 1, 0) & "'," & _
                "'" & IIf(chk_produto_cliente.Checked = True, 1, 0) & "'," & _
                "'" & IIf(chk_carregar_pesquisa_gerencial.Checked = True, 1, 0) & "', " & _
                "'" & IIf(chk_cad_nf_entrada.Checked = True, 1, 0) & "'," & _
                "'" & IIf(chk_pesq_nf_entrada.Checked = True, 1, 0) & "'," & _
                "'" & IIf(chk_configuracao_welriza.Checked = True, 1, 0) & "'," & _
                "'" & IIf(chk_excluir_venda_finalizada.Checked = True, 1, 0) & "', " & _
                "'" & IIf(chk_pesq_venda_welriza.Checked = True, 1, 0) & "'," & _
                "'" & IIf(chk_pesq_avaliacao.Checked = True, 1, 0) & "'," & _
                "'" & IIf(chk_pesq_mov_produto.Checked = True, 1, 0) & "'," & _
                "'" & IIf(chk_permite_cancelar_mesa.Checked = True, 1, 0) & "', " & _
                "'" & IIf(chk_imp_ficha_tecnica.Checked = True, 1, 0) & "'," & _
                "'" & IIf(chk_pesq_ult_pedido.Checked = True, 1, 0) & "')"
            ' Each flag is sent as a quoted '1' or '0', because IIf returns the Integer 1 or 0 and
            ' concatenation turns it into text. With only chk_cad_bairro checked, the values read
            ' as the id from txt_usuario, then '1', then '0' repeated for the remaining 55 flags.
            Conexao.Execute(sql)
            ' The boxes are cleared but the combo and txt_usuario stay set. Pressing F2 again
            ' would rewrite the same user with every flag 0.
            Call Limpar_Formulario()
        End If
    End Sub
    ''' <summary>
    ''' Copies one permissao row from TBPESQ into the boxes. It assumes Executar_Pesquisa_Permissao
    ''' has opened TBPESQ and moved it to the first record. It does not clear the boxes first.
    ''' </summary>
    Private Sub Atualizar_Formulario()
        ' With errors resumed, a missing column or a value CBool cannot convert, such as a
        ' database Null, skips only that statement. That box keeps its previous state, possibly
        ' the previous user's, and the remaining boxes still load.
        On Error Resume Next
        ' CBool turns a stored 1/0, "1"/"0" or True/False into a Boolean, IIf maps it to 1 or 0,
        ' and assigning that to Checked converts it back. So a stored '1' gives True, then 1, then
        ' a checked box, and a stored '0' gives an unchecked one.
        chk_cad_bairro.Checked = IIf(CBool(TBPESQ.Fields("cad_bairro").Value), 1, 0)
        chk_cad_cliente.Checked = IIf(CBool(TBPESQ.Fields("cad_cliente").Value), 1, 0)
        chk_cad_composicao_produto.Checked = IIf(CBool(TBPESQ.Fields("cad_composicao_produto").Value), 1, 0)
        chk_cad_ct_pagar.Checked = IIf(CBool(TBPESQ.Fields("cad_ct_pagar").Value), 1, 0)
        chk_cad_ct_rec.Checked = IIf(CBool(TBPESQ.Fields("cad_ct_rec").Value), 1, 0)
        chk_cad_empresa.Checked = IIf(CBool(TBPESQ.Fields("cad_empresa").Value), 1, 0)
        chk_cad_estoque.Checked = IIf(CBool(TBPESQ.Fields("cad_estoque").Value), 1, 0)
        chk_cad_familia.Checked = IIf(CBool(TBPESQ.Fields("cad_familia").Value), 1, 0)
        chk_cad_fornecedor.Checked = IIf(CBool(TBPESQ.Fields("cad_fornecedor").Value), 1, 0)
        chk_cad_mesa.Checked = IIf(CBool(TBPESQ.Fields("cad_mesa").Value), 1, 0)
        chk_cad_produto.Checked = IIf(CBool(TBPESQ.Fields("cad_produto").Value), 1, 0)
        chk_cad_usuario.Checked = IIf(CBool(TBPESQ.Fields("cad_usuario").Value), 1, 0)
        chk_pesq_cliente.Checked = IIf(CBool(TBPESQ.Fields("pesq_cliente").Value), 1, 0)
        chk_pesq_produto.Checked = IIf(CBool(TBPESQ.Fields("pesq_produto").Value), 1, 0)
        chk_rel_cliente.Checked = IIf(CBool(TBPESQ.Fields("rel_clientes").Value), 1, 0)
        ' rel_contas_pagar_1, rel_contas_receber_1, rel_fornecedores and pesquisa_apuracao_caixa
        ' also differ from their box names. A misspelt column in this routine raises no visible
        ' error under the handler above and simply leaves the box unchanged, so column names must
        ' be copied exactly from the save routine's list.
        chk_rel_contas_pagar.Checked = IIf(CBool(TBPESQ.Fields("rel_contas_pagar_1").Value), 1, 0)
        chk_rel_contas_receber.Checked = IIf(CBool(TBPESQ.Fields("rel_contas_receber_1").Value), 1, 0)
        chk_rel_estoque_minimo_maximo.Checked = IIf(CBool(TBPESQ.Fields("rel_estoque_minimo_maximo").Value), 1, 0)
        chk_rel_fornecedor.Checked = IIf(CBool(TBPESQ.Fields("rel_fornecedores").Value), 1, 0)
        chk_rel_lista_estoque.Checked = IIf(CBool(TBPESQ.Fields("rel_lista_estoque").Value), 1, 0)
        chk_rel_lista_preco.Checked = IIf(CBool(TBPESQ.Fields("rel_lista_preco").Value), 1, 0)
        chk_lcto_caixa.Checked = IIf(CBool(TBPESQ.Fields("lcto_caixa").Value), 1, 0)
        chk_pesq_apuracao_caixa.Checked = IIf(CBool(TBPESQ.Fields("pesquisa_apuracao_caixa").Value), 1, 0)
        chk_rel_vendas.Checked = IIf(CBool(TBPESQ.Fields("rel_vendas").Value), 1, 0)
        chk_rel_produtos_vendidos.Checked = IIf(CBool(TBPESQ.Fields("rel_produtos_vendidos").Value), 1, 0)
        chk_rel_atend_garcom.Checked = IIf(CBool(TBPESQ.Fields("rel_atend_garcom").Value), 1, 0)
        chk_pesq_itens_excluidos.Checked = IIf(CBool(TBPESQ.Fields("pesq_itens_excluidos").Value), 1, 0)
        chk_pesq_resumo_produtos_vendidos.Checked = IIf(CBool(TBPESQ.Fields("pesq_resumo_produtos_vendidos").Value), 1, 0)
        ' The box named for cadastro_entrega reads controle_entrega, the same column the save
        ' routine writes in its position. Keep the two routines on the same column name for each
        ' box.
        chk_cadastro_entrega.Checked = IIf(CBool(TBPESQ.Fields("controle_entrega").Value), 1, 0)
        chk_diminuir_estoque.Checked = IIf(CBool(TBPESQ.Fields("diminuir_estoque").Value), 1, 0)
        chk_abre_caixa.Checked = IIf(CBool(TBPESQ.Fields("abre_caixa").Value), 1, 0)
        chk_pesq_gerencia.Checked = IIf(CBool(TBPESQ.Fields("pesq_gerencia").Value), 1, 0)
        chk_pesq_log.Checked = IIf(CBool(TBPESQ.Fields("pesq_log").Value), 1, 0)
        chk_pesq_cupom.Checked = IIf(CBool(TBPESQ.Fields("pesq_cupom").Value), 1, 0)
        chk_pesq_kardex.Checked = IIf(CBool(TBPESQ.Fields("pesq_kardex").Value), 1, 0)
        chk_controle_produto.Checked = IIf(CBool(TBPESQ.Fields("controle_produto").Value), 1, 0)
        chk_pesq_cartao.Checked = IIf(CBool(TBPESQ.Fields("pesq_cartao").Value), 1, 0)
        chk_compara_periodo.Checked = IIf(CBool(TBPESQ.Fields("compara_periodo").Value), 1, 0)
        chk_pesq_entrega.Checked = IIf(CBool(TBPESQ.Fields("pesq_entrega").Value), 1, 0)
        chk_ferramentas_cupom.Checked = IIf(CBool(TBPESQ.Fields("ferramentas_cupom").Value), 1, 0)
        chk_pesq_movimento_despesa.Checked = IIf(CBool(TBPESQ.Fields("pesq_movimento_despesa").Value), 1, 0)
        chk_permite_cancelar_item.Checked = IIf(CBool(TBPESQ.Fields("permite_cancelar_item").Value), 1, 0)
        chk_baixa_varios_titulos_cp.Checked = IIf(CBool(TBPESQ.Fields("cad_baixa_varios_titulos_cp").Value), 1, 0)
        chk_baixa_contas_receber.Checked = IIf(CBool(TBPESQ.Fields("baixa_ct_rec").Value), 1, 0)
        chk_produto_cliente.Checked = IIf(CBool(TBPESQ.Fields("produto_cliente").Value), 1, 0)
        chk_carregar_pesquisa_gerencial.Checked = IIf(CBool(TBPESQ.Fields("carregar_pesquisa_gerencial").Value), 1, 0)
        chk_cad_nf_entrada.Checked = IIf(CBool(TBPESQ.Fields("cad_nf_entrada").Value), 1, 0)
        chk_pesq_nf_entrada.Checked = IIf(CBool(TBPESQ.Fields("pesq_nf_entrada").Value), 1, 0)
        chk_configuracao_welriza.Checked = IIf(CBool(TBPESQ.Fields("config_welriza").Value), 1, 0)
        chk_excluir_venda_finalizada.Checked = IIf(CBool(TBPESQ.Fields("excluir_venda_finalizada").Value), 1, 0)
        chk_pesq_venda_welriza.Checked = IIf(CBool(TBPESQ.Fields("pesq_venda_welriza").Value), 1, 0)
        chk_pesq_avaliacao.Checked = IIf(CBool(TBPESQ.Fields("pesq_avaliacao").Value), 1, 0)
        chk_pesq_mov_produto.Checked = IIf(CBool(TBPESQ.Fields("pesq_mov_produto").Value), 1, 0)
        chk_permite_cancelar_mesa.Checked = IIf(CBool(TBPESQ.Fields("permite_cancelar_mesa").Value), 1, 0)
        chk_imp_ficha_tecnica.Checked = IIf(CBool(TBPESQ.Fields("imp_ficha_tecnica").Value), 1, 0)
        chk_pesq_ult_pedido.Checked = IIf(CBool(TBPESQ.Fields("pesq_ult_pedido").Value), 1, 0)

    End Sub

    ''' <summary>
    ''' Closes without saving, so any box changes made since the last save are discarded.
    ''' </summary>
    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Button2_Click unchecks the same boxes, but this handler also returns focus to the combo.
    ''' Moving on to another control then fires the lookup again and reloads the stored flags for
    ''' the current name.
    ''' </summary>
    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Call Limpar_Formulario()
        cmb_usuario.Focus()
    End Sub

    ''' <summary>
    ''' Unchecks every box by repeating Limpar_Formulario line for line. The user and id stay, so
    ''' saving afterwards stores all 56 flags as 0.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        chk_cad_bairro.Checked = False
        chk_cad_cliente.Checked = False
        chk_cad_composicao_produto.Checked = False
        chk_cad_ct_pagar.Checked = False
        chk_cad_ct_rec.Checked = False
        chk_cad_empresa.Checked = False
        chk_cad_estoque.Checked = False
        chk_cad_familia.Checked = False
        chk_cad_fornecedor.Checked = False
        chk_cad_mesa.Checked = False
        chk_cad_produto.Checked = False
        chk_cad_usuario.Checked = False
        chk_pesq_cliente.Checked = False
        chk_pesq_produto.Checked = False
        chk_rel_cliente.Checked = False
        chk_rel_contas_pagar.Checked = False
        chk_rel_contas_receber.Checked = False
        chk_rel_estoque_minimo_maximo.Checked = False
        chk_rel_fornecedor.Checked = False
        chk_rel_lista_estoque.Checked = False
        chk_rel_lista_preco.Checked = False
        chk_lcto_caixa.Checked = False
        chk_pesq_apuracao_caixa.Checked = False
        chk_rel_vendas.Checked = False
        chk_rel_produtos_vendidos.Checked = False
        chk_rel_atend_garcom.Checked = False
        chk_pesq_itens_excluidos.Checked = False
        chk_pesq_resumo_produtos_vendidos.Checked = False
        chk_cadastro_entrega.Checked = False
        chk_diminuir_estoque.Checked = False
        chk_abre_caixa.Checked = False
        chk_pesq_gerencia.Checked = False
        chk_pesq_log.Checked = False
        chk_pesq_cupom.Checked = False
        chk_pesq_kardex.Checked = False
        chk_controle_produto.Checked = False
        chk_pesq_cartao.Checked = False
        chk_compara_periodo.Checked = False
        chk_pesq_entrega.Checked = False
        chk_ferramentas_cupom.Checked = False
        chk_pesq_movimento_despesa.Checked = False
        chk_permite_cancelar_item.Checked = False
        chk_baixa_varios_titulos_cp.Checked = False
        chk_baixa_contas_receber.Checked = False
        chk_produto_cliente.Checked = False
        chk_carregar_pesquisa_gerencial.Checked = False

        chk_cad_nf_entrada.Checked = False
        chk_pesq_nf_entrada.Checked = False
        chk_configuracao_welriza.Checked = False
        chk_excluir_venda_finalizada.Checked = False
        chk_pesq_venda_welriza.Checked = False
        chk_pesq_avaliacao.Checked = False
        chk_pesq_mov_produto.Checked = False
        chk_permite_cancelar_mesa.Checked = False
        chk_imp_ficha_tecnica.Checked = False
        chk_pesq_ult_pedido.Checked = False

    End Sub

    ''' <summary>
    ''' Checks all 56 boxes, the counterpart of Button2_Click. The change exists only on screen
    ''' until it is saved with F2 or bt_salvar.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        chk_cad_bairro.Checked = True
        chk_cad_cliente.Checked = True
        chk_cad_composicao_produto.Checked = True
        chk_cad_ct_pagar.Checked = True
        chk_cad_ct_rec.Checked = True
        chk_cad_empresa.Checked = True
        chk_cad_estoque.Checked = True
        chk_cad_familia.Checked = True
        chk_cad_fornecedor.Checked = True
        chk_cad_mesa.Checked = True
        chk_cad_produto.Checked = True
        chk_cad_usuario.Checked = True
        chk_pesq_cliente.Checked = True
        chk_pesq_produto.Checked = True
        chk_rel_cliente.Checked = True
        chk_rel_contas_pagar.Checked = True
        chk_rel_contas_receber.Checked = True
        chk_rel_estoque_minimo_maximo.Checked = True
        chk_rel_fornecedor.Checked = True
        chk_rel_lista_estoque.Checked = True
        chk_rel_lista_preco.Checked = True
        chk_lcto_caixa.Checked = True
        chk_pesq_apuracao_caixa.Checked = True
        chk_rel_vendas.Checked = True
        chk_rel_produtos_vendidos.Checked = True
        chk_rel_atend_garcom.Checked = True
        chk_pesq_itens_excluidos.Checked = True
        chk_pesq_resumo_produtos_vendidos.Checked = True
        chk_cadastro_entrega.Checked = True
        chk_diminuir_estoque.Checked = True
        chk_abre_caixa.Checked = True
        chk_pesq_gerencia.Checked = True
        chk_pesq_log.Checked = True
        chk_pesq_cupom.Checked = True
        chk_pesq_kardex.Checked = True
        chk_controle_produto.Checked = True
        chk_pesq_cartao.Checked = True
        chk_compara_periodo.Checked = True
        chk_pesq_entrega.Checked = True
        chk_ferramentas_cupom.Checked = True
        chk_pesq_movimento_despesa.Checked = True
        chk_permite_cancelar_item.Checked = True
        chk_baixa_varios_titulos_cp.Checked = True
        chk_baixa_contas_receber.Checked = True
        chk_produto_cliente.Checked = True
        chk_carregar_pesquisa_gerencial.Checked = True
        chk_cad_nf_entrada.Checked = True
        chk_pesq_nf_entrada.Checked = True
        chk_configuracao_welriza.Checked = True
        chk_excluir_venda_finalizada.Checked = True
        chk_pesq_venda_welriza.Checked = True
        chk_pesq_avaliacao.Checked = True
        chk_pesq_mov_produto.Checked = True
        chk_permite_cancelar_mesa.Checked = True
        chk_imp_ficha_tecnica.Checked = True
        chk_pesq_ult_pedido.Checked = True

    End Sub

End Class
