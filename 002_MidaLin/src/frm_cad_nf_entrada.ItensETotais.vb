' Handles the item-entry and totals part of the inbound invoice form. Leaving the code, barcode or
' description field looks up the product and fills the item fields. Numeric fields are filtered
' while typing and reformatted on leaving. Saved items are inserted into nf_compra_b through
' parameterized ADODB commands. After each insert or delete, the grid is reloaded for the current
' supplier and invoice number, and the header totals are rebuilt from those rows. The handlers
' share the recordset TB, the connection Conexao and vValorAntigoProduto, which the description
' lookup sets and the unit-value check reads.
Imports ADODB
Imports MidaLin.mod_abrir_mysql
Partial Public Class frm_cad_nf_entrada
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a text command on Conexao with one input parameter per value, bound to the ?
    ''' placeholders in the order the values are passed. Every value is converted to a string and
    ''' sent as adVarWChar. The size is the string length but at least 1, so an empty value still
    ''' gets size 1 rather than 0. Callers either Execute the command or pass it to Recordset.Open.
    ''' </summary>
    Private Function Criar_Comando(ByVal pSql As String, ByVal ParamArray pValores() As Object) As Command
        Dim cmd As New Command
        cmd.ActiveConnection = Conexao
        cmd.CommandType = CommandTypeEnum.adCmdText
        cmd.CommandText = pSql
        For Each vValor As Object In pValores
            cmd.Parameters.Append(cmd.CreateParameter(, DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(Len(CStr(vValor)), 1), CStr(vValor)))
        Next
        Return cmd
    End Function

    ''' <summary>
    ''' Looks up the product by its code once the field is left. The code is zero-padded to six
    ''' characters first, so typing 42 searches for 000042 and the box keeps the padded form. A
    ''' match fills barcode, description and unit; no match shows a message and empties the code.
    ''' This lookup does not set the unit value or vValorAntigoProduto.
    ''' </summary>
    Private Sub txt_cod_prod_LostFocus(sender As Object, e As EventArgs) Handles txt_cod_prod.LostFocus
        If txt_cod_prod.Text = "" Then
            Exit Sub
        End If
        txt_cod_prod.Text = txt_cod_prod.Text.PadLeft(6, "0")
        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from produto where id_produto = ?", txt_cod_prod.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' RecordCount gives a real count here because the recordset uses a client-side cursor.
        If TB.RecordCount > 0 Then
            txt_barras.Text = TB.Fields.Item("codigo_barras").Value
            cmb_descricao_produto.Text = TB.Fields.Item("descricao").Value
            txt_um.Text = TB.Fields.Item("um").Value
        Else
            MsgBox("Registro não encontrado.", vbInformation, "Informação.")
            txt_cod_prod.Text = ""
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' Searches by barcode only while the product is not yet identified: the code and description
    ''' are empty and a barcode was typed. If the code lookup already filled the fields, leaving
    ''' this box does nothing. On no match, focus returns to the barcode field instead of clearing
    ''' it.
    ''' </summary>
    Private Sub txt_barras_LostFocus(sender As Object, e As EventArgs) Handles txt_barras.LostFocus
        If txt_cod_prod.Text = "" And txt_barras.Text <> "" And cmb_descricao_produto.Text = "" Then
            TB = New Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from produto where codigo_barras = ?", txt_barras.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                txt_cod_prod.Text = TB.Fields.Item("id_produto").Value
                cmb_descricao_produto.Text = TB.Fields.Item("descricao").Value
                txt_um.Text = TB.Fields.Item("um").Value
            Else
                MsgBox("Registro não encontrado.", vbInformation, "Informação.")
                txt_barras.Focus()
            End If
            TB.Close()
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' The only lookup that also loads the product's base value. It shows that value with two
    ''' decimals in the unit-value box and stores it in vValorAntigoProduto for the comparison made
    ''' when the unit value is left. The description must match exactly; no match only shows a
    ''' message and leaves the other fields as they are.
    ''' </summary>
    Private Sub cmb_descricao_produto_LostFocus(sender As Object, e As EventArgs) Handles cmb_descricao_produto.LostFocus
        If cmb_descricao_produto.Text = "" Then
            Exit Sub
        End If
        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from produto where descricao = ?", cmb_descricao_produto.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            txt_cod_prod.Text = TB.Fields.Item("id_produto").Value
            txt_barras.Text = TB.Fields.Item("codigo_barras").Value
            txt_um.Text = TB.Fields.Item("um").Value
            txt_vlr_unitario.Text = Format(TB.Fields.Item("valor_base").Value, "#0.00")
            vValorAntigoProduto = TB.Fields.Item("valor_base").Value
        Else
            MsgBox("Cadastro de produto não encontrado.", vbInformation, "Informação.")
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' SoNumeros returns 0 for a key to reject, and marking the event handled keeps that key out of
    ''' the box; the same filter is repeated for each numeric field below.
    ''' </summary>
    Private Sub txt_quantidade_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_quantidade.KeyPress
        Dim vKeyAscii As Short
        vKeyAscii = Asc(e.KeyChar)
        vKeyAscii = SoNumeros(vKeyAscii)
        If vKeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Normalizes the quantity to three decimals, so 2,5 becomes 2,500, and turns an empty box into
    ''' 0,000 so that CDbl in Calcular_Total_Produto has a number to parse. The item total is
    ''' recalculated every time.
    ''' </summary>
    Private Sub txt_quantidade_LostFocus(sender As Object, e As EventArgs) Handles txt_quantidade.LostFocus
        Dim num As Double
        If txt_quantidade.Text <> "" Then
            num = CDbl(txt_quantidade.Text)
            txt_quantidade.Text = num.ToString("#0.000")
        Else
            txt_quantidade.Text = "0,000"
        End If
        Calcular_Total_Produto()

    End Sub

    ''' <summary>
    ''' Multiplies quantity by unit value and shows two decimals, so 2,500 times 3,2000 gives 8,00.
    ''' Both boxes must hold parseable numbers or CDbl raises an error.
    ''' </summary>
    Private Sub Calcular_Total_Produto()
        txt_vlr_total.Text = Format(CDbl(txt_quantidade.Text) * CDbl(txt_vlr_unitario.Text), "#0.00")
    End Sub

    Private Sub txt_vlr_unitario_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_vlr_unitario.KeyPress
        Dim vKeyAscii As Short
        vKeyAscii = Asc(e.KeyChar)
        vKeyAscii = SoNumeros(vKeyAscii)
        If vKeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Normalizes the unit value to four decimals, then compares it with vValorAntigoProduto from
    ''' the last description lookup. The prompt appears whenever the two differ. Answering No
    ''' restores the stored value, so a stored 10 with a typed 12,5 goes back to 10,0000. The item
    ''' total is then recalculated with whichever value remains.
    ''' </summary>
    Private Sub txt_vlr_unitario_LostFocus(sender As Object, e As EventArgs) Handles txt_vlr_unitario.LostFocus
        Dim num As Double
        If txt_vlr_unitario.Text <> "" Then
            num = CDbl(txt_vlr_unitario.Text)
            txt_vlr_unitario.Text = num.ToString("#0.0000")
        Else
            txt_vlr_unitario.Text = "0,0000"
        End If
        If CDbl(txt_vlr_unitario.Text) <> vValorAntigoProduto Then
            vPesquisa0 = MsgBox("O valor que esta sendo lançado é  MAIOR do que o VALOR DE CUSTO informado no CADASTRO DO PRODUTO.", vbQuestion + vbYesNo, "Informação.")
            If vPesquisa0 = vbNo Then
                txt_vlr_unitario.Text = vValorAntigoProduto.ToString("#0.0000")
            End If

        End If
        Calcular_Total_Produto()
    End Sub

    Private Sub txt_vlr_icms_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_vlr_icms.KeyPress
        Dim vKeyAscii As Short
        vKeyAscii = Asc(e.KeyChar)
        vKeyAscii = SoNumeros(vKeyAscii)
        If vKeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Item ICMS and IPI are kept to two decimals. They do not feed the item total; they are only
    ''' written to valor_icms and valor_ipi when the item is saved.
    ''' </summary>
    Private Sub txt_vlr_icms_LostFocus(sender As Object, e As EventArgs) Handles txt_vlr_icms.LostFocus
        Dim num As Double
        If txt_vlr_icms.Text <> "" Then
            num = CDbl(txt_vlr_icms.Text)
            txt_vlr_icms.Text = num.ToString("#0.00")
        Else
            txt_vlr_icms.Text = "0,00"
        End If

    End Sub

    Private Sub txt_vlr_ipi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_vlr_ipi.KeyPress
        Dim vKeyAscii As Short
        vKeyAscii = Asc(e.KeyChar)
        vKeyAscii = SoNumeros(vKeyAscii)
        If vKeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_vlr_ipi_LostFocus(sender As Object, e As EventArgs) Handles txt_vlr_ipi.LostFocus
        Dim num As Double
        If txt_vlr_ipi.Text <> "" Then
            num = CDbl(txt_vlr_ipi.Text)
            txt_vlr_ipi.Text = num.ToString("#0.00")
        Else
            txt_vlr_ipi.Text = "0,00"
        End If

    End Sub

    Private Sub txt_quantidade_transportadora_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_quantidade_transportadora.KeyPress
        Dim vKeyAscii As Short
        vKeyAscii = Asc(e.KeyChar)
        vKeyAscii = SoNumeros(vKeyAscii)
        If vKeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The transport quantity and the gross and net weights below are formatted to two decimals
    ''' and, unlike the header charges, trigger no recalculation.
    ''' </summary>
    Private Sub txt_quantidade_transportadora_LostFocus(sender As Object, e As EventArgs) Handles txt_quantidade_transportadora.LostFocus
        Dim num As Double
        If txt_quantidade_transportadora.Text <> "" Then
            num = CDbl(txt_quantidade_transportadora.Text)
            txt_quantidade_transportadora.Text = num.ToString("#0.00")
        Else
            txt_quantidade_transportadora.Text = "0,00"
        End If

    End Sub

    Private Sub txt_peso_bruto_transportadora_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_peso_bruto_transportadora.KeyPress
        Dim vKeyAscii As Short
        vKeyAscii = Asc(e.KeyChar)
        vKeyAscii = SoNumeros(vKeyAscii)
        If vKeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_peso_bruto_transportadora_LostFocus(sender As Object, e As EventArgs) Handles txt_peso_bruto_transportadora.LostFocus
        Dim num As Double
        If txt_peso_bruto_transportadora.Text <> "" Then
            num = CDbl(txt_peso_bruto_transportadora.Text)
            txt_peso_bruto_transportadora.Text = num.ToString("#0.00")
        Else
            txt_peso_bruto_transportadora.Text = "0,00"
        End If

    End Sub

    Private Sub txt_peso_liquido_transportadora_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_peso_liquido_transportadora.KeyPress
        Dim vKeyAscii As Short
        vKeyAscii = Asc(e.KeyChar)
        vKeyAscii = SoNumeros(vKeyAscii)
        If vKeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_peso_liquido_transportadora_LostFocus(sender As Object, e As EventArgs) Handles txt_peso_liquido_transportadora.LostFocus
        Dim num As Double
        If txt_peso_liquido_transportadora.Text <> "" Then
            num = CDbl(txt_peso_liquido_transportadora.Text)
            txt_peso_liquido_transportadora.Text = num.ToString("#0.00")
        Else
            txt_peso_liquido_transportadora.Text = "0,00"
        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Gravar_Produto()
    End Sub

    ''' <summary>
    ''' Validates in order and stops at the first failure. Supplier, invoice number and product code
    ''' show a message; description, quantity and unit value only move the focus. After a successful
    ''' insert the item fields are cleared while supplier and invoice number stay, and the grid and
    ''' totals are reloaded.
    ''' </summary>
    Private Sub Gravar_Produto()
        If txt_fornecedor.Text = "" Then
            MsgBox("Informe o fornecedor.", vbInformation, "Informação.")
            cmb_fornecedor.Focus()
            Exit Sub
        End If
        If txt_n_nota_fiscal.Text = "" Then
            MsgBox("Informe o número da nota fiscal.", vbInformation, "Informação.")
            txt_n_nota_fiscal.Focus()
            Exit Sub
        End If
        If txt_cod_prod.Text = "" Then
            MsgBox("Informe o código do produto.", vbInformation, "Informação.")
            txt_cod_prod.Focus()
            Exit Sub
        End If
        If cmb_descricao_produto.Text = "" Then
            cmb_descricao_produto.Focus()
            Exit Sub
        End If
        ' CDbl needs these boxes to hold numbers; their LostFocus handlers and Limpar_Form_B leave
        ' at least a zero in them.
        If CDbl(txt_quantidade.Text) = 0 Then
            txt_quantidade.Focus()
            Exit Sub
        End If
        If CDbl(txt_vlr_unitario.Text) = 0 Then
            txt_vlr_unitario.Focus()
            Exit Sub
        End If
        If CDbl(txt_vlr_total.Text) = 0 Then
        End If
        ' Fifteen placeholders are bound in order to the fifteen values passed below. Fixed
        ' literals fill the other columns: both rates are '0', id_pedido_fabrica, id_venda and
        ' ncm_sh are empty, and id_empresa is '000'. valor_ipi comes before valor_icms in both
        ' lists.
        sql = "insert into nf_compra_b(id_fornecedor,numero_nf,id_produto,descricao_produto," &
        "unidade_medida,quantidade,valor_unitario,valor_total, aliquota_icms,aliquota_ipi,valor_ipi,valor_icms,id_cfop," &
        "data_compra,data_lancamento,id_pedido_fabrica,id_venda,id_produto_fabrica,ncm_sh,id_empresa,id_interno_venda) values (?, ?,?," &
        "?,?,?, ?, ?," &
        "'0', '0',?, ?,?," &
        " ?,?,'','', ?,'','000',?)"
        ' Decimal commas are replaced by points for the database, so 12,500 is sent as 12.500. The
        ' description is cut to 50 characters and the unit to 2, and both dates are sent as
        ' yyyy/MM/dd text. The barcode fills id_produto_fabrica. Any change to the column list
        ' must keep this argument order aligned with the placeholders.
        Criar_Comando(sql, txt_fornecedor.Text, txt_n_nota_fiscal.Text, txt_cod_prod.Text,
        Mid(cmb_descricao_produto.Text, 1, 50), Mid(txt_um.Text, 1, 2), Replace(txt_quantidade.Text, ",", "."), Replace(txt_vlr_unitario.Text, ",", "."), Replace(txt_vlr_total.Text, ",", "."),
        Replace(txt_vlr_ipi.Text, ",", "."), Replace(txt_vlr_icms.Text, ",", "."), cmb_cfop.Text,
        Format(dt_emissao.Value, "yyyy/MM/dd"), Format(dt_lancamento.Value, "yyyy/MM/dd"), txt_barras.Text, txt_id_int_venda.Text).Execute()
        Limpar_Form_B()
        Carregar_Grid_Produto()
        txt_cod_prod.Focus()

    End Sub

    ''' <summary>
    ''' Resets the header, transport, XML, user and installment fields to empty or zero text. It
    ''' also sets the entry type to Normal, the due date to now, and returns to the first tab.
    ''' </summary>
    Private Sub Limpar_Form_A()
        cmb_cfop.Text = ""
        txt_n_nota_fiscal.Text = ""
        txt_fornecedor.Text = ""
        cmb_fornecedor.Text = ""
        txt_base_calculo_icms.Text = "0,00"
        txt_valor_icms.Text = "0,00"
        txt_base_icms_subst.Text = "0,00"
        txt_valor_icms_subst.Text = "0,00"
        txt_valor_total_prod.Text = "0,00"
        txt_valor_frete.Text = "0,00"
        txt_valor_seguro.Text = "0,00"
        txt_outras_despesas.Text = "0,00"
        txt_valor_total_ipi.Text = "0,00"
        txt_valor_desconto.Text = "0,00"
        txt_valor_total_nota.Text = "0,00"
        txt_transportadora.Text = ""
        cmb_transportadora.Text = ""
        txt_endereco_tranportadora.Text = ""
        txt_numero_transportadora.Text = ""
        txt_bairro_transportadora.Text = ""
        txt_municipio_transportadora.Text = ""
        cmb_municipio_transportadora.Text = ""
        txt_cnpj_transportadora.Text = ""
        txt_insc_transportadora.Text = ""
        txt_placa_veiculo_transportadora.Text = ""
        cmb_uf_transportadora.Text = ""
        txt_quantidade_transportadora.Text = "0,00"
        txt_especie_transportadora.Text = ""
        txt_marca_transportadora.Text = ""
        txt_peso_bruto_transportadora.Text = "0,00"
        txt_peso_liquido_transportadora.Text = "0,00"
        txt_arquivo_xml.Text = ""
        cmb_tipo_entrada.Text = "Normal"
        txt_chave_acesso.Text = ""
        txt_id_usuario.Text = ""
        cmb_nome_usuario.Text = ""
        txt_parcela.Text = ""
        txt_valor_titulo.Text = "0,00"
        dt_data_vencimento.Value = Now
        tab_controle.SelectedTab = TabPage1
    End Sub

    ''' <summary>
    ''' Clears only the item fields and keeps supplier and invoice number, so the next saved item
    ''' joins the same invoice. txt_id_int_venda goes back to 0 because the insert always sends it.
    ''' </summary>
    Private Sub Limpar_Form_B()
        txt_cod_prod.Text = ""
        txt_barras.Text = ""
        txt_um.Text = ""
        cmb_descricao_produto.Text = ""
        txt_quantidade.Text = "0,00"
        txt_vlr_unitario.Text = "0,00"
        txt_vlr_total.Text = "0,0000"
        txt_vlr_icms.Text = "0,00"
        txt_vlr_ipi.Text = "0,00"
        txt_vol_unitario.Text = ""
        txt_id_int_venda.Text = "0"
    End Sub

    ''' <summary>
    ''' Rebuilds the grid and totals from the database rather than adding to them, so they stay
    ''' consistent after inserts and deletes. Totals are zeroed first and then accumulated per row:
    ''' base ICMS sums valor_total, ICMS sums valor_icms and total IPI sums valor_ipi. With two
    ''' items of 100 and 50, the base ends at 150,00.
    ''' </summary>
    Private Sub Carregar_Grid_Produto()
        txt_base_calculo_icms.Text = "0,00"
        txt_valor_icms.Text = "0,00"
        txt_valor_total_prod.Text = "0,0000"
        txt_valor_total_ipi.Text = "0,00"
        txt_valor_total_nota.Text = "0,00"
        dbg_produtos.Rows.Clear()
        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from nf_compra_b where id_fornecedor = ? and numero_nf = ?", txt_fornecedor.Text, txt_n_nota_fiscal.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                Dim row = New DataGridViewRow
                row.CreateCells(dbg_produtos)
                ' Column 7 stores id_interno, which the double-click handler reads to delete the
                ' row; column 6 is left unset.
                row.Cells(0).Value = TB.Fields.Item("id_produto").Value
                row.Cells(1).Value = TB.Fields.Item("descricao_produto").Value
                row.Cells(2).Value = TB.Fields.Item("unidade_medida").Value
                row.Cells(3).Value = Format(TB.Fields.Item("quantidade").Value, "###0.00")
                row.Cells(4).Value = Format(TB.Fields.Item("valor_unitario").Value, "###0.00")
                row.Cells(5).Value = Format(TB.Fields.Item("valor_total").Value, "###0.0000")
                row.Cells(7).Value = TB.Fields.Item("id_interno").Value
                dbg_produtos.Rows.Add(row)
                ' Each sum re-parses its own formatted text, so the box must already hold a
                ' number; the zeroing at the top of this method ensures that.
                txt_base_calculo_icms.Text = Format((CDbl(txt_base_calculo_icms.Text) + TB.Fields.Item("valor_total").Value), "###0.00")
                txt_valor_icms.Text = Format((CDbl(txt_valor_icms.Text) + TB.Fields.Item("valor_icms").Value), "###0.00")
                txt_valor_total_ipi.Text = Format((CDbl(txt_valor_total_ipi.Text) + TB.Fields.Item("valor_ipi").Value), "####0.00")
                ' Calling this per row leaves the invoice totals current after the last row. With
                ' no rows it is never reached, and the zeroed values remain.
                Calcular_Total_Nota()
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' Product total is the base plus the ICMS substitution value. The invoice total adds freight,
    ''' insurance, other expenses and IPI, then subtracts the discount. For base 150, freight 10,
    ''' IPI 5 and discount 2, with the rest zero, the invoice total is 163,00. Every box read here
    ''' must hold a number.
    ''' </summary>
    Private Sub Calcular_Total_Nota()
        txt_valor_total_prod.Text = Format(CDbl(txt_base_calculo_icms.Text) + CDbl(txt_valor_icms_subst.Text), "####0.00")
        txt_valor_total_nota.Text = Format(CDbl(txt_base_calculo_icms.Text) + CDbl(txt_valor_icms_subst.Text) + CDbl(txt_valor_frete.Text) + CDbl(txt_valor_seguro.Text) + CDbl(txt_outras_despesas.Text) + CDbl(txt_valor_total_ipi.Text) - CDbl(txt_valor_desconto.Text), "###0.00")
    End Sub

    ''' <summary>
    ''' Deletes the item of the current row using the id_interno held in column 7, then reloads the
    ''' grid so the totals no longer include that item.
    ''' </summary>
    Private Sub dbg_produtos_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_produtos.CellDoubleClick
        vPesquisa0 = dbg_produtos.Item(7, dbg_produtos.CurrentRow.Index).Value
        Conexao.Execute("delete from nf_compra_b where id_interno = '" & CInt(vPesquisa0) & "'")
        Carregar_Grid_Produto()
    End Sub

    Private Sub txt_base_icms_subst_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_base_icms_subst.KeyPress
        Dim vKeyAscii As Short
        vKeyAscii = Asc(e.KeyChar)
        vKeyAscii = SoNumeros(vKeyAscii)
        If vKeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The substitution base is kept to three decimals; it is not read by Calcular_Total_Nota, so
    ''' leaving it recalculates nothing.
    ''' </summary>
    Private Sub txt_base_icms_subst_LostFocus(sender As Object, e As EventArgs) Handles txt_base_icms_subst.LostFocus
        Dim num As Double
        If txt_base_icms_subst.Text <> "" Then
            num = CDbl(txt_base_icms_subst.Text)
            txt_base_icms_subst.Text = num.ToString("#0.000")
        Else
            txt_base_icms_subst.Text = "0,000"
        End If
    End Sub

    Private Sub txt_valor_icms_subst_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_valor_icms_subst.KeyPress
        Dim vKeyAscii As Short
        vKeyAscii = Asc(e.KeyChar)
        vKeyAscii = SoNumeros(vKeyAscii)
        If vKeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' This and the header charges below keep three decimals and recalculate the invoice totals
    ''' each time they are left.
    ''' </summary>
    Private Sub txt_valor_icms_subst_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_icms_subst.LostFocus
        Dim num As Double
        If txt_valor_icms_subst.Text <> "" Then
            num = CDbl(txt_valor_icms_subst.Text)
            txt_valor_icms_subst.Text = num.ToString("#0.000")
        Else
            txt_valor_icms_subst.Text = "0,000"
        End If
        Calcular_Total_Nota()
    End Sub

    Private Sub txt_valor_frete_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_valor_frete.KeyPress
        Dim vKeyAscii As Short
        vKeyAscii = Asc(e.KeyChar)
        vKeyAscii = SoNumeros(vKeyAscii)
        If vKeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_valor_frete_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_frete.LostFocus
        Dim num As Double
        If txt_valor_frete.Text <> "" Then
            num = CDbl(txt_valor_frete.Text)
            txt_valor_frete.Text = num.ToString("#0.000")
        Else
            txt_valor_frete.Text = "0,000"
        End If
        Calcular_Total_Nota()
    End Sub

    Private Sub txt_valor_seguro_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_valor_seguro.KeyPress
        Dim vKeyAscii As Short
        vKeyAscii = Asc(e.KeyChar)
        vKeyAscii = SoNumeros(vKeyAscii)
        If vKeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_valor_seguro_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_seguro.LostFocus
        Dim num As Double
        If txt_valor_seguro.Text <> "" Then
            num = CDbl(txt_valor_seguro.Text)
            txt_valor_seguro.Text = num.ToString("#0.000")
        Else
            txt_valor_seguro.Text = "0,000"
        End If
        Calcular_Total_Nota()
    End Sub

    Private Sub txt_outras_despesas_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_outras_despesas.KeyPress
        Dim vKeyAscii As Short
        vKeyAscii = Asc(e.KeyChar)
        vKeyAscii = SoNumeros(vKeyAscii)
        If vKeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_outras_despesas_LostFocus(sender As Object, e As EventArgs) Handles txt_outras_despesas.LostFocus
        Dim num As Double
        If txt_outras_despesas.Text <> "" Then
            num = CDbl(txt_outras_despesas.Text)
            txt_outras_despesas.Text = num.ToString("#0.000")
        Else
            txt_outras_despesas.Text = "0,000"
        End If
        Calcular_Total_Nota()
    End Sub

    Private Sub txt_valor_total_ipi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_valor_total_ipi.KeyPress
        Dim vKeyAscii As Short
        vKeyAscii = Asc(e.KeyChar)
        vKeyAscii = SoNumeros(vKeyAscii)
        If vKeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' A hand-edited total IPI changes the invoice total, but the next grid reload replaces it with
    ''' the sum of the items' valor_ipi.
    ''' </summary>
    Private Sub txt_valor_total_ipi_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_total_ipi.LostFocus
        Dim num As Double
        If txt_valor_total_ipi.Text <> "" Then
            num = CDbl(txt_valor_total_ipi.Text)
            txt_valor_total_ipi.Text = num.ToString("#0.000")
        Else
            txt_valor_total_ipi.Text = "0,000"
        End If
        Calcular_Total_Nota()
    End Sub

    ''' <summary>
    ''' Clearing is delegated to Rotina_Limpar.
    ''' </summary>
    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
    End Sub
End Class
