' Fills the company settings form from the current row of the shared recordset TB, copying each
' column into its text box, combo box or label and formatting the money, percentage and time
' columns. It then uses the shared connection Conexao and the shared recordset TBPESQ to look up,
' in the produto table, the descriptions of the couvert product and the scale product. TB must
' already be open and positioned on the company row before the method runs, and the lookups rely
' on the two product codes having been loaded first. Because errors are ignored, a column that
' cannot be read leaves its control showing whatever it held before.
Partial Public Class frm_cad_empresa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Order matters: every TB column is copied before the two lookups, because the lookups read
    ''' txt_id_produto_couvert and txt_cod_prod_balanca, which are filled above them.
    ''' </summary>
    Private Sub Atualizar_Formulario_Empresa()
        ' Each failing statement is skipped and execution goes on with the next one. A column
        ' holding Null cannot be converted to String, so that assignment fails and the control
        ' keeps its previous text. The same applies to the lookups: a failed Open still lets the
        ' following lines run, including Close.
        On Error Resume Next
        txt_id_empresa.Text = TB.Fields("id_empresa").Value
        txt_razao_social.Text = TB.Fields("razao_social").Value
        txt_nome_fantasia.Text = TB.Fields("nome_fantasia").Value
        txt_endereco.Text = TB.Fields("endereco").Value
        txt_numero_predio.Text = TB.Fields("numero_predio").Value
        txt_bairro.Text = TB.Fields("bairro").Value
        cmb_uf.Text = TB.Fields("uf").Value
        cmb_cidade.Text = TB.Fields("cidade").Value
        txt_cep.Text = TB.Fields("cep").Value
        txt_telefone_1.Text = TB.Fields("telefone_1").Value
        txt_telefone_2.Text = TB.Fields("telefone_2").Value
        txt_disk_entrega.Text = TB.Fields("disk_entrega").Value
        txt_email.Text = TB.Fields("email").Value
        txt_site.Text = TB.Fields("site").Value
        txt_cnpj.Text = TB.Fields("cnpj").Value
        txt_ie.Text = TB.Fields("ie").Value
        txt_prox_comanda.Text = TB.Fields("proxima_comanda").Value
        txt_prox_caixa.Text = TB.Fields("proximo_caixa").Value
        ' Format follows the current culture, so 10 becomes "10.00", or "10,00" under a
        ' comma-decimal culture, and 0.5 becomes "0.50" because of the 0 placeholder before the
        ' separator.
        txt_percentual_garcom.Text = Format(TB.Fields("percentual_garcom").Value, "##0.00")
        cmb_imprimir_comanda_direto.Text = TB.Fields("imprimir_comanda_direto").Value
        txt_prox_ct_rec.Text = TB.Fields("prox_ctrec").Value
        txt_qtde_vias_impressao_delivery.Text = TB.Fields("qtde_vias_impressao_delivery").Value
        txt_prox_entrega.Text = TB.Fields("prox_entrega").Value
        cmb_controle_entrega.Text = TB.Fields("controla_entrega").Value
        cmb_abre_comanda.Text = TB.Fields("abre_comanda").Value
        cmb_solicitar_mesa.Text = TB.Fields("solicitar_mesa").Value
        cmb_imprimir_fp_via_cliente.Text = TB.Fields("imprimir_fp_via_cliente").Value
        txt_prox_cupom.Text = TB.Fields("prox_cupom").Value
        cmb_zera_entrega_automatico.Text = TB.Fields("zera_entrega_automatico").Value
        cmb_mostra_dinheiro.Text = TB.Fields("mostra_dinheiro").Value
        cmb_mostra_cheque.Text = TB.Fields("mostra_cheque").Value
        cmb_mostra_cartao_debito.Text = TB.Fields("mostra_cartao_debito").Value
        cmb_mostra_cartao_credito.Text = TB.Fields("mostra_cartao_credito").Value
        cmb_mostra_ticket.Text = TB.Fields("mostra_ticket").Value
        cmb_mostra_sangria.Text = TB.Fields("mostra_sangria").Value
        cmb_mostra_entrada.Text = TB.Fields("mostra_entrada").Value
        cmb_mostra_fiado.Text = TB.Fields("mostra_fiado").Value
        cmb_conta_resumida.Text = TB.Fields("conta_resumida").Value
        cmb_unificar_comanda_cozinha.Text = TB.Fields("unificar_comanda_cozinha").Value
        cmb_control_entrega.Text = TB.Fields("controle_entrega").Value
        cmb_juntar_itens.Text = TB.Fields("juntar_itens").Value
        txt_quant_ent_hora.Text = TB.Fields("quant_ent_hora").Value
        cmb_baixa_delivery.Text = TB.Fields("baixa_delivery").Value
        txt_prox_senha.Text = TB.Fields("id_senha").Value
        cmb_usa_senha.Text = TB.Fields("usa_senha").Value
        cmb_imprimir_cancelamento_produto.Text = TB.Fields("imprimir_cancelamento").Value
        cmb_espaco_itens_coz.Text = TB.Fields("espaco_itens_coz").Value
        cmb_garcom_fixo.Text = TB.Fields("garcom_fixo").Value
        txt_assinatura_digital.Text = TB.Fields("assinatura_digital").Value
        ' The UF and municipality codes go into labels rather than input controls, so the user
        ' sees them but cannot type them here.
        lbl_codigo_uf.Text = TB.Fields("codigo_uf").Value
        txt_serie_nf.Text = TB.Fields("serie_nf").Value
        lbl_codigo_municipio.Text = TB.Fields("codigo_municipio").Value
        cmb_marca_impressora.Text = TB.Fields("marca_impressora").Value
        cmb_imprimir_itens_cancelados.Text = TB.Fields("imprimir_itens_cancelados").Value
        ' "#0.00" keeps two decimals and no thousands grouping. For example, 1234.5 shows as
        ' "1234.50" (or "1234,50"), and 0 shows as "0.00".
        txt_mesa_acima_de.Text = Format(TB.Fields("mesa_acima_de").Value, "#0.00")
        cmb_imprimir_resumo_garcom.Text = TB.Fields("imprimir_resumo_garcom").Value
        cmb_tipo_cupom_fiscal.Text = TB.Fields("ImpFiscal").Value
        txt_modelo_nfe.Text = TB.Fields("modelo_nfe").Value
        txt_serie_nfe.Text = TB.Fields("serie_nfe").Value
        txt_prox_nfe.Text = TB.Fields("prox_nfe").Value
        cmb_ref_01.Text = TB.Fields("ref_01").Value
        cmb_ref_02.Text = TB.Fields("ref_02").Value
        cmb_impressora_sat.Text = TB.Fields("impressora_sat").Value
        cmb_comanda_diaria.Text = TB.Fields("comanda_diaria").Value
        cmb_mesa_acima_de.Text = TB.Fields("imp_acima_de").Value
        cmb_alterar_taxa_servico.Text = TB.Fields("alterar_taxa_servico").Value
        cmb_formato_mesa.Text = TB.Fields("formato_mesa").Value
        txt_itoken.Text = TB.Fields("itoken").Value
        txt_taxa_app_delivery.Text = Format(TB.Fields("taxa_app_delivery").Value, "#0.00")
        cmb_imprimir_fechamento_caixa.Text = TB.Fields("imprimir_fechamento_caixa").Value
        cmb_imprimir_liberacao_comanda.Text = TB.Fields("imprimir_liberacao_comanda").Value
        cmb_modelo_gaveta.Text = TB.Fields("modelo_gaveta").Value
        txt_porta_gaveta.Text = TB.Fields("porta_gaveta").Value
        cmd_cad_cliente_comanda.Text = TB.Fields("cad_cliente_comanda").Value
        txt_taxa_debito_mastercard.Text = TB.Fields("taxa_debito_mastercard").Value
        txt_taxa_debito_visa.Text = TB.Fields("taxa_debito_visa").Value
        txt_taxa_debito_elo.Text = TB.Fields("taxa_debito_elo").Value
        txt_taxa_debito_outros.Text = TB.Fields("taxa_debito_outros").Value
        txt_taxa_credito_mastercard.Text = TB.Fields("taxa_credito_mastercard").Value
        txt_taxa_credito_visa.Text = TB.Fields("taxa_credito_visa").Value
        txt_taxa_credito_elo.Text = TB.Fields("taxa_credito_elo").Value
        txt_taxa_credito_outros.Text = TB.Fields("taxa_credito_outros").Value
        txt_prazo_debito_mastercard.Text = TB.Fields("prazo_debito_mastercard").Value
        txt_prazo_debito_visa.Text = TB.Fields("prazo_debito_visa").Value
        txt_prazo_debito_elo.Text = TB.Fields("prazo_debito_elo").Value
        txt_prazo_debito_outros.Text = TB.Fields("prazo_debito_outros").Value
        txt_prazo_credito_martercard.Text = TB.Fields("prazo_credito_mastercard").Value
        txt_prazo_credito_visa.Text = TB.Fields("prazo_credito_visa").Value
        txt_prazo_credito_elo.Text = TB.Fields("prazo_credito_elo").Value
        txt_prazo_credito_outros.Text = TB.Fields("prazo_credito_outros").Value
        cmb_separar_cartao.Text = TB.Fields("separar_cartao").Value
        cmb_imprimir_divisao_conta.Text = TB.Fields("imprimir_divisao_conta").Value
        txt_observacao.Text = TB.Fields("observacao").Value
        cmb_imprimir_pagamento_parcial.Text = TB.Fields("imprimir_pagamento_parcial").Value
        cmb_solicitar_motivo_cancelamento.Text = TB.Fields("solicitar_motivo_cancelamento").Value
        cmb_separar_fornecedor.Text = TB.Fields("separar_fornecedor").Value
        txt_id_produto_fiscal.Text = TB.Fields("id_produto_fiscal").Value
        cmb_descricao_produto_fiscal.Text = TB.Fields("descricao_produto_fiscal").Value
        cmb_alterar_valor_unitario_pdv.Text = TB.Fields("alterar_valor_unitario_pdv").Value
        txt_local_backup.Text = TB.Fields("local_backup").Value
        cmb_pedir_garcom_app.Text = TB.Fields("pedir_garcom_app").Value
        cmb_separar_prod_fam_fecha_caixa.Text = TB.Fields("separar_prod_fam_fecha_caixa").Value
        cmb_agrupar_produto_fechamento_conta.Text = TB.Fields("agrupar_produto_fechamento_conta").Value
        cmb_solicitar_valor_fechamento_caixa.Text = TB.Fields("solicitar_valor_fechamento_caixa").Value
        cmb_solicita_senha_cancelamento_item.Text = TB.Fields("solicita_senha_cancelamento_item").Value
        cmb_imp_cupom_aut.Text = TB.Fields("imp_cupom_aut").Value
        ' The combo and the column have different names here: cmb_monitor_touch reads column
        ' touch.
        cmb_monitor_touch.Text = TB.Fields("touch").Value
        cmb_imprimir_resumo_delivery.Text = TB.Fields("imprimir_resumo_delivery").Value
        cmb_imprimir_comandas_do_caixa.Text = TB.Fields("imprimir_comanda_do_caixa").Value
        cmb_imp_como_foi_recebido.Text = TB.Fields("imp_como_foi_recebido").Value
        cmb_fechar_conta_emissao_cupom.Text = TB.Fields("fechar_conta_emissao_cupom").Value
        cmb_status_NFCe.Text = TB.Fields("status_NFCe").Value
        txt_salto_final_impressao.Text = TB.Fields("salto_final_impressao").Value
        ' cmb_solicitar_quantidade_pessoas reads column verificar_qtde_pessoa, so searches by
        ' control name will not find the column.
        cmb_solicitar_quantidade_pessoas.Text = TB.Fields("verificar_qtde_pessoa").Value
        cmb_imprimir_ficha_consumo.Text = TB.Fields("imprimir_ficha_consumo").Value
        txt_impressora_delivery.Text = TB.Fields("impressora_delivery").Value
        cmb_entregador_no_caixa.Text = TB.Fields("entregador_no_caixa").Value
        txt_valor_adicional_flacao.Text = Format(TB.Fields("valor_adicional_flacao").Value, "#0.00")
        cmb_tamanho_bobina.Text = TB.Fields("tamanho_bobina").Value
        txt_porta_email.Text = TB.Fields("porta_email").Value
        txt_email_contador.Text = TB.Fields("email_contador").Value
        txt_senha_email.Text = TB.Fields("senha_email").Value
        txt_SMTP_Email.Text = TB.Fields("smtp").Value
        cmb_imp_mov_estoque.Text = TB.Fields("imp_mov_estoque").Value
        cmb_dados_cliente_conta.Text = TB.Fields("dados_cliente_conta").Value
        ' vPct is a variable rather than a control. CStr fails on a Null value, and because errors
        ' are ignored, vPct then keeps whatever value it held before this call.
        vPct = CStr(TB.Fields("pct").Value)
        txt_codigo_cliente_1.Text = TB.Fields("codigo_cliente_vali").Value
        cmb_gerar_excel.Text = TB.Fields("gerar_excel").Value
        txt_welriza_habilitado.Text = TB.Fields("welriza_habilitado").Value
        txt_chave_pix.Text = TB.Fields("chave_pix").Value
        cmb_numeracao_sequencial.Text = TB.Fields("numeracao_sequencial").Value
        cmb_aceita_pgto_parcial.Text = TB.Fields("aceita_pgto_parcial").Value
        cmb_usa_welriza.Text = TB.Fields("usa_welriza").Value
        cmb_alt_vlr_prod_cx.Text = TB.Fields("alt_vlr_prod_cx").Value
        txt_bilhete.Text = TB.Fields("bilhete").Value
        cmb_alterar_taxa_entrega.Text = TB.Fields("alterar_taxa_entrega").Value
        txt_email_proprietario.Text = TB.Fields("email_proprietario").Value
        cmb_tp_imp_caixa.Text = TB.Fields("tp_imp_caixa").Value
        cmb_imp_obs_prod_conta.Text = TB.Fields("imp_obs_prod_conta").Value
        Cmb_Imp_Duas_Linhas_Produto.Text = TB.Fields("imp_duas_linhas_produto").Value
        cmb_imp_resumo_caixa.Text = TB.Fields("imp_resumo_caixa").Value
        cmb_regime_tributario.Text = TB.Fields("regime_tributario").Value
        cmb_imprimir_comanda_delivery.Text = TB.Fields("imprimir_comanda_delivery").Value
        cmb_avisar_estoque_minimo.Text = TB.Fields("avisar_estoque_baixo").Value
        cmb_indexar_cliente_comanda.Text = TB.Fields("indexar_cliente_comanda").Value
        cmb_imprimir_separacao_produto.Text = TB.Fields("imprimir_separacao_de_produto").Value
        txt_qtde_vias_assina.Text = TB.Fields("qtde_vias_assina").Value
        txt_aliquota_imposto.Text = Format(TB.Fields("aliquota_imposto").Value, "#0.00")
        txt_taxa_cartao.Text = Format(TB.Fields("taxa_cartao").Value, "#0.00")
        txt_taxa_consumacao.Text = Format(TB.Fields("taxa_consumacao").Value, "#0.00")
        cmb_colocar_credito.Text = TB.Fields("colocar_credito").Value
        lbl_observacao_leitura_contrato.Text = TB.Fields("observacao_leitura_contrato").Value
        cmb_email_cancelamento_produto.Text = TB.Fields("email_cancelamento_produto").Value
        cmb_email_fechamento_de_caixa.Text = TB.Fields("email_fechamento_de_caixa").Value
        cmb_imprimir_controle_cozinheiro.Text = TB.Fields("imprimir_controle_cozinheiro").Value
        txt_mesa_isenta.Text = TB.Fields("mesa_isenta").Value
        cmb_controlar_tempo_de_preparo.Text = TB.Fields("controlar_tempo_preparo").Value
        cmb_cobrar_couvert.Text = TB.Fields("cobrar_couvert").Value
        ' "HH:mm" gives 24-hour time without seconds. For example, a stored value of 22:30:15
        ' shows as "22:30". A column holding only a time still formats correctly, since Format
        ' works on the Date value.
        txt_hora_inicial_couvert.Text = Format(TB.Fields("hora_inicial_couvert").Value, "HH:mm")
        txt_hora_final_couvert.Text = Format(TB.Fields("hora_final_couvert").Value, "HH:mm")

        ' The couvert product code is loaded here so that the lookup further down can search
        ' produto with it.
        txt_id_produto_couvert.Text = TB.Fields("id_produto_couvert").Value

        cmb_pergunta_imprimir_cancelamento_cozinha.Text = TB.Fields("pergunta_imprimir_cancelamento_cozinha").Value
        cmb_perguntar_imprimir_via_cliente.Text = TB.Fields("perguntar_imprimir_via_cliente").Value
        cmb_email_baixa_manual_estoque.Text = TB.Fields("email_baixa_manual_estoque").Value

        txt_cod_prod_balanca.Text = TB.Fields("cod_prod_balanca").Value
        ' This stored description is shown first. If the scale product lookup below finds the
        ' code, it replaces this text with the description currently in produto.
        cmb_desc_prod_balanca.Text = TB.Fields("desc_prod_balanca").Value


        ' With no couvert product code, no query runs and lbl_descricao_produto_couvert keeps its
        ' current text, which may come from an earlier record.
        If txt_id_produto_couvert.Text <> "" Then
            TBPESQ = New ADODB.Recordset
            ' A client-side cursor makes RecordCount return the real row count. With a server-side
            ' cursor, ADO may report -1, and the > 0 test below would then treat a found product
            ' as missing.
            TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Dim cmd_pesq As New ADODB.Command
            cmd_pesq.ActiveConnection = Conexao
            cmd_pesq.CommandText = "Select * from produto where id_produto = ?"
            ' The code is passed as a varchar parameter of up to 255 characters instead of being
            ' joined into the SQL text, so quotes in the field cannot change the statement.
            cmd_pesq.Parameters.Append(cmd_pesq.CreateParameter("id_produto", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, txt_id_produto_couvert.Text))
            TBPESQ.Open(cmd_pesq, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' Any positive count counts as found. If several rows share the id, only the first one
            ' is used.
            If TBPESQ.RecordCount > 0 Then
                TBPESQ.MoveFirst()
                ' The label shows the description currently stored in produto, not a copy kept in
                ' the company row.
                lbl_descricao_produto_couvert.Text = TBPESQ.Fields("descricao").Value

            Else
                ' The warning appears only when the label already holds text, for example from an
                ' earlier load. On a form whose label is still empty, a missing couvert product
                ' passes silently and the label stays empty.
                If lbl_descricao_produto_couvert.Text <> "" Then
                    MsgBox("Produto não encontrado.", MsgBoxStyle.Information, "Informação crítica")
                    ' Focus is moved to the code field so that the user can correct the couvert
                    ' product code right away.
                    txt_id_produto_couvert.Focus()

                End If

            End If
            ' TBPESQ is closed here because the next lookup reassigns it with New. The shared
            ' recordset is left closed once the method ends.
            TBPESQ.Close()

        End If

        ' The scale product code is searched in the same id_produto column as the couvert product,
        ' so both codes are produto ids.
        If txt_cod_prod_balanca.Text <> "" Then
            TBPESQ = New ADODB.Recordset
            TBPESQ.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Dim cmd_pesq As New ADODB.Command
            cmd_pesq.ActiveConnection = Conexao
            cmd_pesq.CommandText = "Select * from produto where id_produto = ?"
            ' This query is built the same way as the couvert query, with the scale code as its
            ' only parameter.
            cmd_pesq.Parameters.Append(cmd_pesq.CreateParameter("id_produto", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, txt_cod_prod_balanca.Text))
            TBPESQ.Open(cmd_pesq, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TBPESQ.RecordCount > 0 Then
                TBPESQ.MoveFirst()
                cmb_desc_prod_balanca.Text = TBPESQ.Fields("descricao").Value

            Else
                ' The condition here is the reverse of the couvert case. The warning appears only
                ' when no stored description was loaded either, so a missing product with a saved
                ' description is shown without a message, and focus is not moved.
                If cmb_desc_prod_balanca.Text = "" Then
                    MsgBox("Produto não encontrado.", MsgBoxStyle.Information, "Informação crítica")

                End If

            End If
            ' Closing after each lookup leaves TBPESQ free for the next caller to reassign.
            ' Conexao itself stays open.
            TBPESQ.Close()

        End If

    End Sub

End Class
