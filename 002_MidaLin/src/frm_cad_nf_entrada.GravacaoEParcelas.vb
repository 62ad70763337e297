' Records an incoming purchase invoice with its installments, stock effects and stock movements
' through the shared ADODB connection Conexao. The installment grid dbg_vencimentos is filled by
' Button2_Click_1, one row per installment, with installment number, value and due date in cells 0
' to 2. Rotina_Salvar then writes one nf_compra_a header, one contas_pagar row per filled grid
' row, and a stock update plus kardex row for each nf_compra_b line already stored under the same
' supplier and invoice number. Every value goes into the SQL text through Sql_Texto, and decimal
' text has commas turned into dots first.
Imports ADODB
Imports System.IO
Imports System.Xml
Imports System.Security.Permissions
Imports MySql.Data.MySqlClient
Partial Public Class frm_cad_nf_entrada
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nothing and DBNull both yield an empty string, so a missing value becomes '' inside the
    ''' quoted SQL rather than failing.
    ''' </summary>
    Private Function Sql_Texto(ByVal vValor As Object) As String
        If vValor Is Nothing OrElse IsDBNull(vValor) Then
            Return ""
        End If
        ' Backslashes are doubled and single quotes are doubled, so the text a'b\c goes into the
        ' statement as a''b\\c and cannot close the surrounding quotes early.
        Return Replace(Replace(CStr(vValor), "\", "\\"), "'", "''")
    End Function
    ''' <summary>
    ''' Clears both form sections, then offers to delete stored item lines only if the invoice
    ''' number and supplier boxes are still filled after the two clearing calls.
    ''' </summary>
    Private Sub Rotina_Limpar()
        Limpar_Form_A()
        Limpar_Form_B()
        cmb_cfop.Focus()
        If txt_n_nota_fiscal.Text <> "" And txt_fornecedor.Text <> "" Then
            TB = New ADODB.Recordset
            ' A client-side cursor makes RecordCount return the real number of rows, which the
            ' check below relies on.
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from nf_compra_b where numero_nf = '" & Sql_Texto(txt_n_nota_fiscal.Text) & "' and id_fornecedor = '" & Sql_Texto(txt_fornecedor.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                vPergunta = MsgBox("Existem produtos lançados. Deseja excluir?", vbQuestion + vbYesNo, "Exclusão")
                If vPergunta = vbYes Then
                    ' Deletes every item line keyed by the same invoice number and supplier pair;
                    ' answering No leaves them all in place.
                    Conexao.Execute("delete from nf_compra_b where numero_nf = '" & Sql_Texto(txt_n_nota_fiscal.Text) & "' and id_fornecedor = '" & Sql_Texto(txt_fornecedor.Text) & "'")
                End If
            End If
            TB.Close()
        End If
    End Sub
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        Rotina_Salvar()
    End Sub
    ''' <summary>
    ''' The checks run in order (invoice number, supplier, nonzero total); the first one that fails
    ''' shows a message and moves focus, and nothing is written. Only when all pass are the header,
    ''' installments, stock and kardex rows written, in that order, and the form is cleared
    ''' afterwards.
    ''' </summary>
    Private Sub Rotina_Salvar()
        Dim vReg1 As Integer
        Dim vEstoque As Double
        If txt_n_nota_fiscal.Text = "" Then
            MsgBox("Informe o número da nota fiscal.", vbInformation, "Informaçao.")
            txt_n_nota_fiscal.Focus()
        ElseIf txt_fornecedor.Text = "" Then
            MsgBox("Informe o código do fornecedor.", vbInformation, "Informação.")
            txt_fornecedor.Focus()
        ElseIf txt_valor_total_nota.Text = 0 Then
            MsgBox("Valor da nota não pode ser zerado.", vbInformation, "Informação.")
            cmb_descricao_produto.Focus()
        Else
            ' Values follow the column list by position: dates use yyyy/MM/dd, decimals get a dot,
            ' dados_adicionais is prefixed with "NFe ", id_empresa gets "000", id_interno_venda
            ' gets "0", and the user id and name fill id_recebedor and nome_recebedor. The
            ' remaining blank fields, such as id_fp to descricao_cp and id_pedido_fabrica to
            ' tipo_despesa, are inserted as empty strings.
            sql = "insert into nf_compra_a(data_lancamento,id_cfop,id_fornecedor,razao_social,numero_nf,data_emissao,data_saida," &
                  "base_calculo_icms, valor_icms,base_calculo_icms_subst,valor_icms_subst,valor_frete,valor_seguro,outras_despesas," &
                  "valor_total_ipi,valor_total_produtos, valor_total_nota,id_transportadora,razao_social_transportadora,placa_veiculo," &
                  "uf_veiculo,cnpj_transportadora,endereco_transportadora, numero_endereco_transportadora,complemento_transportadora," &
                  "municipio_transportadora,uf_transportadora,inscricao_transportadora,quantidade_volume,especie, marca,numero_carga," &
                  "peso_bruto,peso_liquido,id_fp,descricao_fp,id_cp,descricao_cp,chave_acesso,protocolo_autorizacao,desconto,codigo_antt," &
                  "dados_adicionais, id_pedido_fabrica,id_venda,id_ordem_compra,id_historico_conta,descricao_historico,d_c,id_conta_contabil," &
                  "descricao_conta_contabil, lancar_balancete,tipo_despesa,id_empresa,id_interno_venda,id_recebedor,nome_recebedor," &
                  "tipo_entrada,id_ordem) values ('" &
                  Format(dt_lancamento.Value, "yyyy/MM/dd") & "','" & Sql_Texto(cmb_cfop.Text) & "', '" & Sql_Texto(txt_fornecedor.Text) & "','" & Sql_Texto(cmb_fornecedor.Text) & "','" &
                  Sql_Texto(txt_n_nota_fiscal.Text) & "','" & Format(dt_emissao.Value, "yyyy/MM/dd") & "', '" & Format(dt_saida.Value, "yyyy/MM/dd") & "', '" &
                  Sql_Texto(Replace(txt_base_calculo_icms.Text, ",", ".")) & "', '" & Sql_Texto(Replace(txt_valor_icms.Text, ",", ".")) & "', '" &
                  Sql_Texto(Replace(txt_base_icms_subst.Text, ",", ".")) & "', '" & Sql_Texto(Replace(txt_valor_icms_subst.Text, ",", ".")) & "','" &
                  Sql_Texto(Replace(txt_valor_frete.Text, ",", ".")) & "', '" & Sql_Texto(Replace(txt_valor_seguro.Text, ",", ".")) & "','" &
                  Sql_Texto(Replace(txt_outras_despesas.Text, ",", ".")) & "','" & Sql_Texto(Replace(txt_valor_total_ipi.Text, ",", ".")) & "', '" &
                  Sql_Texto(Replace(txt_valor_total_prod.Text, ",", ".")) & "','" & Sql_Texto(Replace(txt_valor_total_nota.Text, ",", ".")) & "','" &
                  Sql_Texto(txt_transportadora.Text) & "','" & Sql_Texto(cmb_transportadora.Text) & "', '" & Sql_Texto(txt_placa_veiculo_transportadora.Text) & "','" &
                  Sql_Texto(cmb_uf_transportadora.Text) & "','" & Sql_Texto(txt_cnpj_transportadora.Text) & "','" & Sql_Texto(txt_endereco_tranportadora.Text) & "','" & Sql_Texto(txt_numero_transportadora.Text) & "', '" & "','" &
                  Sql_Texto(txt_municipio_transportadora.Text) & "','" & Sql_Texto(cmb_municipio_transportadora.Text) & "','" & Sql_Texto(txt_insc_transportadora.Text) & "','" &
                  Sql_Texto(Replace(txt_quantidade_transportadora.Text, ",", ".")) & "', '" & Sql_Texto(txt_especie_transportadora.Text) & "','" &
                  Sql_Texto(txt_marca_transportadora.Text) & "','" & Sql_Texto(txt_marca_transportadora.Text) & "','" &
                  Sql_Texto(Replace(txt_peso_bruto_transportadora.Text, ",", ".")) & "', '" & Sql_Texto(Replace(txt_peso_liquido_transportadora.Text, ",", ".")) & "', '" &
                  "', '" & "','" & "', '" & "','" & Sql_Texto(txt_chave_acesso.Text) & "', '" & Sql_Texto(txt_protocolo_autorizacao.Text) & "', '" &
                  Sql_Texto(Replace(txt_valor_desconto.Text, ",", ".")) & "', '" & "', '" & "NFe " & Sql_Texto(txt_dados_adicionais.Text) & "', '" &
                  "', '" & "', '" & "', '" & "', '" & "', '" & "', '" & "', '" & "', '" & "', '" & "', '" & "000" & "','" & "0" & "','" & Sql_Texto(txt_id_usuario.Text) & "','" & Sql_Texto(cmb_nome_usuario.Text) & "','" & Sql_Texto(cmb_tipo_entrada.Text) & "','" & "')"
            ' Runs before any installment or stock statement, and nothing here wraps the
            ' statements in a transaction.
            Conexao.Execute(sql)

            ' Only rows with a value in cell 1 are saved; a Nothing cell compares equal to "" in
            ' VB, so the grid's blank new-row line is skipped as well.
            For vReg1 = 0 To dbg_vencimentos.RowCount - 1
                If dbg_vencimentos.Rows(vReg1).Cells(1).Value <> "" Then
                    ' The due date is stored in the grid as dd/MM/yyyy text; passing it through
                    ' the picker turns it back into a date so it can be written as yyyy/MM/dd.
                    dt_data_vencimento.Value = dbg_vencimentos.Rows(vReg1).Cells(2).Value
                    ' The invoice number becomes id_titulo and cell 0 becomes id_parcela. The same
                    ' installment value fills valor_principal and valor_total, with interest, fine
                    ' and discount set to 0. For example, row "001" with "150,000" writes
                    ' '150.000' to both fields with status "Aberto".
                    sql = "insert into contas_pagar(id_titulo,id_parcela,id_fornecedor,razao_social,valor_principal,valor_juros,valor_multa,valor_desconto,valor_total,data_vencimento," &
                          " id_fp,observacao,data_lancamento,status,id_empresa) values ('" & Sql_Texto(txt_n_nota_fiscal.Text) & "','" & Sql_Texto(dbg_vencimentos.Rows(vReg1).Cells(0).Value) & "', '" & Sql_Texto(txt_fornecedor.Text) & "', " &
                          "'" & Sql_Texto(cmb_fornecedor.Text) & "','" & Sql_Texto(Replace(dbg_vencimentos.Rows(vReg1).Cells(1).Value, ",", ".")) & "','" & "0" & "','" & "0" & "','" & "0" & "', " &
                          "'" & Sql_Texto(Replace(dbg_vencimentos.Rows(vReg1).Cells(1).Value, ",", ".")) & "','" & Format(dt_data_vencimento.Value, "yyyy/MM/dd") & "', " &
                          "'" & "000000" & "','" & "Lançado pela nota fiscal de entrada." & "', '" & Format(dt_lancamento.Value, "yyyy/MM/dd") & "','" & "Aberto" & "','" & "000" & "')"
                    Conexao.Execute(sql)
                    ' vContador goes up once for each installment row actually inserted.
                    vContador = vContador + 1
                End If
            Next

            ' Item lines are not written here: this reads the nf_compra_b rows already stored for
            ' this supplier and invoice number and applies each one to stock.
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from nf_compra_b where id_fornecedor = '" & Sql_Texto(txt_fornecedor.Text) & "' and numero_nf = '" & Sql_Texto(txt_n_nota_fiscal.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Do While Not TB.EOF
                    TBPESQ = New ADODB.Recordset
                    TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    TBPESQ.Open("Select * from produto where id_produto = '" & Sql_Texto(TB.Fields("id_produto").Value) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    If TBPESQ.RecordCount > 0 Then
                        TBPESQ.MoveFirst()
                        ' Stock starts from the product's current quantity_estoque and has the
                        ' line quantity added to it, so a stock of 8 and a line of 4 gives 12.
                        vEstoque = TBPESQ.Fields("quantidade_estoque").Value
                    End If
                    vEstoque = vEstoque + TB.Fields("quantidade").Value

                    ' Besides the new stock, the product keeps the emission date, unit cost,
                    ' supplier code and quantity of this line as its latest purchase data.
                    sql = "update produto set data_ultima_compra = '" & Format(dt_emissao.Value, "yyyy/MM/dd") & "', valor_ultima_compra = '" & Sql_Texto(Replace(TB.Fields("valor_unitario").Value, ",", ".")) & "', " &
                          "ultimo_fornecedor = '" & Sql_Texto(txt_fornecedor.Text) & "', ultima_quantidade_comprada = '" & Sql_Texto(Replace(TB.Fields("quantidade").Value, ",", ".")) & "', quantidade_estoque = '" & Replace(vEstoque, ",", ".") & "' where id_produto = '" & Sql_Texto(TB.Fields("id_produto").Value) & "'"
                    Conexao.Execute(sql)

                    ' Errors are not skipped here: any one stops the save and is raised to the user.
                    On Error GoTo 0
                    ' The product is read again after the update so that the kardex row below
                    ' reflects the stock now stored.
                    TBPESQ = New ADODB.Recordset
                    TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    TBPESQ.Open("Select * from produto where id_produto = '" & Sql_Texto(TB.Fields("id_produto").Value) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    If TBPESQ.RecordCount > 0 Then
                        TBPESQ.MoveFirst()
                        ' Description and stock come from the product just updated: 15 after and
                        ' 15 - 5 = 10 before; the value is the line's unit cost. The movement date
                        ' is today's date, not the emission date.
                        sql = "insert into kardex (id_produto,descricao_produto,um,quantidade,estoque_anterior,estoque_atual,data,id_documento,tipo_movimento," &
                              " descricao_movimento,valor_unitario) values ('" & Sql_Texto(TB.Fields("id_produto").Value) & "','" & Sql_Texto(TBPESQ.Fields("descricao").Value) & "','" & Sql_Texto(TB.Fields("unidade_medida").Value) & "','" & Sql_Texto(Replace(TB.Fields("quantidade").Value, ",", ".")) & "', " &
                              "'" & Sql_Texto(Replace(TBPESQ.Fields("quantidade_estoque").Value - CDbl(TB.Fields("quantidade").Value), ",", ".")) & "','" & Sql_Texto(Replace(TBPESQ.Fields("quantidade_estoque").Value, ",", ".")) & "', " &
                              "'" & Format(Now, "yyyy/MM/dd") & "','" & Sql_Texto(txt_n_nota_fiscal.Text) & "','" & "NFENTR" & "','" & "NF entrada" & "','" & Sql_Texto(Replace(TB.Fields("valor_unitario").Value, ",", ".")) & "')"
                        Conexao.Execute(sql)
                    End If
                    ' Closing the product recordset before advancing means each iteration opens
                    ' and closes its own lookup; the loop ends when the item recordset reaches
                    ' EOF.
                    TBPESQ.Close()
                    TB.MoveNext()
                Loop
            End If
            ' After all item lines are processed, the form is cleared and the product grid is
            ' reloaded for the next invoice.
            TB.Close()
            Limpar_Form_A()
            Limpar_Form_B()
            Carregar_Grid_Produto()
            cmb_cfop.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Only puts the chosen .xml path into txt_arquivo_xml; nothing in this handler reads the file.
    ''' </summary>
    Private Sub bt_arquivo_xml_Click_1(sender As Object, e As EventArgs) Handles bt_arquivo_xml.Click
        Dim Dialogo_Abrir = New OpenFileDialog
        With Dialogo_Abrir
            .Title = "Abrir como"
            .FileName = "Nome do arquivo"
            .Filter = "Arquivos textos (*.xml)|*.xml"
        End With
        Dim Resposta As DialogResult = Dialogo_Abrir.ShowDialog
        Dim vArquivo As String = Dialogo_Abrir.FileName
        txt_arquivo_xml.Text = vArquivo
    End Sub
    Private Sub bt_excluir_Click(sender As Object, e As EventArgs) Handles bt_excluir.Click
        ' The deletion form opens as a child window inside frm_menu instead of as a separate
        ' top-level window.
        frm_cad_excluir_nf_entrada.MdiParent = frm_menu
        frm_cad_excluir_nf_entrada.Show()
    End Sub
    Private Sub bt_atualizar_produtos_Click(sender As Object, e As EventArgs) Handles bt_atualizar_produtos.Click
        ' The combo is emptied first so the reload starts from an empty list and does not add to
        ' the old entries.
        cmb_descricao_produto.Items.Clear()
        Carregar_Produto()
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs)
    End Sub
    ''' <summary>
    ''' Looks up the typed user name. When it is found, its id goes into txt_id_usuario, which the
    ''' save writes as id_recebedor. When it is not found, a message is shown and focus returns to
    ''' the combo.
    ''' </summary>
    Private Sub cmb_nome_usuario_LostFocus(sender As Object, e As EventArgs) Handles cmb_nome_usuario.LostFocus
        If cmb_nome_usuario.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from usuario where nome = '" & Sql_Texto(cmb_nome_usuario.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' From here to the end of the handler, runtime errors are ignored, for example
                ' when a null id_usuario is compared with "".
                On Error Resume Next
                If TB.Fields("id_usuario").Value <> "" Then
                    txt_id_usuario.Text = TB.Fields("id_usuario").Value
                End If
            Else
                MsgBox("Registro não encontrado.", vbRetryCancel, "Erro na escolha.")
                cmb_nome_usuario.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' SoNumeros returns 0 for a key it rejects; setting Handled then keeps that character out of
    ''' the box.
    ''' </summary>
    Private Sub txt_valor_desconto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_valor_desconto.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub txt_valor_desconto_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_desconto.LostFocus
        If txt_valor_desconto.Text <> "" Then
            Dim vValor As Double = txt_valor_desconto.Text
            ' The text is parsed and rewritten with three decimals in the current culture, so
            ' "12,5" becomes "12,500" in a comma-decimal culture; an empty box becomes "0,000".
            txt_valor_desconto.Text = vValor.ToString("#0.000")
        Else
            txt_valor_desconto.Text = "0,000"
        End If
        ' The invoice total is recalculated each time the discount box loses focus, so the total
        ' always reflects the formatted discount.
        Calcular_Total_Nota()
    End Sub
    Private Sub txt_quantidade_TextChanged(sender As Object, e As EventArgs) Handles txt_quantidade.TextChanged
    End Sub
    Private Sub txt_valor_titulo_TextChanged(sender As Object, e As EventArgs) Handles txt_valor_titulo.TextChanged
    End Sub
    Private Sub txt_valor_titulo_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_titulo.LostFocus
        If txt_valor_titulo.Text <> "" Then
            Dim vValor As Double = txt_valor_titulo.Text
            ' Uses the same three-decimal formatting as the discount box, but no total is
            ' recalculated here.
            txt_valor_titulo.Text = vValor.ToString("#0.000")
        Else
            txt_valor_titulo.Text = "0,000"
        End If
    End Sub
    Private Sub txt_vlr_unitario_TextChanged(sender As Object, e As EventArgs) Handles txt_vlr_unitario.TextChanged
    End Sub
    ''' <summary>
    ''' Adds one installment row to dbg_vencimentos only when an installment number is given and the
    ''' value is above zero. The value text is stored as typed, and the due date is stored as
    ''' dd/MM/yyyy text that Rotina_Salvar parses back.
    ''' </summary>
    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click
        If txt_parcela.Text <> "" Then
            If CDbl(txt_valor_titulo.Text) > 0 Then
                Dim i As DataGridViewRow = New DataGridViewRow()
                i.CreateCells(dbg_vencimentos)

                i.Cells(0).Value = txt_parcela.Text
                i.Cells(1).Value = txt_valor_titulo.Text
                i.Cells(2).Value = Format(dt_data_vencimento_titulo.Value, "dd/MM/yyyy")

                dbg_vencimentos.Rows.Add(i)
                txt_parcela.Text = ""
                txt_valor_titulo.Text = "0,00"
                ' This resets dt_data_vencimento, the picker that Rotina_Salvar uses while
                ' converting dates; the due date read above comes from dt_data_vencimento_titulo.
                dt_data_vencimento.Value = Now

            Else
                MsgBox("Valor do titulo inválido.", vbInformation, "Aviso")
                txt_valor_titulo.Focus()
            End If
        Else
            MsgBox("Parcela inválida.", vbInformation, "Aviso")
            txt_parcela.Focus()
        End If
    End Sub
    Private Sub txt_valor_titulo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_valor_titulo.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub txt_parcela_TextChanged(sender As Object, e As EventArgs) Handles txt_parcela.TextChanged
    End Sub
    Private Sub txt_parcela_LostFocus(sender As Object, e As EventArgs) Handles txt_parcela.LostFocus
        ' Pads the installment number to three characters with zeros, so "7" becomes "007"; longer
        ' text is left as it is.
        txt_parcela.Text = txt_parcela.Text.PadLeft(3, "0"c)
    End Sub
    Private Sub Label67_Click(sender As Object, e As EventArgs) Handles Label67.Click

    End Sub
End Class
