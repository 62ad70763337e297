' This partial form class loads one product into the registration screen and keeps its numeric and
' lookup fields consistent while the user edits them. Rotina_Atualizar_Produto copies the current
' row of TB into the controls. It then reuses TB for the family, supplier and category queries, so
' it must be called while TB sits on a product row. The LostFocus handlers turn typed numbers into
' two-decimal text, and the cost and margin handlers call Calcular_Venda to derive the sale and
' online prices. Every lookup replaces TB with a new recordset built through Comando_Parametrizado
' on the Conexao connection.
Partial Public Class frm_cad_produto
    Inherits System.Windows.Forms.Form

    Private Sub Rotina_Atualizar_Produto()
        ' Under this handler, a field value that cannot be converted, such as a database null
        ' assigned to Text, skips only that assignment. The control keeps its previous text and
        ' loading continues with the next line.
        On Error Resume Next


        ' The product id read here is reused at the category query below, so it must be loaded
        ' before the grid is built.
        txt_id_codigo.Text = TB.Fields("id_produto").Value
        txt_descricao.Text = TB.Fields("descricao").Value
        txt_codigo_barras.Text = TB.Fields("codigo_barras").Value
        txt_ncm.Text = TB.Fields("ncm").Value
        txt_um.Text = TB.Fields("um").Value
        txt_id_cfop.Text = TB.Fields("id_cfop").Value
        cmb_desc_cfop.Text = TB.Fields("descricao_cfop").Value
        cmb_produto_ativo.Text = TB.Fields("produto_ativo").Value
        txt_id_familia.Text = TB.Fields("id_familia").Value
        ' Format follows the current culture's decimal separator, so a cost of 12.5 shows as 12,50
        ' under a comma-decimal culture. That matches the "0,00" literals used by the handlers
        ' below.
        txt_valor_custo.Text = Format(TB.Fields("valor_custo").Value, "##0.00")
        txt_margem_venda.Text = Format(TB.Fields("margem_venda").Value, "##0.00")
        txt_valor_venda.Text = Format(TB.Fields("valor_venda").Value, "##0.00")
        txt_quantidade_estoque.Text = Format(TB.Fields("quantidade_estoque").Value, "##0.00")
        txt_estoque_minimo.Text = Format(TB.Fields("estoque_minimo").Value, "##0.00")
        txt_estoque_maximo.Text = Format(TB.Fields("estoque_maximo").Value, "##0.00")
        txt_ultimo_fornecedor.Text = TB.Fields("ultimo_fornecedor").Value
        txt_ultima_quantidade_comprada.Text = Format(TB.Fields("ultima_quantidade_comprada").Value, "##0.00")
        cmb_porta_saida.Text = TB.Fields("porta_saida").Value
        cmb_remover_produto.Text = TB.Fields("remover_produto").Value
        cmb_adicionar_produto.Text = TB.Fields("adicionar_produto").Value
        cmb_taxa_servico.Text = TB.Fields("taxa_servico").Value
        txt_id_sit_icms.Text = TB.Fields("id_origem_icms").Value
        cmb_desc_sit_icms.Text = TB.Fields("descricao_origem_icms").Value
        txt_id_ST.Text = TB.Fields("id_st").Value
        cmb_desc_ST.Text = TB.Fields("descricao_st").Value
        txt_aliq_icms.Text = Format(TB.Fields("aliq_icms").Value, "#0.00")
        txt_letra_aliquota.Text = TB.Fields("letra_aliquota").Value
        txt_descricao_completa.Text = TB.Fields("descricao_completa").Value
        cmb_produto_comodato.Text = TB.Fields("produto_comodato").Value
        txt_valor_comodato.Text = Format(TB.Fields("valor_comodato").Value, "#0.00")
        txt_produto_imprimir_1.Text = TB.Fields("produto_imprimir_1").Value
        txt_produto_imprimir_2.Text = TB.Fields("produto_imprimir_2").Value
        cmb_impressora_produto_imprimir_1.Text = TB.Fields("impressora_produto_imprimir_1").Value
        cmb_impressora_produto_imprimir_2.Text = TB.Fields("impressora_produto_imprimir_2").Value
        txt_prazo_validade.Text = TB.Fields("prazo_validade").Value
        cmb_carregar_opcao_automatico.Text = TB.Fields("carregar_opcao_automatico").Value
        txt_imprimir_complemento.Text = TB.Fields("imp_compl").Value
        cmb_flacionar_produto.Text = TB.Fields("flacionar_produto").Value
        txt_fornecedor.Text = TB.Fields("id_fornecedor").Value
        cmb_fornecedor.Text = TB.Fields("razao_social").Value
        cmb_imprimir_no_cupom_fiscal.Text = TB.Fields("imprimir_no_cupom_fiscal").Value
        txt_valor_ultima_compra.Text = Format(TB.Fields("valor_ultima_compra").Value, "#0.00")
        txt_cod_opcao.Text = TB.Fields("cod_opcao").Value
        txt_cest.Text = TB.Fields("cest").Value
        cmb_maior_preco.Text = TB.Fields("maior_preco").Value
        txt_valor_produto_welriza.Text = Format(TB.Fields("valor_produto_welriza").Value, "#0.00")
        txt_valor_produto_link.Text = Format(TB.Fields("valor_produto_link").Value, "#0.00")
        txt_valor_promocao_welriza.Text = Format(TB.Fields("valor_promocao_welriza").Value, "#0.00")
        cmb_venda_pausada_welriza.Text = TB.Fields("venda_pausada_welriza").Value
        txt_caminho_imagem.Text = TB.Fields("caminho_imagem").Value
        ' The picture box loads from the path text just assigned, so an empty or invalid path
        ' leaves no image rather than stopping the load.
        pct_imagem.ImageLocation = txt_caminho_imagem.Text
        cmb_produto_adicional.Text = TB.Fields("produto_adicional").Value
        cmb_produto_com_adicional.Text = TB.Fields("produto_com_adicional").Value
        txt_quantidade_opcionais_gratis.Text = TB.Fields("quantidade_opcionais_gratis").Value
        cmb_tipo_adicional.Text = TB.Fields("tipo_adicional").Value
        txt_perc_iva.Text = Format(TB.Fields("perc_iva").Value, "#0.00")
        txt_perc_red_icms.Text = Format(TB.Fields("perc_red_icms").Value, "#0.00")
        txt_id_ipi.Text = TB.Fields("id_ipi").Value
        cmb_desc_ipi.Text = TB.Fields("desc_ipi").Value
        txt_classe_enquadramento.Text = TB.Fields("classe_enquadramento").Value
        txt_perc_ipi.Text = Format(TB.Fields("perc_ipi").Value, "#0.00")
        txt_classificacao_fiscal.Text = TB.Fields("classificacao_fiscal_ipi").Value
        txt_id_pis.Text = TB.Fields("id_pis").Value
        cmb_desc_pis.Text = TB.Fields("desc_pis").Value
        txt_perc_pis.Text = Format(TB.Fields("perc_pis").Value, "#0.00")
        txt_id_cofins.Text = TB.Fields("id_cofins").Value
        cmb_desc_cofins.Text = TB.Fields("desc_cofins").Value
        txt_perc_cofins.Text = Format(TB.Fields("perc_cofins").Value, "#0.00")
        txt_tempo_de_preparo.Text = TB.Fields("tempo_de_preparo").Value
        ' Convert.ToString turns a null field into an empty string, so a null flag leaves the box
        ' unchecked. Only the exact text "Sim" checks it.
        If Convert.ToString(TB.Fields("tp_adic_mis").Value) = "Sim" Then
            chk_tp_adic_mis.Checked = True
        Else
            chk_tp_adic_mis.Checked = False
        End If
        If Convert.ToString(TB.Fields("tp_adic_gua").Value) = "Sim" Then
            chk_tp_adic_gua.Checked = True
        Else
            chk_tp_adic_gua.Checked = False
        End If
        If Convert.ToString(TB.Fields("tp_adic_adi").Value) = "Sim" Then
            chk_tp_adic_adi.Checked = True
        Else
            chk_tp_adic_adi.Checked = False
        End If
        If Convert.ToString(TB.Fields("tp_adic_pon").Value) = "Sim" Then
            chk_tp_adic_pon.Checked = True
        Else
            chk_tp_adic_pon.Checked = False
        End If
        If Convert.ToString(TB.Fields("tp_adic_out").Value) = "Sim" Then
            chk_tp_adic_out.Checked = True
        Else
            chk_tp_adic_out.Checked = False
        End If
        If Convert.ToString(TB.Fields("tp_adic_opc").Value) = "Sim" Then
            chk_tp_adic_opc.Checked = True
        Else
            chk_tp_adic_opc.Checked = False
        End If


        ' Every product field has been read by this point. From here on TB is replaced by new
        ' recordsets and no longer holds the product row.
        If txt_id_familia.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Comando_Parametrizado("Select * from familia where id_familia = ?", txt_id_familia.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' When no family matches the id, cmb_familia keeps whatever text it already had.
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                cmb_familia.Text = TB.Fields("descricao_familia").Value
            End If
        End If

        If txt_ultimo_fornecedor.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Comando_Parametrizado("Select * from fornecedor where id_fornecedor = ?", txt_ultimo_fornecedor.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                ' The supplier id gains the supplier's name, so "15" becomes "15 - " followed by
                ' the razao_social value. When no row matches, only the id remains.
                txt_ultimo_fornecedor.Text = txt_ultimo_fornecedor.Text & " - " & TB.Fields("razao_social").Value
            End If
        End If


        ' The grid is rebuilt from scratch with one row per option category, in id order. The
        ' third cell holds this product's "gratuitos" value for that category, or an empty string
        ' when the product has no row for it.
        dbg_categorias.Rows.Clear()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from categoria_opcao order by id_categoria", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' A failed Open is skipped by the error handler and leaves the recordset closed, so the
        ' state check keeps the loop from reading a recordset that never opened.
        If TB.State = ADODB.ObjectStateEnum.adStateOpen AndAlso TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                On Error Resume Next
                Dim Row As New DataGridViewRow
                Row.CreateCells(dbg_categorias)
                Row.Cells(0).Value = TB.Fields("id_categoria").Value
                Row.Cells(1).Value = TB.Fields("descricao_categoria").Value
                TBPESQ = New ADODB.Recordset
                TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' A separate query runs for each category. It is keyed by the product id from the
                ' form and the category id of the current TB row, and both are sent as text
                ' parameters.
                TBPESQ.Open(Comando_Parametrizado("Select * from categoria_opcao_produto where id_produto = ? and id_categoria = ?", txt_id_codigo.Text, TB.Fields("id_categoria").Value), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TBPESQ.RecordCount > 0 Then
                    TBPESQ.MoveFirst()
                    Row.Cells(2).Value = TBPESQ.Fields("gratuitos").Value
                Else
                    Row.Cells(2).Value = ""
                End If
                dbg_categorias.Rows.Add(Row)

                ' Advancing TB is the loop's only exit path, because EOF only turns true once
                ' MoveNext passes the last category.
                TB.MoveNext()
            Loop
        End If

        ' Carregar_Grid runs only after the category grid is filled, and by then TB no longer
        ' points at the product row.
        Carregar_Grid()
    End Sub

    Private Sub txt_valor_custo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_valor_custo.KeyPress
        ' The typed character's code goes through SoNumeros. A result of zero marks the key as
        ' rejected, and Handled = True drops it before it reaches the box.
        Dim Key As Short = Asc(e.KeyChar)
        Key = SoNumeros(Key)
        If (Key = 0) Then
            e.Handled = True
        End If
    End Sub
    Private Sub txt_valor_custo_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_custo.LostFocus

        If txt_valor_custo.Text <> "" Then
            ' IsNumeric guards the conversion, so text such as "abc" becomes 0 and shows as 0,00
            ' instead of raising an error.
            Dim n As Double = If(IsNumeric(txt_valor_custo.Text), CDbl(txt_valor_custo.Text), 0)
            txt_valor_custo.Text = n.ToString("#0.00")
        Else
            txt_valor_custo.Text = "0,00"
        End If
        ' Leaving the cost box always recalculates the sale price from the cost and the current
        ' margin.
        Calcular_Venda()
    End Sub

    Private Sub txt_margem_venda_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_margem_venda.KeyPress
        Dim Key As Short = Asc(e.KeyChar)
        Key = SoNumeros(Key)
        If (Key = 0) Then
            e.Handled = True
        End If
    End Sub
    Private Sub txt_margem_venda_LostFocus(sender As Object, e As EventArgs) Handles txt_margem_venda.LostFocus
        If txt_margem_venda.Text <> "" Then
            ' The text is converted to Double implicitly, using the current culture's decimal
            ' separator.
            Dim n As Double = txt_margem_venda.Text
            txt_margem_venda.Text = n.ToString("#0.00")
        Else
            txt_margem_venda.Text = "0,00"
        End If
        Calcular_Venda()
    End Sub

    Private Sub txt_valor_venda_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_venda.LostFocus
        If txt_valor_venda.Text <> "" Then
            Dim n As Double = txt_valor_venda.Text
            txt_valor_venda.Text = n.ToString("#0.00")
        Else
            txt_valor_venda.Text = "0,00"
        End If
        ' A sale price of zero leaves the margin untouched. Otherwise the margin is derived back
        ' from sale and cost: cost 8,00 and sale 10,00 give (10 / 8 - 1) * 100 = 25,00.
        If txt_valor_venda.Text <> "0,00" Then
            ' A zero cost gives a margin of 0,00, so no division by zero takes place.
            If txt_valor_custo.Text = 0 Then
                txt_margem_venda.Text = "0,00"
            Else
                txt_margem_venda.Text = Format(((txt_valor_venda.Text / txt_valor_custo.Text) - 1) * 100, "0.00")
            End If

        End If
        ' The online price follows the sale price as in Calcular_Venda: equal to it when
        ' vAdicionarTaxaPreco is zero, otherwise 10,00 becomes 10,00 * 1,0639 = 10,64.
        If vAdicionarTaxaPreco = 0 Then
            txt_valor_produto_welriza.Text = txt_valor_venda.Text
        Else
            txt_valor_produto_welriza.Text = Format(txt_valor_venda.Text * 1.0639, "0.00")
        End If
        ' The link price always copies the sale price as entered, with no rate applied.
        txt_valor_produto_link.Text = txt_valor_venda.Text
    End Sub

    Private Sub cmb_familia_GotFocus(sender As Object, e As EventArgs) Handles cmb_familia.GotFocus
        ' The list is emptied every time the box gains focus, before Carregar_Familia runs.
        cmb_familia.Items.Clear()
        Carregar_Familia()
    End Sub
    Private Sub cmb_familia_LostFocus(sender As Object, e As EventArgs) Handles cmb_familia.LostFocus
        ' This converts the chosen family description back to its id. If several families share a
        ' description, the first row returned wins. With no match, the previous id stays in place.
        If cmb_familia.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Comando_Parametrizado("Select * from familia where descricao_familia = ?", cmb_familia.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                txt_id_familia.Text = TB.Fields("id_familia").Value
            End If
        End If
    End Sub

    Private Sub Calcular_Venda()


        ' Sale price is cost times one plus the margin percent. For example, cost 10,00 with
        ' margin 25 gives 10 * 1,25 = 12,50. Setting the text here does not fire the sale box's
        ' LostFocus, so the margin is not derived again.
        txt_valor_venda.Text = Format(txt_valor_custo.Text * ((txt_margem_venda.Text / 100) + 1), "##0.00")
        ' When vAdicionarTaxaPreco is zero the welriza price equals the sale price. Otherwise 12,50
        ' becomes 12,50 * 1,0639 = 13,30.
        If vAdicionarTaxaPreco = 0 Then
            txt_valor_produto_welriza.Text = txt_valor_venda.Text
        Else
            txt_valor_produto_welriza.Text = Format(txt_valor_venda.Text * 1.0639, "0.00")
        End If

    End Sub

    Private Sub txt_estoque_minimo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_estoque_minimo.KeyPress
        Dim Key As Short = Asc(e.KeyChar)
        Key = SoNumeros(Key)
        If (Key = 0) Then
            e.Handled = True
        End If
    End Sub
    Private Sub txt_estoque_maximo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_estoque_maximo.KeyPress
        Dim Key As Short = Asc(e.KeyChar)
        Key = SoNumeros(Key)
        If (Key = 0) Then
            e.Handled = True
        End If
    End Sub

    Private Sub bt_excluir_Click(sender As Object, e As EventArgs) Handles bt_excluir.Click
        Rotina_Excluir_Produto()
    End Sub

    Private Sub cmb_desc_cfop_LostFocus(sender As Object, e As EventArgs) Handles cmb_desc_cfop.LostFocus
        ' Together with txt_id_cfop_LostFocus, this keeps the CFOP id and its description in step,
        ' with each box looking up the other. With no match, the other box keeps its text.
        If cmb_desc_cfop.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Comando_Parametrizado("Select * from cfop where descricao_cfop = ?", cmb_desc_cfop.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                txt_id_cfop.Text = TB.Fields("id_cfop").Value
            End If
        End If
    End Sub

    Private Sub bt_adicionar_cfop_Click(sender As Object, e As EventArgs)
        ' A CFOP row is inserted only when both the id and the description are filled in. Execute
        ' runs the command directly, without opening a recordset.
        If txt_id_cfop.Text <> "" Then
            If cmb_desc_cfop.Text <> "" Then
                Comando_Parametrizado("insert into cfop (id_cfop,descricao_cfop) values (?,?)", txt_id_cfop.Text, cmb_desc_cfop.Text).Execute()
            End If
        End If
    End Sub

    Private Sub txt_id_cfop_LostFocus(sender As Object, e As EventArgs) Handles txt_id_cfop.LostFocus
        If txt_id_cfop.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Comando_Parametrizado("Select * from cfop where id_cfop = ?", txt_id_cfop.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                cmb_desc_cfop.Text = TB.Fields("descricao_cfop").Value
            End If
        End If
    End Sub

    Private Sub cmb_desc_sit_icms_LostFocus(sender As Object, e As EventArgs) Handles cmb_desc_sit_icms.LostFocus
        If cmb_desc_sit_icms.Text <> "" Then
            ' The ICMS origin id is taken as the first character of the chosen description, so a
            ' description starting "2 - " yields "2". Clearing the description clears the id.
            txt_id_sit_icms.Text = Mid(cmb_desc_sit_icms.Text, 1, 1)
        Else
            txt_id_sit_icms.Text = ""
        End If
    End Sub

    Private Sub cmb_desc_ST_LostFocus(sender As Object, e As EventArgs) Handles cmb_desc_ST.LostFocus
        If cmb_desc_ST.Text <> "" Then
            ' The ST id is the first three characters of the description, so a description
            ' starting "060" yields "060". A shorter description is taken whole by Mid.
            txt_id_ST.Text = Mid(cmb_desc_ST.Text, 1, 3)
        Else
            txt_id_ST.Text = ""
        End If
    End Sub

    Private Sub txt_aliq_icms_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_aliq_icms.KeyPress
        Dim Key As Short = Asc(e.KeyChar)
        Key = SoNumeros(Key)
        If (Key = 0) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' The value is formatted once the box loses focus, so typing is not rewritten on each
    ''' keystroke.
    ''' </summary>
    Private Sub txt_aliq_icms_LostFocus(sender As Object, e As EventArgs) Handles txt_aliq_icms.LostFocus
        If txt_aliq_icms.Text <> "" Then
            Dim n As Double = If(IsNumeric(txt_aliq_icms.Text), CDbl(txt_aliq_icms.Text), 0)
            txt_aliq_icms.Text = n.ToString("#0.00")
        Else
            txt_aliq_icms.Text = "0,00"
        End If
    End Sub

    Private Sub txt_descricao_LostFocus(sender As Object, e As EventArgs) Handles txt_descricao.LostFocus
        ' The description is stored in upper case once the user leaves the box, whatever case was
        ' typed.
        txt_descricao.Text = txt_descricao.Text.ToUpper
    End Sub

    Private Sub txt_valor_comodato_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_valor_comodato.KeyPress
        Dim Key As Short = Asc(e.KeyChar)
        Key = SoNumeros(Key)
        If (Key = 0) Then
            e.Handled = True
        End If
    End Sub
    Private Sub txt_valor_comodato_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_comodato.LostFocus
        If txt_valor_comodato.Text <> "" Then
            ' This uses the same implicit conversion as the margin box. An empty box becomes the
            ' literal 0,00.
            Dim n As Double = txt_valor_comodato.Text
            txt_valor_comodato.Text = n.ToString("#0.00")
        Else
            txt_valor_comodato.Text = "0,00"
        End If
    End Sub

    ''' <summary>
    ''' This builds a Command but does not run it. Callers either pass it to Recordset.Open, which
    ''' then uses the command's connection, or call Execute themselves. Each "?" in the SQL is bound
    ''' by position to the matching value, so the number and order of the values must match the
    ''' placeholders.
    ''' </summary>
    Private Function Comando_Parametrizado(sql As String, ParamArray valores() As Object) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = sql
        For Each valor As Object In valores
            ' Every value, including numeric ids, is appended as an unnamed varchar input
            ' parameter of size 255, in the order the values were passed.
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, valor))
        Next
        Return cmd
    End Function

End Class
