' Handles the product-entry part of the cashier form: an item is looked up by code or barcode,
' priced by quantity, and written to a table or comanda. Control runs along the focus chain. When
' the product field loses focus, Consultar_Produto_Geral runs. When the quantity field loses
' focus, Efetuar_Conta prices the item. When the observation field loses focus,
' Rotina_Salvar_Comanda opens or touches the table and calls Salvando_Produtos_TB to insert the
' item. Product details pass through shared variables such as vUm, vPorta_Saida, vCodFamilia and
' vTaxa_Servico. The recordsets TB and TBPESQ are shared and reopened by each routine.
Imports System.Data.SqlTypes
Imports CrystalDecisions.Web
Imports CrystalDecisions.Shared
Imports Spire.Pdf
Imports System.Net.Mail
Imports System.Drawing.Printing
Imports System.Linq
Imports System.Data.OleDb
Imports Spire.Pdf.HtmlConverter
Imports Spire.Pdf.Exporting.XPS.Schema
Imports Google.Protobuf
Imports WELDERIO
Imports GALNEVO
Imports System.Drawing.Text
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports CrystalDecisions.CrystalReports.Engine
Imports System.IO.Compression
Imports System.Net                                                   ' Serve para a internet
Imports CrystalDecisions.ReportSource
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Windows.Forms.DataVisualization

Partial Public Class frm_cad_caixa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles backslashes and single quotes so text can sit inside a single-quoted SQL literal,
    ''' e.g. it's becomes it''s and a\b becomes a\\b.
    ''' </summary>
    Private Function Texto_Sql(ByVal vTexto As String) As String
        Return Replace(Replace(vTexto, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Puts the whole typed card amount under the generic brand and zeroes the three named brands
    ''' for the card type on the label. Focus then moves to the next payment field: credit after
    ''' debit, ticket after credit. Any other label text does nothing.
    ''' </summary>
    Private Sub bt_outros_Click(sender As Object, e As EventArgs) Handles bt_outros.Click
        If lbl_tipo_cartao.Text = "DÉBITO" Then
            vDebito_Outros = txt_valor_cartao_debito.Text
            vDebito_Mastercard = 0
            vDebito_Visa = 0
            vDebito_Elo = 0
            pnl_cartao.Visible = False
            txt_valor_cartao_credito.Focus()
        ElseIf lbl_tipo_cartao.Text = "CRÉDITO" Then
            vCredito_Outros = txt_valor_cartao_credito.Text
            vCredito_Mastercard = 0
            vCredito_Visa = 0
            vCredito_Elo = 0
            pnl_cartao.Visible = False
            txt_valor_ticket.Focus()
        End If
    End Sub

    Private Sub dbg_mesas_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_mesas.CellContentClick

    End Sub

    ''' <summary>
    ''' The observation dialog opens only once a table or comanda number has been typed.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        If Not txt_comanda.Text = "" Then
            frm_cad_caixa_observacao_mesa.ShowDialog()
        Else
            MsgBox("Informe a mesa/comanda que irá receber a observação.", MsgBoxStyle.Information, "Informação.")
        End If
    End Sub

    Private Sub txt_id_produto_GotFocus(sender As Object, e As EventArgs) Handles txt_id_produto.GotFocus

    End Sub

    Private Sub txt_id_produto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_id_produto.KeyPress

    End Sub

    Private Sub txt_id_produto_LostFocus(sender As Object, e As EventArgs) Handles txt_id_produto.LostFocus
        ' An empty table number defaults to 0000, so the later save still has a table to write to.
        If txt_comanda.Text = "" Then
            txt_comanda.Text = "0000"
        End If
        If Not txt_id_produto.Text = "" Then
            ' Keeps the text as typed, because Consultar_Produto_Geral pads or clears
            ' txt_id_produto and the unpadded text is still needed for the search fallback.
            vDescricaoProduto = txt_id_produto.Text
            Consultar_Produto_Geral()
        End If
    End Sub
    Sub Consultar_Produto_Geral()
        ' Clears the previous product's unit, barcode and output port so stale values are not
        ' saved with a new item.
        vUm = ""
        vCodigoBarras = ""
        vPorta_Saida = ""
        ' Pads the code to six digits, e.g. 42 becomes 000042. The padded text is matched against
        ' both id_produto and codigo_barras.
        txt_id_produto.Text = txt_id_produto.Text.PadLeft(6, "0")
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from produto where id_produto = '" & Texto_Sql(txt_id_produto.Text) & "' or codigo_barras = '" & Texto_Sql(txt_id_produto.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' Only products marked active can be sold; an inactive one shows a message and clears
            ' the code.
            If TB.Fields("produto_ativo").Value = "Sim" Then
                lbl_nome_produto.Text = TB.Fields("descricao").Value
                txt_valor_unitario.Text = Format((TB.Fields("valor_venda").Value), "##0.00")
                ' A zero quantity becomes one, so the total shown below, equal to the unit price,
                ' matches the quantity.
                If txt_quantidade.Text = "0,00" Then
                    txt_quantidade.Text = "1,00"
                End If
                txt_valor_total_produto.Text = Format((TB.Fields("valor_venda").Value), "##0.00")
                txt_id_produto.Text = TB.Fields("id_produto").Value
                vUm = TB.Fields("um").Value
                vCodigoBarras = TB.Fields("codigo_barras").Value
                vPorta_Saida = TB.Fields("porta_saida").Value
                vCodFamilia = TB.Fields("id_familia").Value
                vImp_Compl = TB.Fields("imp_compl").Value
                vTaxa_Servico = TB.Fields("taxa_servico").Value
                vQuantidade_Em_Estoque = TB.Fields("quantidade_estoque").Value
                vQuantidade_Estoque_Minimo = TB.Fields("estoque_minimo").Value
                ' The low-stock warning needs the option turned on, a positive minimum and stock
                ' below it. With minimum 5 and stock 3 the dialog appears; with minimum 0 it never
                ' does.
                If vAvisar_Estoque_Baixo = "Sim" Then
                    If vQuantidade_Estoque_Minimo > 0 Then
                        If vQuantidade_Em_Estoque < vQuantidade_Estoque_Minimo Then
                            frm_x_estoque_abaixo_minimo.lbl_mensagem.Text = "Seu produto encontra-se com estoque baixo. Verifique"
                            frm_x_estoque_abaixo_minimo.ShowDialog()
                        End If
                    End If
                End If
                txt_quantidade.Focus()
                ' Enlarges the entry panel to show the product name; Salvando_Produtos_TB shrinks
                ' it back after saving.
                pnl_lancamento.Size = New System.Drawing.Size(584, 200)
                lbl_nome_produto.Visible = True
            Else
                MsgBox("Venda do produto não permitida.", MsgBoxStyle.Information, "Informação.")
                txt_id_produto.Text = ""
                txt_id_produto.Focus()
            End If
        Else
            ' When nothing matches, the product search form opens with % placed before the typed
            ' text, and the code field is cleared.
            frm_cad_caixa_produto.Show()
            frm_cad_caixa_produto.txt_pesquisa_produto.Text = "%" & vDescricaoProduto
            frm_cad_caixa_produto.Carregar_Produtos_Pesquisa()
            frm_cad_caixa_produto.txt_pesquisa_produto.Focus()
            txt_id_produto.Text = ""
        End If
    End Sub
    Private Sub txt_quantidade_LostFocus(sender As Object, e As EventArgs) Handles txt_quantidade.LostFocus
        If Not txt_quantidade.Text = "" Then
            TBPESQ = New ADODB.Recordset
            TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Products with rows in categoria_opcao_produto open the modal add-item dialog before
            ' the total is computed.
            TBPESQ.Open("select * from categoria_opcao_produto where id_produto = '" & Texto_Sql(txt_id_produto.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TBPESQ.RecordCount > 0 Then
                On Error Resume Next

                frm_cad_adicionar_item.ShowDialog()
            End If
            ' Dots become commas so CDbl in Efetuar_Conta reads the comma decimal the form uses,
            ' e.g. 1.5 becomes 1,5.
            txt_quantidade.Text = Replace(txt_quantidade.Text, ".", ",")
            Efetuar_Conta()
        Else
            MsgBox("Informe a quantidade de produto.", MsgBoxStyle.Information, "Informação.")
            txt_quantidade.Focus()
        End If
    End Sub
    Sub Efetuar_Conta()
        On Error Resume Next
        ' Total is quantity times unit price. Under a comma-decimal culture, 2,5 times 4,00 gives
        ' 10,00. A non-numeric entry leaves the previous total in place.
        txt_valor_total_produto.Text = Format(CDbl(txt_quantidade.Text) * CDbl(txt_valor_unitario.Text), "##0.00")
    End Sub
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        Limpar_Form_Lancamento()
    End Sub
    Private Sub txt_id_produto_TextChanged(sender As Object, e As EventArgs) Handles txt_id_produto.TextChanged

    End Sub
    Private Sub txt_observacao_produto_LostFocus(sender As Object, e As EventArgs) Handles txt_observacao_produto.LostFocus
        ' Leaving the observation field is what saves the item, so the last field of the entry
        ' also commits it.
        txt_observacao_produto.Text = txt_observacao_produto.Text.ToLower
        Rotina_Salvar_Comanda()
        txt_id_produto.Focus()
    End Sub
    Private Sub Rotina_Salvar_Comanda()
        ' Pads the table number to four digits, e.g. 12 becomes 0012. Later steps treat anything
        ' longer than four characters as a delivery phone.
        txt_comanda.Text = txt_comanda.Text.PadLeft(4, "0")
        ' The sequential-numbering flag is written even when no item ends up saved.
        If vNumeracaoSequencial = "Sim" Then
            sql = "update mesa set numeracao_sequencial = 'Sim' where id_mesa = '" & Texto_Sql(txt_comanda.Text) & "'"
            Conexao.Execute(sql)
        End If
        ' An item is saved only with a code, a quantity above zero and a product name, which comes
        ' from a successful lookup.
        If Not txt_id_produto.Text = "" And txt_quantidade.Text > 0 And Not lbl_nome_produto.Text = "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from mesa where id_mesa = '" & Texto_Sql(txt_comanda.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                ' In daily-comanda mode, a table with cdb set to Sim is rejected before anything
                ' is written.
                If wComandaDiaria = "Sim" Then
                    If TB.Fields("cdb").Value = "Sim" Then
                        txt_comanda.Text = ""
                        txt_comanda.Focus()
                        MsgBox("Comanda não liberada para utilização.", MsgBoxStyle.Information, "Aviso.")
                        Exit Sub
                    End If
                End If

                ' Appending an empty string lets a Null mesa_aberta compare as text, so only an
                ' explicit Nao opens the table.
                If TB.Fields("mesa_aberta").Value & "" = "Nao" Then
                    vPesquisa3 = ""
                    If vIndexar_Cliente_Comanda = "Sim" Then
                        TBPESQ = New ADODB.Recordset
                        TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                        ' With client indexing on, the client id is 00 plus the padded table
                        ' number, e.g. 0012 looks up 000012. The client name goes into the opening
                        ' update.
                        TBPESQ.Open("Select * from cliente where id_cliente = '00" & Texto_Sql(txt_comanda.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                        If TBPESQ.RecordCount > 0 Then
                            TBPESQ.MoveFirst()
                            vPesquisa3 = TBPESQ.Fields("razao_social").Value
                        End If
                    End If
                    ' Opening a table resets the partial payment, stamps the opening and
                    ' last-order times, waiter and date, and records the client name and comanda
                    ' id.
                    sql = "update mesa set pagamento_parcial = '0.00', mesa_aberta = 'Sim', hora_mesa_inicial = '" & lbl_hora.Text & "', garcom_abriu = '" & Texto_Sql(txt_usuario.Text) & "', hora_ultimo_pedido = '" & lbl_hora.Text & "', data_abertura = '" & Format(CDate(lbl_data.Value), "yyyy/MM/dd") & "', retira = 'Nao', nome_cliente = '" & Texto_Sql(vPesquisa3) & "', id_comanda = '" & Texto_Sql(txt_id_ncomanda.Text) & "' where id_mesa = '" & Texto_Sql(txt_comanda.Text) & "'"
                    Conexao.Execute(sql)
                Else
                    ' An already open table only has its last-order time refreshed.
                    sql = "update mesa set hora_ultimo_pedido = '" & lbl_hora.Text & "' where id_mesa = '" & Texto_Sql(txt_comanda.Text) & "'"
                    Conexao.Execute(sql)
                End If
                Salvando_Produtos_TB()
            End If
            If (Len(txt_comanda.Text) > 4) Then
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' A number of more than four characters is saved only if an unpaid delivery exists
                ' for that phone; otherwise the entry is refused and the form cleared.
                TB.Open("Select * from delivery where telefone = '" & Texto_Sql(txt_comanda.Text) & "' and pago = 'Nao'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TB.RecordCount > 0 Then
                    Salvando_Produtos_TB()
                Else
                    MsgBox("Tipo de lançamento não permitido. Na tela do caixa, são permitidos apenas lançamentos para mesas e comandas. Use o PDV para lançar delivery.", MsgBoxStyle.Information, "Erro")
                    Limpar_Form_Lancamento()
                End If
            End If
            Consultar_Comanda()
        End If
        txt_id_produto.Focus()

        ' Reloads the open-tables display in list or grid form, depending on vFormatoMesa.
        If vFormatoMesa = "Lista" Then
            vQuantidadeMesaAberta = 0
            Carregar_Mesa_Aberta()
        Else
            Carregar_Mesa_Aberta_1()
        End If

    End Sub
    Sub Salvando_Produtos_TB()
        ' Writes the item as unpaid and without stock write-off, with quantity and prices
        ' converted to dot decimals, e.g. 2,50 becomes 2.50. The value of impresso comes from
        ' vImprimir_Comandas_do_Caixa. Several columns, id_caixa and codigo_barras among them, are
        ' written as empty strings.
        sql = "insert into comanda_b(id_referencia,id_usuario,quantidade,id_produto,observacao,data_emissao,pago,impresso,valor_unitario,valor_total,baixa_estoque,um,id_caixa, descricao_produto,id_comanda,codigo_barras,porta_saida,pedido_app,id_mesa,horario_lcto,cliente_retira,id_familia,imp_compl,status_compl,id_fornecedor,razao_social,taxa_servico,pra_ja) " &
"values ('" & Texto_Sql(txt_comanda.Text) & "','" & Texto_Sql(txt_usuario.Text) & "','" & Texto_Sql(Replace(txt_quantidade.Text, ",", ".")) & "','" & Texto_Sql(txt_id_produto.Text) & "','" & Texto_Sql(txt_observacao_produto.Text) & "','" & Format(CDate(lbl_data.Value), "yyyy/MM/dd") & "','Nao','" & vImprimir_Comandas_do_Caixa & "', '" & Texto_Sql(Replace(txt_valor_unitario.Text, ",", ".")) & "','" & Texto_Sql(Replace(txt_valor_total_produto.Text, ",", ".")) & "','Nao','" & vUm & "', '" & "','" & Texto_Sql(lbl_nome_produto.Text) & "','" & "','" & "','" & vPorta_Saida & "','N','" & Texto_Sql(txt_comanda1.Text) & "','" & lbl_hora.Text & "','Nao','" & vCodFamilia & "','" & "','" & "', '" & "','" & "','" & vTaxa_Servico & "','0')"
        Conexao.Execute(sql)
        ' The same row goes to comanda_b_temp, plus aguardar_impressao taken from
        ' wAguardar_Impressao. Both inserts must use matching values.
        sql = "insert into comanda_b_temp(id_referencia,id_usuario,quantidade,id_produto,observacao,data_emissao,pago,impresso,valor_unitario,valor_total,baixa_estoque,um,id_caixa, descricao_produto,id_comanda,codigo_barras,porta_saida,pedido_app,id_mesa,horario_lcto,cliente_retira,id_familia,imp_compl,status_compl,id_fornecedor,razao_social,taxa_servico,pra_ja, aguardar_impressao) " &
"values ('" & Texto_Sql(txt_comanda.Text) & "','" & Texto_Sql(txt_usuario.Text) & "','" & Texto_Sql(Replace(txt_quantidade.Text, ",", ".")) & "','" & Texto_Sql(txt_id_produto.Text) & "','" & Texto_Sql(txt_observacao_produto.Text) & "','" & Format(CDate(lbl_data.Value), "yyyy/MM/dd") & "','Nao','" & vImprimir_Comandas_do_Caixa & "', '" & Texto_Sql(Replace(txt_valor_unitario.Text, ",", ".")) & "','" & Texto_Sql(Replace(txt_valor_total_produto.Text, ",", ".")) & "','Nao','" & vUm & "', '" & "','" & Texto_Sql(lbl_nome_produto.Text) & "','" & "','" & "','" & vPorta_Saida & "','N','" & Texto_Sql(txt_comanda1.Text) & "','" & lbl_hora.Text & "','Nao','" & vCodFamilia & "','" & "','" & "', '" & "','" & "','" & vTaxa_Servico & "','0','" & wAguardar_Impressao & "')"
        Conexao.Execute(sql)
        ' Collapses the entry panel and hides the product name, undoing the enlargement made
        ' during the lookup.
        pnl_lancamento.Size = New System.Drawing.Size(548, 76)
        lbl_nome_produto.Visible = False
        Consultar_Comanda()
        Limpar_Form_Lancamento()
    End Sub

    Private Sub Label35_Click(sender As Object, e As EventArgs) Handles Label35.Click

    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        ' Gives the product chooser a default table. Focus is set on quantity before the modal
        ' dialog, so entry resumes there once it closes.
        If txt_comanda.Text = "" Then
            txt_comanda.Text = "0000"
        End If
        txt_quantidade.Focus()
        frm_cad_caixa_produto_escolha.ShowDialog()
    End Sub

    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        ' Nothing happens unless the user confirms deleting the table.
        vPesquisa = MsgBox("Deseja excluir a mesa?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Informação.")
        If vPesquisa = vbNo Then
            Exit Sub
        End If
        ' vOnde_Vou is set before branching, so it holds CancelamentoMesa on every path past the
        ' confirmation, even when the reason is left empty.
        vOnde_Vou = "CancelamentoMesa"
        ' Without a password requirement, cancellation runs directly, asking for a reason only
        ' when that option is on. With a password requirement, a reason is always required and the
        ' password form opens non-modally instead of cancelling here.
        If vSolicita_Senha_Cancelamento_Item = "Nao" Then
            If vSolicitar_Motivo_Cancelamento = "Sim" Then
                vMotivo_Cancelamento = InputBox("Informe o motivo do cancelamento.", "Motivo", "")
                If Not vMotivo_Cancelamento = "" Then
                    Rotina_Cancelar_Mesa()
                Else
                    MsgBox("Obrigatório informar o motivo do cancelamento. Tente novamente.", MsgBoxStyle.Information, "Erro")
                End If
            Else
                Rotina_Cancelar_Mesa()
            End If
        Else
            vMotivo_Cancelamento = InputBox("Informe o motivo do cancelamento.", "Motivo", "")
            If Not vMotivo_Cancelamento = "" Then
                frm_cad_caixa_senha_cancelamento.txt_usuario.Text = ""
                frm_cad_caixa_senha_cancelamento.txt_senha.Text = ""
                frm_cad_caixa_senha_cancelamento.MdiParent = frm_menu
                frm_cad_caixa_senha_cancelamento.Show()
            Else
                MsgBox("Obrigatório informar o motivo do cancelamento. Tente novamente.", MsgBoxStyle.Information, "Erro")
            End If

        End If
    End Sub
End Class
