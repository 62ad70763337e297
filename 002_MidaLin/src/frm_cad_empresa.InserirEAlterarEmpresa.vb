' Saves the form's company settings to the empresa table, either inserting a new row or updating
' the row whose id_empresa matches the id box. Both save routines read every text box, combo box
' and the two code labels, turn each value into a quoted SQL literal through Texto_Sql, build one
' statement in the shared sql field and hand it to Conexao.Execute. Decimal fields have commas
' changed to dots before escaping, and the couvert hours are parsed as dates and reformatted.
' Because sql is overwritten by each call, a routine's statement must be executed before the other
' routine runs.
Partial Public Class frm_cad_empresa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Escapes a value so it can sit between single quotes in the hand-built statements. Every
    ''' text-derived value in Gravar_Empresa and Alterar_Empresa passes through here except the
    ''' integer from CInt, the formatted couvert hours in the update, and vPct. The caller adds the
    ''' surrounding quotes; this function only rewrites characters inside the value.
    ''' </summary>
    Private Function Texto_Sql(ByVal valor As String) As String
        ' Backslashes are doubled, then single quotes are doubled. For example, the text O'Neil\A
        ' becomes O''Neil\\A, and inside quotes the statement yields the original text back.
        ' Neither replacement adds the other's character, so the two steps give the same result in
        ' either order. An empty value still ends up as an empty literal '' once concatenated,
        ' because VB's & treats Nothing as an empty string.
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Inserts one new empresa row from the current contents of the form, with id_empresa taken
    ''' from txt_id_empresa. Nothing is checked here first, so the caller decides when a new row is
    ''' needed instead of Alterar_Empresa. Conversions inside the string (CInt on the delivery
    ''' copies box, CDate on the two couvert hours) run while the string is built. If one of those
    ''' boxes holds text that cannot be converted, an exception is raised before Conexao.Execute is
    ''' reached and no row is written.
    ''' </summary>
    Private Sub Gravar_Empresa()
        ' The values list is positional, so the nth value fills the nth column. Adding, removing
        ' or moving a column means editing both lists at the same index. For example, imp_acima_de
        ' takes cmb_mesa_acima_de while mesa_acima_de takes txt_mesa_acima_de with comma-to-dot
        ' conversion, and zera_entrega_automatico sits right after prox_cupom. Every value,
        ' numbers included, is written as a quoted literal. Couvert hours are stored as HH:mm, so
        ' a box showing 18:30:45 is saved as '18:30'. qtde_vias_assina is escaped here without the
        ' comma replacement used in the update.
        sql = "insert into empresa(id_empresa,razao_social,nome_fantasia,endereco,numero_predio,bairro,uf,cidade,cep,telefone_1,telefone_2,disk_entrega, email,site,cnpj,ie,proxima_comanda,proximo_caixa,percentual_garcom,imprimir_comanda_direto,prox_ctrec,qtde_vias_impressao_delivery, prox_entrega,controla_entrega,abre_comanda,solicitar_mesa,imprimir_fp_via_cliente,prox_cupom,zera_entrega_automatico, mostra_dinheiro,mostra_cheque,mostra_cartao_debito,mostra_cartao_credito,mostra_ticket,mostra_sangria,mostra_entrada,mostra_fiado,conta_resumida, unificar_comanda_cozinha,controle_entrega,juntar_itens,quant_ent_hora,baixa_delivery,id_senha,usa_senha,imprimir_cancelamento,espaco_itens_coz, garcom_fixo,assinatura_digital,codigo_uf,serie_nf,codigo_municipio,marca_impressora,imprimir_itens_cancelados,mesa_acima_de,imprimir_resumo_garcom, ImpFiscal,modelo_nfe,serie_nfe,prox_nfe,ref_01,ref_02,impressora_sat,comanda_diaria,imp_acima_de,alterar_taxa_servico,formato_mesa,itoken, taxa_app_delivery,imprimir_fechamento_caixa,verificar_comanda_por_mesa,imprimir_liberacao_comanda,modelo_gaveta,porta_gaveta,cad_cliente_comanda, taxa_debito_mastercard,taxa_debito_visa,taxa_debito_elo,taxa_debito_outros,taxa_credito_mastercard,taxa_credito_visa,taxa_credito_elo,taxa_credito_outros, prazo_debito_mastercard,prazo_debito_visa,prazo_debito_elo,prazo_debito_outros,prazo_credito_mastercard,prazo_credito_visa,prazo_credito_elo,prazo_credito_outros, separar_cartao,imprimir_divisao_conta,observacao,imprimir_pagamento_parcial,solicitar_motivo_cancelamento,separar_fornecedor,id_produto_fiscal,descricao_produto_fiscal, alterar_valor_unitario_pdv,local_backup,pedir_garcom_app,separar_prod_fam_fecha_caixa,agrupar_produto_fechamento_conta,solicitar_valor_fechamento_caixa, solicita_senha_cancelamento_item,imp_cupom_aut,touch,imprimir_resumo_delivery,imprimir_comanda_do_caixa,imp_como_foi_recebido,fechar_conta_emissao_cupom, status_nfce,salto_final_impressao,verificar_qtde_pessoa,imprimir_ficha_consumo,impressora_delivery,entregador_no_caixa,valor_adicional_flacao, tamanho_bobina,porta_email,email_contador,senha_email,smtp,imp_mov_estoque,dados_cliente_conta,pct,codigo_cliente_vali,gerar_excel,welriza_habilitado,chave_pix, numeracao_sequencial,aceita_pgto_parcial,usa_welriza,alt_vlr_prod_cx,bilhete,alterar_taxa_entrega,email_proprietario,tp_imp_caixa,imp_obs_prod_conta, imp_duas_linhas_produto,imp_resumo_caixa,regime_tributario,imprimir_comanda_delivery,avisar_estoque_baixo,indexar_cliente_comanda,imprimir_separacao_de_produto, qtde_vias_assina,aliquota_imposto,taxa_cartao,taxa_consumacao,colocar_credito,email_cancelamento_produto,email_fechamento_de_caixa, imprimir_controle_cozinheiro,mesa_isenta,controlar_tempo_preparo,cobrar_couvert,hora_final_couvert,id_produto_couvert,hora_inicial_couvert, pergunta_imprimir_cancelamento_cozinha,perguntar_imprimir_via_cliente,email_baixa_manual_estoque, cod_prod_balanca, desc_prod_balanca) " &
            "values ('" & Texto_Sql(txt_id_empresa.Text) & "','" & Texto_Sql(txt_razao_social.Text) & "','" & Texto_Sql(txt_nome_fantasia.Text) & "', '" & Texto_Sql(txt_endereco.Text) & "','" & Texto_Sql(txt_numero_predio.Text) & "','" & Texto_Sql(txt_bairro.Text) & "','" & Texto_Sql(cmb_uf.Text) & "', '" & Texto_Sql(cmb_cidade.Text) & "','" & Texto_Sql(txt_cep.Text) & "','" & Texto_Sql(txt_telefone_1.Text) & "','" & Texto_Sql(txt_telefone_2.Text) & "','" & Texto_Sql(txt_disk_entrega.Text) & "', '" & Texto_Sql(txt_email.Text) & "','" & Texto_Sql(txt_site.Text) & "','" & Texto_Sql(txt_cnpj.Text) & "','" & Texto_Sql(txt_ie.Text) & "','" & Texto_Sql(txt_prox_comanda.Text) & "', '" & Texto_Sql(txt_prox_caixa.Text) & "','" & Texto_Sql(Replace(txt_percentual_garcom.Text, ",", ".")) & "', '" & Texto_Sql(cmb_imprimir_comanda_direto.Text) & "','" & Texto_Sql(txt_prox_ct_rec.Text) & "','" & CInt(txt_qtde_vias_impressao_delivery.Text) & "', '" & Texto_Sql(txt_prox_entrega.Text) & "','" & Texto_Sql(cmb_controle_entrega.Text) & "','" & Texto_Sql(cmb_abre_comanda.Text) & "', '" & Texto_Sql(cmb_solicitar_mesa.Text) & "','" & Texto_Sql(cmb_imprimir_fp_via_cliente.Text) & "','" & Texto_Sql(txt_prox_cupom.Text) & "','" & Texto_Sql(cmb_zera_entrega_automatico.Text) & "', '" & Texto_Sql(cmb_mostra_dinheiro.Text) & "', '" & Texto_Sql(cmb_mostra_cheque.Text) & "', '" & Texto_Sql(cmb_mostra_cartao_debito.Text) & "', '" & Texto_Sql(cmb_mostra_cartao_credito.Text) & "', '" & Texto_Sql(cmb_mostra_ticket.Text) & "', '" & Texto_Sql(cmb_mostra_sangria.Text) & "','" & Texto_Sql(cmb_mostra_entrada.Text) & "','" & Texto_Sql(cmb_mostra_fiado.Text) & "', '" & Texto_Sql(cmb_conta_resumida.Text) & "','" & Texto_Sql(cmb_unificar_comanda_cozinha.Text) & "','" & Texto_Sql(cmb_control_entrega.Text) & "','" & Texto_Sql(cmb_juntar_itens.Text) & "', '" & Texto_Sql(txt_quant_ent_hora.Text) & "','" & Texto_Sql(cmb_baixa_delivery.Text) & "','" & Texto_Sql(txt_prox_senha.Text) & "','" & Texto_Sql(cmb_usa_senha.Text) & "','" & Texto_Sql(cmb_imprimir_cancelamento_produto.Text) & "', '" & Texto_Sql(cmb_espaco_itens_coz.Text) & "','" & Texto_Sql(cmb_garcom_fixo.Text) & "','" & Texto_Sql(txt_assinatura_digital.Text) & "','" & Texto_Sql(lbl_codigo_uf.Text) & "','" & Texto_Sql(txt_serie_nf.Text) & "', '" & Texto_Sql(lbl_codigo_municipio.Text) & "','" & Texto_Sql(cmb_marca_impressora.Text) & "','" & Texto_Sql(cmb_imprimir_itens_cancelados.Text) & "','" & Texto_Sql(Replace(txt_mesa_acima_de.Text, ",", ".")) & "', '" & Texto_Sql(cmb_imprimir_resumo_garcom.Text) & "','" & Texto_Sql(cmb_tipo_cupom_fiscal.Text) & "','" & Texto_Sql(txt_modelo_nfe.Text) & "','" & Texto_Sql(txt_serie_nfe.Text) & "','" & Texto_Sql(txt_prox_nfe.Text) & "', '" & Texto_Sql(cmb_ref_01.Text) & "','" & Texto_Sql(cmb_ref_02.Text) & "','" & Texto_Sql(cmb_impressora_sat.Text) & "','" & Texto_Sql(cmb_comanda_diaria.Text) & "','" & Texto_Sql(cmb_mesa_acima_de.Text) & "', '" & Texto_Sql(cmb_alterar_taxa_servico.Text) & "','" & Texto_Sql(cmb_formato_mesa.Text) & "','" & Texto_Sql(txt_itoken.Text) & "','" & Texto_Sql(Replace(txt_taxa_app_delivery.Text, ",", ".")) & "', '" & Texto_Sql(cmb_imprimir_fechamento_caixa.Text) & "','" & Texto_Sql(cmb_verificar_comanda_por_mesa.Text) & "','" & Texto_Sql(cmb_imprimir_liberacao_comanda.Text) & "','" & Texto_Sql(cmb_modelo_gaveta.Text) & "', '" & Texto_Sql(txt_porta_gaveta.Text) & "','" & Texto_Sql(cmd_cad_cliente_comanda.Text) & "','" & Texto_Sql(Replace(txt_taxa_debito_mastercard.Text, ",", ".")) & "','" & Texto_Sql(Replace(txt_taxa_debito_visa.Text, ",", ".")) & "', '" & Texto_Sql(Replace(txt_taxa_debito_elo.Text, ",", ".")) & "','" & Texto_Sql(Replace(txt_taxa_debito_outros.Text, ",", ".")) & "','" & Texto_Sql(Replace(txt_taxa_credito_mastercard.Text, ",", ".")) & "','" & Texto_Sql(Replace(txt_taxa_credito_visa.Text, ",", ".")) & "','" & Texto_Sql(Replace(txt_taxa_credito_elo.Text, ",", ".")) & "','" & Texto_Sql(Replace(txt_taxa_credito_outros.Text, ",", ".")) & "','" & Texto_Sql(Replace(txt_prazo_debito_mastercard.Text, ",", ".")) & "','" & Texto_Sql(Replace(txt_prazo_debito_visa.Text, ",", ".")) & "', '" & Texto_Sql(Replace(txt_prazo_debito_elo.Text, ",", ".")) & "','" & Texto_Sql(Replace(txt_prazo_debito_outros.Text, ",", ".")) & "','" & Texto_Sql(Replace(txt_prazo_credito_martercard.Text, ",", ".")) & "','" & Texto_Sql(Replace(txt_prazo_credito_visa.Text, ",", ".")) & "','" & Texto_Sql(Replace(txt_prazo_credito_elo.Text, ",", ".")) & "','" & Texto_Sql(Replace(txt_prazo_credito_outros.Text, ",", ".")) & "', '" & Texto_Sql(cmb_separar_cartao.Text) & "','" & Texto_Sql(cmb_imprimir_divisao_conta.Text) & "','" & Texto_Sql(txt_observacao.Text) & "','" & Texto_Sql(cmb_imprimir_pagamento_parcial.Text) & "', '" & Texto_Sql(cmb_solicitar_motivo_cancelamento.Text) & "','" & Texto_Sql(cmb_separar_fornecedor.Text) & "','" & Texto_Sql(txt_id_produto_fiscal.Text) & "','" & Texto_Sql(cmb_descricao_produto_fiscal.Text) & "', '" & Texto_Sql(cmb_alterar_valor_unitario_pdv.Text) & "','" & Texto_Sql(txt_local_backup.Text) & "','" & Texto_Sql(cmb_pedir_garcom_app.Text) & "','" & Texto_Sql(cmb_separar_prod_fam_fecha_caixa.Text) & "', '" & Texto_Sql(cmb_agrupar_produto_fechamento_conta.Text) & "','" & Texto_Sql(cmb_solicitar_valor_fechamento_caixa.Text) & "','" & Texto_Sql(cmb_solicita_senha_cancelamento_item.Text) & "', '" & Texto_Sql(cmb_imp_cupom_aut.Text) & "','" & Texto_Sql(cmb_monitor_touch.Text) & "','" & Texto_Sql(cmb_imprimir_resumo_delivery.Text) & "','" & Texto_Sql(cmb_imprimir_comandas_do_caixa.Text) & "', '" & Texto_Sql(cmb_imp_como_foi_recebido.Text) & "', '" & Texto_Sql(cmb_fechar_conta_emissao_cupom.Text) & "','" & Texto_Sql(cmb_status_NFCe.Text) & "','" & Texto_Sql(Replace(txt_salto_final_impressao.Text, ",", ".")) & "', '" & Texto_Sql(cmb_solicitar_quantidade_pessoas.Text) & "','" & Texto_Sql(cmb_imprimir_ficha_consumo.Text) & "','" & Texto_Sql(txt_impressora_delivery.Text) & "','" & Texto_Sql(cmb_entregador_no_caixa.Text) & "', '" & Texto_Sql(Replace(txt_valor_adicional_flacao.Text, ",", ".")) & "','" & Texto_Sql(cmb_tamanho_bobina.Text) & "','" & Texto_Sql(txt_porta_email.Text) & "','" & Texto_Sql(txt_email_contador.Text) & "','" & Texto_Sql(txt_senha_email.Text) & "', '" & Texto_Sql(txt_SMTP_Email.Text) & "','" & Texto_Sql(cmb_imp_mov_estoque.Text) & "','" & Texto_Sql(cmb_dados_cliente_conta.Text) & "','" & vPct & "','" & Texto_Sql(txt_codigo_cliente_1.Text) & "', '" & Texto_Sql(cmb_gerar_excel.Text) & "','" & Texto_Sql(txt_welriza_habilitado.Text) & "','" & Texto_Sql(txt_chave_pix.Text) & "','" & Texto_Sql(cmb_numeracao_sequencial.Text) & "','" & Texto_Sql(cmb_aceita_pgto_parcial.Text) & "', '" & Texto_Sql(cmb_usa_welriza.Text) & "','" & Texto_Sql(cmb_alt_vlr_prod_cx.Text) & "','" & Texto_Sql(txt_bilhete.Text) & "','" & Texto_Sql(cmb_alterar_taxa_entrega.Text) & "','" & Texto_Sql(txt_email_proprietario.Text) & "', '" & Texto_Sql(cmb_tp_imp_caixa.Text) & "','" & Texto_Sql(cmb_imp_obs_prod_conta.Text) & "','" & Texto_Sql(Cmb_Imp_Duas_Linhas_Produto.Text) & "','" & Texto_Sql(cmb_imp_resumo_caixa.Text) & "', '" & Texto_Sql(cmb_regime_tributario.Text) & "','" & Texto_Sql(cmb_imprimir_comanda_delivery.Text) & "','" & Texto_Sql(cmb_avisar_estoque_minimo.Text) & "','" & Texto_Sql(cmb_indexar_cliente_comanda.Text) & "', '" & Texto_Sql(cmb_imprimir_separacao_produto.Text) & "','" & Texto_Sql(txt_qtde_vias_assina.Text) & "','" & Texto_Sql(Replace(txt_aliquota_imposto.Text, ",", ".")) & "','" & Texto_Sql(Replace(txt_taxa_cartao.Text, ",", ".")) & "', '" & Texto_Sql(Replace(txt_taxa_consumacao.Text, ",", ".")) & "','" & Texto_Sql(cmb_colocar_credito.Text) & "','" & Texto_Sql(cmb_email_cancelamento_produto.Text) & "','" & Texto_Sql(cmb_email_fechamento_de_caixa.Text) & "', '" & Texto_Sql(cmb_imprimir_controle_cozinheiro.Text) & "','" & Texto_Sql(txt_mesa_isenta.Text) & "','" & Texto_Sql(cmb_controlar_tempo_de_preparo.Text) & "', '" & Texto_Sql(cmb_cobrar_couvert.Text) & "','" & Texto_Sql(Format(CDate(txt_hora_final_couvert.Text), "HH:mm")) & "','" & Texto_Sql(txt_id_produto_couvert.Text) & "','" & Texto_Sql(Format(CDate(txt_hora_inicial_couvert.Text), "HH:mm")) & "', '" & Texto_Sql(cmb_pergunta_imprimir_cancelamento_cozinha.Text) & "','" & Texto_Sql(cmb_perguntar_imprimir_via_cliente.Text) & "','" & Texto_Sql(cmb_email_baixa_manual_estoque.Text) & "', '" & Texto_Sql(txt_cod_prod_balanca.Text) & "','" & Texto_Sql(cmb_desc_prod_balanca.Text) & "')"
        ' Runs the finished insert through the shared connection. It happens only after every
        ' conversion in the string has succeeded, so a partly built statement is never sent.
        ' Whatever Conexao.Execute does with a database error (for example, a repeated id_empresa)
        ' is passed back to the caller of Gravar_Empresa, since nothing here catches it.
        Conexao.Execute(sql)
    End Sub

    ''' <summary>
    ''' Rewrites the existing empresa row identified by txt_id_empresa with every other field on the
    ''' form. id_empresa appears only in the where clause, so the key itself cannot be changed this
    ''' way. If no row has that id, the update matches nothing and the table is unchanged. As in
    ''' Gravar_Empresa, a failed CInt or CDate conversion raises an exception before the statement
    ''' runs, so a bad value in those boxes leaves the stored row untouched.
    ''' </summary>
    Private Sub Alterar_Empresa()
        ' Assignments are matched by name rather than position, so their order differs from the
        ' insert: for example, zera_entrega_automatico comes near the end and imp_resumo_caixa is
        ' last, with no trailing comma before where. When adding a column, the comma after each
        ' assignment must be kept in step, or the statement breaks. Here the couvert hours are
        ' formatted as HH:mm:ss, so 18:30 is stored as '18:30:00', and they are not passed through
        ' Texto_Sql. qtde_vias_assina gets the same comma-to-dot replacement as the other decimal
        ' fields, so 2,5 is stored as '2.5'.
        sql = "update empresa Set razao_social = '" & Texto_Sql(txt_razao_social.Text) & "', " &
                         "nome_fantasia = '" & Texto_Sql(txt_nome_fantasia.Text) & "', " &
                         "endereco = '" & Texto_Sql(txt_endereco.Text) & "', " &
                         "numero_predio = '" & Texto_Sql(txt_numero_predio.Text) & "', " &
                         "bairro = '" & Texto_Sql(txt_bairro.Text) & "', " &
                         "uf = '" & Texto_Sql(cmb_uf.Text) & "', " &
                         "cidade = '" & Texto_Sql(cmb_cidade.Text) & "', " &
                         "cep = '" & Texto_Sql(txt_cep.Text) & "', " &
                         "telefone_1 = '" & Texto_Sql(txt_telefone_1.Text) & "', " &
                         "telefone_2 = '" & Texto_Sql(txt_telefone_2.Text) & "', " &
                         "disk_entrega = '" & Texto_Sql(txt_disk_entrega.Text) & "', " &
                         "email = '" & Texto_Sql(txt_email.Text) & "', " &
                         "site = '" & Texto_Sql(txt_site.Text) & "', " &
                         "cnpj = '" & Texto_Sql(txt_cnpj.Text) & "', " &
                         "ie = '" & Texto_Sql(txt_ie.Text) & "', " &
                         "proxima_comanda = '" & Texto_Sql(txt_prox_comanda.Text) & "', " &
                         "percentual_garcom = '" & Texto_Sql(Replace(txt_percentual_garcom.Text, ",", ".")) & "', " &
                         "imprimir_comanda_direto = '" & Texto_Sql(cmb_imprimir_comanda_direto.Text) & "', " &
                         "prox_ctrec = '" & Texto_Sql(txt_prox_ct_rec.Text) & "', " &
                         "prox_entrega = '" & Texto_Sql(txt_prox_entrega.Text) & "', " &
                         "controla_entrega = '" & Texto_Sql(cmb_controle_entrega.Text) & "', " &
                         "qtde_vias_impressao_delivery = '" & CInt(txt_qtde_vias_impressao_delivery.Text) & "', " &
                         "abre_comanda = '" & Texto_Sql(cmb_abre_comanda.Text) & "', " &
                         "solicitar_mesa = '" & Texto_Sql(cmb_solicitar_mesa.Text) & "', " &
                         "imprimir_fp_via_cliente = '" & Texto_Sql(cmb_imprimir_fp_via_cliente.Text) & "', " &
                         "prox_cupom = '" & Texto_Sql(txt_prox_cupom.Text) & "', " &
                         "proximo_caixa = '" & Texto_Sql(txt_prox_caixa.Text) & "', " &
                         "mostra_dinheiro = '" & Texto_Sql(cmb_mostra_dinheiro.Text) & "', " &
                         "mostra_cheque = '" & Texto_Sql(cmb_mostra_cheque.Text) & "', " &
                         "mostra_cartao_debito = '" & Texto_Sql(cmb_mostra_cartao_debito.Text) & "', " &
                         "mostra_cartao_credito = '" & Texto_Sql(cmb_mostra_cartao_credito.Text) & "', " &
                         "mostra_ticket = '" & Texto_Sql(cmb_mostra_ticket.Text) & "', " &
                         "mostra_sangria = '" & Texto_Sql(cmb_mostra_sangria.Text) & "', " &
                         "mostra_entrada = '" & Texto_Sql(cmb_mostra_entrada.Text) & "', " &
                         "mostra_fiado = '" & Texto_Sql(cmb_mostra_fiado.Text) & "', " &
                         "conta_resumida = '" & Texto_Sql(cmb_conta_resumida.Text) & "', " &
                         "unificar_comanda_cozinha = '" & Texto_Sql(cmb_unificar_comanda_cozinha.Text) & "', " &
                         "controle_entrega = '" & Texto_Sql(cmb_control_entrega.Text) & "', " &
                         "juntar_itens = '" & Texto_Sql(cmb_juntar_itens.Text) & "', " &
                         "quant_ent_hora = '" & Texto_Sql(txt_quant_ent_hora.Text) & "', " &
                         "baixa_delivery = '" & Texto_Sql(cmb_baixa_delivery.Text) & "', " &
                         "id_senha = '" & Texto_Sql(txt_prox_senha.Text) & "', " &
                         "usa_senha = '" & Texto_Sql(cmb_usa_senha.Text) & "', " &
                         "imprimir_cancelamento = '" & Texto_Sql(cmb_imprimir_cancelamento_produto.Text) & "', " &
                         "espaco_itens_coz = '" & Texto_Sql(cmb_espaco_itens_coz.Text) & "', " &
                         "garcom_fixo = '" & Texto_Sql(cmb_garcom_fixo.Text) & "', " &
                         "assinatura_digital = '" & Texto_Sql(txt_assinatura_digital.Text) & "', " &
                         "codigo_uf = '" & Texto_Sql(lbl_codigo_uf.Text) & "', " &
                         "serie_nf = '" & Texto_Sql(txt_serie_nf.Text) & "', " &
                         "codigo_municipio = '" & Texto_Sql(lbl_codigo_municipio.Text) & "', " &
                         "marca_impressora = '" & Texto_Sql(cmb_marca_impressora.Text) & "', " &
                         "imprimir_itens_cancelados = '" & Texto_Sql(cmb_imprimir_itens_cancelados.Text) & "', " &
                         "mesa_acima_de = '" & Texto_Sql(Replace(txt_mesa_acima_de.Text, ",", ".")) & "', " &
                         "imprimir_resumo_garcom = '" & Texto_Sql(cmb_imprimir_resumo_garcom.Text) & "', " &
                         "ImpFiscal = '" & Texto_Sql(cmb_tipo_cupom_fiscal.Text) & "', " &
                         "modelo_nfe = '" & Texto_Sql(txt_modelo_nfe.Text) & "', " &
                         "serie_nfe = '" & Texto_Sql(txt_serie_nfe.Text) & "', " &
                         "prox_nfe = '" & Texto_Sql(txt_prox_nfe.Text) & "', " &
                         "ref_01 = '" & Texto_Sql(cmb_ref_01.Text) & "', " &
                         "ref_02 = '" & Texto_Sql(cmb_ref_02.Text) & "', " &
                         "impressora_sat = '" & Texto_Sql(cmb_impressora_sat.Text) & "', " &
                         "comanda_diaria = '" & Texto_Sql(cmb_comanda_diaria.Text) & "', " &
                         "imp_acima_de = '" & Texto_Sql(cmb_mesa_acima_de.Text) & "', " &
                         "alterar_taxa_servico = '" & Texto_Sql(cmb_alterar_taxa_servico.Text) & "', " &
                         "formato_mesa = '" & Texto_Sql(cmb_formato_mesa.Text) & "', " &
                         "itoken = '" & Texto_Sql(txt_itoken.Text) & "', " &
                         "taxa_app_delivery = '" & Texto_Sql(Replace(txt_taxa_app_delivery.Text, ",", ".")) & "', " &
                         "imprimir_fechamento_caixa = '" & Texto_Sql(cmb_imprimir_fechamento_caixa.Text) & "', " &
                         "verificar_comanda_por_mesa = '" & Texto_Sql(cmb_verificar_comanda_por_mesa.Text) & "', " &
                         "imprimir_liberacao_comanda = '" & Texto_Sql(cmb_imprimir_liberacao_comanda.Text) & "', " &
                         "modelo_gaveta = '" & Texto_Sql(cmb_modelo_gaveta.Text) & "', " &
                         "porta_gaveta = '" & Texto_Sql(txt_porta_gaveta.Text) & "', " &
                         "cad_cliente_comanda = '" & Texto_Sql(cmd_cad_cliente_comanda.Text) & "', " &
                         "taxa_debito_mastercard = '" & Texto_Sql(Replace(txt_taxa_debito_mastercard.Text, ",", ".")) & "', " &
                         "taxa_debito_visa = '" & Texto_Sql(Replace(txt_taxa_debito_visa.Text, ",", ".")) & "', " &
                         "taxa_debito_elo = '" & Texto_Sql(Replace(txt_taxa_debito_elo.Text, ",", ".")) & "', " &
                         "taxa_debito_outros = '" & Texto_Sql(Replace(txt_taxa_debito_outros.Text, ",", ".")) & "', " &
                         "taxa_credito_mastercard = '" & Texto_Sql(Replace(txt_taxa_credito_mastercard.Text, ",", ".")) & "', " &
                         "taxa_credito_visa = '" & Texto_Sql(Replace(txt_taxa_credito_visa.Text, ",", ".")) & "', " &
                         "taxa_credito_elo = '" & Texto_Sql(Replace(txt_taxa_credito_elo.Text, ",", ".")) & "', " &
                         "taxa_credito_outros = '" & Texto_Sql(Replace(txt_taxa_credito_outros.Text, ",", ".")) & "', " &
                         "prazo_debito_mastercard = '" & Texto_Sql(Replace(txt_prazo_debito_mastercard.Text, ",", ".")) & "', " &
                         "prazo_debito_visa = '" & Texto_Sql(Replace(txt_prazo_debito_visa.Text, ",", ".")) & "', " &
                         "prazo_debito_elo = '" & Texto_Sql(Replace(txt_prazo_debito_elo.Text, ",", ".")) & "', " &
                         "prazo_debito_outros = '" & Texto_Sql(Replace(txt_prazo_debito_outros.Text, ",", ".")) & "', " &
                         "prazo_credito_mastercard = '" & Texto_Sql(Replace(txt_prazo_credito_martercard.Text, ",", ".")) & "', " &
                         "prazo_credito_visa = '" & Texto_Sql(Replace(txt_prazo_credito_visa.Text, ",", ".")) & "', " &
                         "prazo_credito_elo = '" & Texto_Sql(Replace(txt_prazo_credito_elo.Text, ",", ".")) & "', " &
                         "prazo_credito_outros = '" & Texto_Sql(Replace(txt_prazo_credito_outros.Text, ",", ".")) & "', " &
                         "separar_cartao = '" & Texto_Sql(cmb_separar_cartao.Text) & "', " &
                         "imprimir_divisao_conta = '" & Texto_Sql(cmb_imprimir_divisao_conta.Text) & "', " &
                         "observacao = '" & Texto_Sql(txt_observacao.Text) & "', " &
                         "imprimir_pagamento_parcial = '" & Texto_Sql(cmb_imprimir_pagamento_parcial.Text) & "', " &
                         "solicitar_motivo_cancelamento = '" & Texto_Sql(cmb_solicitar_motivo_cancelamento.Text) & "', " &
                         "separar_fornecedor = '" & Texto_Sql(cmb_separar_fornecedor.Text) & "', " &
                         "id_produto_fiscal = '" & Texto_Sql(txt_id_produto_fiscal.Text) & "', " &
                         "descricao_produto_fiscal = '" & Texto_Sql(cmb_descricao_produto_fiscal.Text) & "', " &
                         "alterar_valor_unitario_pdv = '" & Texto_Sql(cmb_alterar_valor_unitario_pdv.Text) & "', " &
                         "local_backup = '" & Texto_Sql(txt_local_backup.Text) & "', " &
                         "pedir_garcom_app = '" & Texto_Sql(cmb_pedir_garcom_app.Text) & "'," &
                         "separar_prod_fam_fecha_caixa = '" & Texto_Sql(cmb_separar_prod_fam_fecha_caixa.Text) & "', " &
                         "agrupar_produto_fechamento_conta = '" & Texto_Sql(cmb_agrupar_produto_fechamento_conta.Text) & "', " &
                         "solicitar_valor_fechamento_caixa = '" & Texto_Sql(cmb_solicitar_valor_fechamento_caixa.Text) & "', " &
                         "solicita_senha_cancelamento_item = '" & Texto_Sql(cmb_solicita_senha_cancelamento_item.Text) & "', " &
                         "imp_cupom_aut = '" & Texto_Sql(cmb_imp_cupom_aut.Text) & "', " &
                         "touch = '" & Texto_Sql(cmb_monitor_touch.Text) & "', " &
                         "imprimir_resumo_delivery = '" & Texto_Sql(cmb_imprimir_resumo_delivery.Text) & "'," &
                         "imprimir_comanda_do_caixa = '" & Texto_Sql(cmb_imprimir_comandas_do_caixa.Text) & "', " &
                         "imp_como_foi_recebido = '" & Texto_Sql(cmb_imp_como_foi_recebido.Text) & "', " &
                         "fechar_conta_emissao_cupom = '" & Texto_Sql(cmb_fechar_conta_emissao_cupom.Text) & "', " &
                         "status_Nfce = '" & Texto_Sql(cmb_status_NFCe.Text) & "', " &
                         "salto_final_impressao = '" & Texto_Sql(Replace(txt_salto_final_impressao.Text, ",", ".")) & "', " &
                         "verificar_qtde_pessoa = '" & Texto_Sql(cmb_solicitar_quantidade_pessoas.Text) & "', " &
                         "imprimir_ficha_consumo = '" & Texto_Sql(cmb_imprimir_ficha_consumo.Text) & "', " &
                         "impressora_delivery = '" & Texto_Sql(txt_impressora_delivery.Text) & "', " &
                         "entregador_no_caixa = '" & Texto_Sql(cmb_entregador_no_caixa.Text) & "', " &
                         "valor_adicional_flacao = '" & Texto_Sql(Replace(txt_valor_adicional_flacao.Text, ",", ".")) & "', " &
                        "tamanho_bobina = '" & Texto_Sql(cmb_tamanho_bobina.Text) & "', " &
                        "porta_email = '" & Texto_Sql(txt_porta_email.Text) & "', " &
                        "email_contador = '" & Texto_Sql(txt_email_contador.Text) & "', " &
                        "senha_email = '" & Texto_Sql(txt_senha_email.Text) & "', " &
                        "smtp = '" & Texto_Sql(txt_SMTP_Email.Text) & "', " &
                        "imp_mov_estoque = '" & Texto_Sql(cmb_imp_mov_estoque.Text) & "', " &
                        "dados_cliente_conta = '" & Texto_Sql(cmb_dados_cliente_conta.Text) & "', " &
                        "pct = '" & vPct & "', " &
                        "codigo_cliente_vali = '" & Texto_Sql(txt_codigo_cliente_1.Text) & "', " &
                        "gerar_excel = '" & Texto_Sql(cmb_gerar_excel.Text) & "', " &
                        "welriza_habilitado = '" & Texto_Sql(txt_welriza_habilitado.Text) & "', " &
                        "chave_pix = '" & Texto_Sql(txt_chave_pix.Text) & "', " &
                        "numeracao_sequencial = '" & Texto_Sql(cmb_numeracao_sequencial.Text) & "', " &
                        "aceita_pgto_parcial = '" & Texto_Sql(cmb_aceita_pgto_parcial.Text) & "', " &
                        "usa_welriza = '" & Texto_Sql(cmb_usa_welriza.Text) & "', " &
                        "alt_vlr_prod_cx = '" & Texto_Sql(cmb_alt_vlr_prod_cx.Text) & "', " &
                        "bilhete = '" & Texto_Sql(txt_bilhete.Text) & "', " &
                        "alterar_taxa_entrega = '" & Texto_Sql(cmb_alterar_taxa_entrega.Text) & "', " &
                        "email_proprietario = '" & Texto_Sql(txt_email_proprietario.Text) & "', " &
                        "tp_imp_caixa = '" & Texto_Sql(cmb_tp_imp_caixa.Text) & "', " &
                        "imp_obs_prod_conta = '" & Texto_Sql(cmb_imp_obs_prod_conta.Text) & "', " &
                        "imp_duas_linhas_produto = '" & Texto_Sql(Cmb_Imp_Duas_Linhas_Produto.Text) & "', " &
                        "zera_entrega_automatico = '" & Texto_Sql(cmb_zera_entrega_automatico.Text) & "', " &
                        "regime_tributario = '" & Texto_Sql(cmb_regime_tributario.Text) & "', " &
                        "imprimir_comanda_delivery = '" & Texto_Sql(cmb_imprimir_comanda_delivery.Text) & "', " &
                        "avisar_estoque_baixo = '" & Texto_Sql(cmb_avisar_estoque_minimo.Text) & "', " &
                        "indexar_cliente_comanda = '" & Texto_Sql(cmb_indexar_cliente_comanda.Text) & "', " &
                        "imprimir_separacao_de_produto = '" & Texto_Sql(cmb_imprimir_separacao_produto.Text) & "', " &
                        "qtde_vias_assina = '" & Texto_Sql(Replace(txt_qtde_vias_assina.Text, ",", ".")) & "', " &
                        "aliquota_imposto = '" & Texto_Sql(Replace(txt_aliquota_imposto.Text, ",", ".")) & "', " &
                        "taxa_cartao = '" & Texto_Sql(Replace(txt_taxa_cartao.Text, ",", ".")) & "', " &
                        "taxa_consumacao = '" & Texto_Sql(Replace(txt_taxa_consumacao.Text, ",", ".")) & "', " &
                        "colocar_credito = '" & Texto_Sql(cmb_colocar_credito.Text) & "', " &
                        "email_cancelamento_produto = '" & Texto_Sql(cmb_email_cancelamento_produto.Text) & "', " &
                        "email_fechamento_de_caixa = '" & Texto_Sql(cmb_email_fechamento_de_caixa.Text) & "', " &
                        "imprimir_controle_cozinheiro = '" & Texto_Sql(cmb_imprimir_controle_cozinheiro.Text) & "', " &
                        "mesa_isenta = '" & Texto_Sql(txt_mesa_isenta.Text) & "', " &
                        "controlar_tempo_preparo = '" & Texto_Sql(cmb_controlar_tempo_de_preparo.Text) & "', " &
                        "cobrar_couvert = '" & Texto_Sql(cmb_cobrar_couvert.Text) & "', " &
                        "hora_final_couvert = '" & Format(CDate(txt_hora_final_couvert.Text), "HH:mm:ss") & "', " &
                        "id_produto_couvert = '" & Texto_Sql(txt_id_produto_couvert.Text) & "', " &
                        "hora_inicial_couvert = '" & Format(CDate(txt_hora_inicial_couvert.Text), "HH:mm:ss") & "', " &
                        "pergunta_imprimir_cancelamento_cozinha = '" & Texto_Sql(cmb_pergunta_imprimir_cancelamento_cozinha.Text) & "', " &
                        "perguntar_imprimir_via_cliente = '" & Texto_Sql(cmb_perguntar_imprimir_via_cliente.Text) & "', " &
                        "email_baixa_manual_estoque = '" & Texto_Sql(cmb_email_baixa_manual_estoque.Text) & "', " &
                        "cod_prod_balanca = '" & Texto_Sql(txt_cod_prod_balanca.Text) & "', " &
                        "desc_prod_balanca = '" & Texto_Sql(cmb_desc_prod_balanca.Text) & "', " &
                        "imp_resumo_caixa = '" & Texto_Sql(cmb_imp_resumo_caixa.Text) & "' " &
                        "where id_empresa = '" & Texto_Sql(txt_id_empresa.Text) & "'"

        ' Executes the update built above through the shared connection. This must happen before
        ' Gravar_Empresa or any other code reuses the sql field, because that field holds only the
        ' most recent statement. Any database error comes back to the caller of Alterar_Empresa,
        ' since nothing here catches it.
        Conexao.Execute(sql)

    End Sub


End Class
