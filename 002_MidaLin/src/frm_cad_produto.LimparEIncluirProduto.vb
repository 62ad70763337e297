' Manages the product registration form: keyboard shortcuts, resetting every field to its
' defaults, and writing a new product row plus its per-category free-option counts through ADODB.
' Field values leave the form only through Criar_Comando, which binds them as text parameters in
' the order given to the "?" placeholders. Salvar_Produto relies on shared state: the sql
' variable, the Conexao connection, the TBCategoria recordset and the vTp_Adic_* flags.
' Rotina_Limpar_Produto resets those flags and the category grid, so nothing from the previous
' product is carried into the next save.
Imports ADODB

Partial Public Class frm_cad_produto
    Inherits System.Windows.Forms.Form

    Private Sub frm_cad_produto_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' F2 saves, F3 deletes, F4 opens product search and F5 clears the form. Each key is
        ' checked separately, so only the matching branch runs.
        If e.KeyCode = Keys.F2 Then Call Rotina_Salvar_Produto()
        If e.KeyCode = Keys.F3 Then Call Rotina_Excluir_Produto()
        If e.KeyCode = Keys.F4 Then
            ' MdiParent is set before Show so the search form opens inside the menu window.
            frm_pesq_produto.MdiParent = frm_menu
            frm_pesq_produto.Show()
        End If
        If e.KeyCode = Keys.F5 Then Call Rotina_Limpar_Produto()
        ' The tax import is modal, so this form waits until it closes; then it is disposed, as Compor
        ' em lote is (Button14_Click).
        If e.KeyCode = Keys.F12 Then frm_cad_produto_import_imposto.ShowDialog() : frm_cad_produto_import_imposto.Dispose()

        ' Escape closes the form without saving.
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub Carregar_Banco_Welriza()

    End Sub

    ''' <summary>
    ''' Resets every input to its blank or default state. Numeric boxes get comma-decimal text such
    ''' as "0,00", which is the format Salvar_Produto turns into dot decimals. Yes/no combos get
    ''' their defaults, such as "Sim" for service charge and "Nao" for loan.
    ''' </summary>
    Private Sub Rotina_Limpar_Produto()

        txt_id_codigo.Text = ""
        txt_descricao.Text = ""
        cmb_produto_ativo.Text = ""
        txt_codigo_barras.Text = ""
        txt_ncm.Text = ""
        txt_um.Text = ""
        txt_id_familia.Text = ""
        cmb_familia.Text = ""
        txt_valor_custo.Text = "0,00"
        txt_margem_venda.Text = "0,00"
        txt_valor_venda.Text = "0,00"
        txt_quantidade_estoque.Text = "0,00"
        txt_estoque_minimo.Text = "0,00"
        txt_estoque_maximo.Text = "0,00"
        txt_ultimo_fornecedor.Text = ""
        txt_ultima_quantidade_comprada.Text = "0,00"
        cmb_porta_saida.Text = ""
        cmb_remover_produto.Text = ""
        cmb_adicionar_produto.Text = ""
        cmb_taxa_servico.Text = "Sim"
        txt_id_cfop.Text = ""
        cmb_desc_cfop.Text = ""
        txt_id_sit_icms.Text = ""
        cmb_desc_sit_icms.Text = ""
        txt_id_ST.Text = ""
        cmb_desc_ST.Text = ""
        txt_aliq_icms.Text = "0,00"
        txt_letra_aliquota.Text = ""
        txt_descricao_completa.Text = ""
        cmb_produto_comodato.Text = "Nao"
        txt_valor_comodato.Text = "0,00"
        txt_produto_imprimir_1.Text = ""
        txt_produto_imprimir_2.Text = ""
        cmb_impressora_produto_imprimir_1.Text = ""
        cmb_impressora_produto_imprimir_2.Text = ""
        txt_prazo_validade.Text = "0"
        cmb_carregar_opcao_automatico.Text = "Não"
        txt_imprimir_complemento.Text = ""
        cmb_flacionar_produto.Text = "Nao"
        txt_fornecedor.Text = ""
        cmb_fornecedor.Text = ""
        cmb_imprimir_no_cupom_fiscal.Text = "Sim"
        txt_cod_opcao.Text = ""
        txt_cest.Text = ""
        txt_quantidade.Text = "0,0000"
        cmb_maior_preco.Text = "Nao"
        txt_valor_produto_welriza.Text = "0,00"
        txt_valor_produto_link.Text = "0,00"
        txt_valor_promocao_welriza.Text = "0,00"
        cmb_venda_pausada_welriza.Text = "Nao"
        cmb_produto_adicional.Text = "Nao"
        cmb_produto_com_adicional.Text = "Nao"
        txt_quantidade_opcionais_gratis.Text = "0"
        cmb_tipo_adicional.Text = ""
        chk_tp_adic_mis.Checked = False
        chk_tp_adic_gua.Checked = False
        chk_tp_adic_adi.Checked = False
        chk_tp_adic_pon.Checked = False
        chk_tp_adic_out.Checked = False
        chk_tp_adic_opc.Checked = False
        txt_caminho_imagem.Text = ""
        ' The path was just emptied, so the picture box no longer shows the previous image.
        pct_imagem.ImageLocation = txt_caminho_imagem.Text
        txt_perc_iva.Text = "0,00"
        txt_perc_red_icms.Text = "0,00"
        txt_id_ipi.Text = ""
        cmb_desc_ipi.Text = ""
        txt_classe_enquadramento.Text = ""
        txt_perc_ipi.Text = "0,00"
        txt_classificacao_fiscal.Text = ""

        txt_id_pis.Text = ""
        cmb_desc_pis.Text = ""

        txt_perc_pis.Text = "0,00"
        txt_id_cofins.Text = ""
        cmb_desc_cofins.Text = ""
        txt_perc_cofins.Text = "0,00"
        lbl_valor_da_composição.Text = "0,00"

        txt_tempo_de_preparo.Text = "0"

        ' Returns to TabPage2 and puts the cursor in the code box, ready for the next entry.
        TabControl1.SelectedTab = TabPage2
        txt_id_codigo.Focus()

        ' These flags are stored as the tp_adic_* columns on insert. They are not tied to the
        ' checkboxes above, so they must be reset here as well.
        vTp_Adic_Mis = ""
        vTP_Adic_Gua = ""
        vTP_Adic_Adi = ""
        vTP_Adic_Pon = ""
        vTP_Adic_Out = ""
        vTP_Adic_Opc = ""

        ' Empties the category grid and unchecks the option, so the next save writes no category
        ' rows unless new ones are entered.
        dbg_categorias.Rows.Clear()
        chk_possui_adicionais.Checked = False


    End Sub

    ''' <summary>
    ''' Turns Enter into Tab so the user moves from field to field. Setting Handled keeps the Enter
    ''' itself from reaching the control.
    ''' </summary>
    Private Sub frm_cad_produto_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Each value becomes an adVarWChar input parameter, appended in argument order. ADO binds them
    ''' by position to the "?" marks, so the order of arguments must match the order of the
    ''' placeholders. Nothing and DBNull are sent as an empty string. The size is the text length
    ''' but never less than 1, so "12.50" has size 5 and "" has size 1. Numbers pass through CStr,
    ''' so every value reaches the database as text.
    ''' </summary>
    Private Function Criar_Comando(ByVal texto As String, ByVal ParamArray valores() As Object) As Command
        Dim cmd As New Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        cmd.CommandType = CommandTypeEnum.adCmdText
        For Each valor As Object In valores
            Dim texto_valor As String = If(valor Is Nothing OrElse IsDBNull(valor), "", CStr(valor))
            cmd.Parameters.Append(cmd.CreateParameter("", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(texto_valor)), texto_valor))
        Next
        Return cmd
    End Function

    Private Sub Salvar_Produto()
        ' The 16th column, quantidade_estoque, gets the literal '0.00' instead of a placeholder. A
        ' new product therefore starts with zero stock whatever the stock box shows, and that box
        ' is not among the arguments. Every other column takes the next argument in the list
        ' below.
        sql = "insert into produto (id_produto,descricao,codigo_barras,ncm,um,produto_ativo,id_familia,valor_custo,margem_venda,valor_venda,estoque_minimo,estoque_maximo,porta_saida,remover_produto,adicionar_produto," & _
                    "quantidade_estoque,taxa_servico,id_cfop,id_origem_icms,descricao_origem_icms, id_st,descricao_st,aliq_icms,letra_aliquota,descricao_completa,produto_comodato," & _
                    "valor_comodato,produto_imprimir_1,produto_imprimir_2, impressora_produto_imprimir_1,impressora_produto_imprimir_2,prazo_validade,descricao_cfop,carregar_opcao_automatico,imp_compl,flacionar_produto,id_fornecedor, razao_social,imprimir_no_cupom_fiscal,cod_opcao,cest,caminho_imagem," & _
                    "imagem,valor_produto_welriza,valor_promocao_welriza,venda_pausada_welriza,maior_preco,produto_adicional, produto_com_adicional,quantidade_opcionais_gratis,tipo_adicional,tp_adic_mis,tp_adic_gua,tp_adic_adi,tp_adic_pon,tp_adic_out,tp_adic_opc,valor_produto_link, perc_iva,perc_red_icms,id_ipi,desc_ipi,classe_enquadramento,perc_ipi,classificacao_fiscal_ipi,id_pis,desc_pis,perc_pis,id_cofins,desc_cofins, perc_cofins,tempo_de_preparo) " & _
                    "values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
                    "?, ?, ?, ?, ?, '0.00', " & _
                    "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
                    "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
                    "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
                    "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
                    "?, ?, ?, ?, ?, ?, ?, ?, ?, ?, " & _
                    "?, ?, ?, ?, ?, ?)"
        ' Decimal fields are typed with a comma and sent with a dot, e.g. "12,50" becomes "12.50".
        ' The imagem value is caminho_imagem from its 24th character on (the file name after
        ' c:\evrevo\fotos_evrevo\), at most 200 characters. A shorter path gives an empty string.
        Criar_Comando(sql, txt_id_codigo.Text, txt_descricao.Text, txt_codigo_barras.Text, txt_ncm.Text, txt_um.Text, cmb_produto_ativo.Text, txt_id_familia.Text, Replace(txt_valor_custo.Text, ",", "."), Replace(txt_margem_venda.Text, ",", "."), Replace(txt_valor_venda.Text, ",", "."), _
                      Replace(txt_estoque_minimo.Text, ",", "."), Replace(txt_estoque_maximo.Text, ",", "."), cmb_porta_saida.Text, cmb_remover_produto.Text, cmb_adicionar_produto.Text, _
                      cmb_taxa_servico.Text, txt_id_cfop.Text, txt_id_sit_icms.Text, cmb_desc_sit_icms.Text, txt_id_ST.Text, cmb_desc_ST.Text, Replace(txt_aliq_icms.Text, ",", "."), txt_letra_aliquota.Text, txt_descricao_completa.Text, cmb_produto_comodato.Text, _
                      Replace(txt_valor_comodato.Text, ",", "."), txt_produto_imprimir_1.Text, txt_produto_imprimir_2.Text, cmb_impressora_produto_imprimir_1.Text, cmb_impressora_produto_imprimir_2.Text, txt_prazo_validade.Text, cmb_desc_cfop.Text, cmb_carregar_opcao_automatico.Text, txt_imprimir_complemento.Text, cmb_flacionar_produto.Text, _
                      txt_fornecedor.Text, cmb_fornecedor.Text, cmb_imprimir_no_cupom_fiscal.Text, txt_cod_opcao.Text, txt_cest.Text, txt_caminho_imagem.Text, Mid(txt_caminho_imagem.Text, 24, 200), Replace(txt_valor_produto_welriza.Text, ",", "."), Replace(txt_valor_promocao_welriza.Text, ",", "."), cmb_venda_pausada_welriza.Text, _
                      cmb_maior_preco.Text, cmb_produto_adicional.Text, cmb_produto_com_adicional.Text, txt_quantidade_opcionais_gratis.Text, cmb_tipo_adicional.Text, vTp_Adic_Mis, vTP_Adic_Gua, vTP_Adic_Adi, vTP_Adic_Pon, vTP_Adic_Out, _
                      vTP_Adic_Opc, Replace(txt_valor_produto_link.Text, ",", "."), Replace(txt_perc_iva.Text, ",", "."), Replace(txt_perc_red_icms.Text, ",", "."), txt_id_ipi.Text, cmb_desc_ipi.Text, txt_classe_enquadramento.Text, Replace(txt_perc_ipi.Text, ",", "."), txt_classificacao_fiscal.Text, txt_id_pis.Text, _
                      cmb_desc_pis.Text, Replace(txt_perc_pis.Text, ",", "."), txt_id_cofins.Text, cmb_desc_cofins.Text, Replace(txt_perc_cofins.Text, ",", "."), txt_tempo_de_preparo.Text).Execute()

        ' Category rows are written only when the add-ons option is checked and after the product
        ' row has been inserted.
        If chk_possui_adicionais.Checked = True Then

            ' Cell 0 holds the category id and cell 2 the number of free options. Rows whose cell
            ' 2 is empty are skipped.
            For i = 0 To dbg_categorias.RowCount - 1
                If dbg_categorias.Rows(i).Cells(2).Value <> "" Then

                    ' A client-side cursor is used so that RecordCount gives the real number of
                    ' rows, which decides between insert and update.
                    TBCategoria = New Recordset
                    TBCategoria.CursorLocation = CursorLocationEnum.adUseClient
                    TBCategoria.Open(Criar_Comando("Select * from categoria_opcao_produto where id_categoria = ? and id_produto = ?", dbg_categorias.Rows(i).Cells(0).Value, txt_id_codigo.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    ' This works as an upsert keyed on category and product. For example, if
                    ' category 5 already has a row for this product, its gratuitos value is
                    ' replaced; otherwise a new row is created.
                    If TBCategoria.RecordCount = 0 Then

                        sql = "insert into categoria_opcao_produto(id_categoria,id_produto,gratuitos) " &
                         "values (?, ?, ?)"
                        ' CInt turns the cell into an integer before it is sent as text, so "3"
                        ' becomes 3 and then "3". A non-numeric cell raises an error at this
                        ' point.
                        Criar_Comando(sql, dbg_categorias.Rows(i).Cells(0).Value, txt_id_codigo.Text, CInt(dbg_categorias.Rows(i).Cells(2).Value)).Execute()

                    Else

                        sql = "update categoria_opcao_produto set gratuitos = ? where id_categoria = ? and id_produto = ?"
                        ' The update passes the raw cell value, with parameters in the order
                        ' gratuitos, category and product to match the placeholders.
                        Criar_Comando(sql, dbg_categorias.Rows(i).Cells(2).Value, dbg_categorias.Rows(i).Cells(0).Value, txt_id_codigo.Text).Execute()

                    End If
                    ' The recordset is closed on every pass because TBCategoria is replaced by a
                    ' new recordset on the next matching row.
                    TBCategoria.Close()

                End If

            Next
        End If
    End Sub

End Class
