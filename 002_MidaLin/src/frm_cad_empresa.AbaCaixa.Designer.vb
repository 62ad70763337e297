Partial Class frm_cad_empresa
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Me.Label96.Location = New Point(76, 294)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New Size(162, 15)
        Me.Label96.TabIndex = 102
        Me.Label96.Text = "Alterar Valor Unitário no PDV"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label94.Location = New Point(48, 356)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New Size(189, 15)
        Me.Label94.TabIndex = 100
        Me.Label94.Text = "Separar produtos do fornecedor?"
        '
        'cmb_separar_fornecedor
        '
        Me.cmb_separar_fornecedor.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmb_separar_fornecedor.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_separar_fornecedor.FormattingEnabled = True
        Me.cmb_separar_fornecedor.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_separar_fornecedor.Location = New Point(241, 352)
        Me.cmb_separar_fornecedor.Name = "cmb_separar_fornecedor"
        Me.cmb_separar_fornecedor.Size = New Size(77, 23)
        Me.cmb_separar_fornecedor.TabIndex = 45
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label73.Location = New Point(23, 325)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New Size(214, 15)
        Me.Label73.TabIndex = 92
        Me.Label73.Text = "Cad cliente na abertura da comanda?"
        '
        'cmd_cad_cliente_comanda
        '
        Me.cmd_cad_cliente_comanda.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmd_cad_cliente_comanda.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_cad_cliente_comanda.FormattingEnabled = True
        Me.cmd_cad_cliente_comanda.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmd_cad_cliente_comanda.Location = New Point(241, 321)
        Me.cmd_cad_cliente_comanda.Name = "cmd_cad_cliente_comanda"
        Me.cmd_cad_cliente_comanda.Size = New Size(77, 23)
        Me.cmd_cad_cliente_comanda.TabIndex = 44
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label67.Location = New Point(135, 263)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New Size(103, 15)
        Me.Label67.TabIndex = 85
        Me.Label67.Text = "Taxa APP Delivery"
        '
        'txt_taxa_app_delivery
        '
        Me.txt_taxa_app_delivery.BorderStyle = BorderStyle.FixedSingle
        Me.txt_taxa_app_delivery.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.txt_taxa_app_delivery.Location = New Point(242, 260)
        Me.txt_taxa_app_delivery.Name = "txt_taxa_app_delivery"
        Me.txt_taxa_app_delivery.Size = New Size(77, 21)
        Me.txt_taxa_app_delivery.TabIndex = 42
        '
        'cmb_comanda_diaria
        '
        Me.cmb_comanda_diaria.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmb_comanda_diaria.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_comanda_diaria.FormattingEnabled = True
        Me.cmb_comanda_diaria.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_comanda_diaria.Location = New Point(242, 229)
        Me.cmb_comanda_diaria.Name = "cmb_comanda_diaria"
        Me.cmb_comanda_diaria.Size = New Size(77, 23)
        Me.cmb_comanda_diaria.TabIndex = 41
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label62.Location = New Point(87, 233)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New Size(151, 15)
        Me.Label62.TabIndex = 76
        Me.Label62.Text = "Bloquear Comanda Diária"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.cmb_ref_02)
        Me.GroupBox5.Controls.Add(Me.Label59)
        Me.GroupBox5.Controls.Add(Me.cmb_ref_01)
        Me.GroupBox5.Controls.Add(Me.Label60)
        Me.GroupBox5.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = Color.SteelBlue
        Me.GroupBox5.Location = New Point(428, 238)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New Size(380, 53)
        Me.GroupBox5.TabIndex = 56
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Nomes de Referência"
        '
        'cmb_ref_02
        '
        Me.cmb_ref_02.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_ref_02.FormattingEnabled = True
        Me.cmb_ref_02.Items.AddRange(New Object() {"Comanda", "Mesa"})
        Me.cmb_ref_02.Location = New Point(266, 18)
        Me.cmb_ref_02.Name = "cmb_ref_02"
        Me.cmb_ref_02.Size = New Size(101, 23)
        Me.cmb_ref_02.TabIndex = 58
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label59.Location = New Point(213, 22)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New Size(46, 15)
        Me.Label59.TabIndex = 2
        Me.Label59.Text = "Ref. 02"
        '
        'cmb_ref_01
        '
        Me.cmb_ref_01.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_ref_01.FormattingEnabled = True
        Me.cmb_ref_01.Items.AddRange(New Object() {"Mesa", "Comanda"})
        Me.cmb_ref_01.Location = New Point(75, 18)
        Me.cmb_ref_01.Name = "cmb_ref_01"
        Me.cmb_ref_01.Size = New Size(101, 23)
        Me.cmb_ref_01.TabIndex = 57
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label60.Location = New Point(23, 22)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New Size(46, 15)
        Me.Label60.TabIndex = 0
        Me.Label60.Text = "Ref. 01"
        '
        'cmb_garcom_fixo
        '
        Me.cmb_garcom_fixo.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmb_garcom_fixo.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_garcom_fixo.FormattingEnabled = True
        Me.cmb_garcom_fixo.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_garcom_fixo.Location = New Point(242, 197)
        Me.cmb_garcom_fixo.Name = "cmb_garcom_fixo"
        Me.cmb_garcom_fixo.Size = New Size(77, 23)
        Me.cmb_garcom_fixo.TabIndex = 40
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label47.Location = New Point(107, 201)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New Size(131, 15)
        Me.Label47.TabIndex = 68
        Me.Label47.Text = "Garçom fixo na mesa?"
        '
        'cmb_imprimir_cancelamento_produto
        '
        Me.cmb_imprimir_cancelamento_produto.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmb_imprimir_cancelamento_produto.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_imprimir_cancelamento_produto.FormattingEnabled = True
        Me.cmb_imprimir_cancelamento_produto.Items.AddRange(New Object() {"", "Sim", "Nao"})
        Me.cmb_imprimir_cancelamento_produto.Location = New Point(242, 135)
        Me.cmb_imprimir_cancelamento_produto.Name = "cmb_imprimir_cancelamento_produto"
        Me.cmb_imprimir_cancelamento_produto.Size = New Size(77, 23)
        Me.cmb_imprimir_cancelamento_produto.TabIndex = 38
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label45.Location = New Point(32, 139)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New Size(206, 15)
        Me.Label45.TabIndex = 64
        Me.Label45.Text = "Imprimir Cancelamento de produtos"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label160)
        Me.TabPage3.Controls.Add(Me.cmb_perguntar_imprimir_via_cliente)
        Me.TabPage3.Controls.Add(Me.Label159)
        Me.TabPage3.Controls.Add(Me.cmb_pergunta_imprimir_cancelamento_cozinha)
        Me.TabPage3.Controls.Add(Me.cmb_colocar_credito)
        Me.TabPage3.Controls.Add(Me.Label149)
        Me.TabPage3.Controls.Add(Me.Label148)
        Me.TabPage3.Controls.Add(Me.txt_taxa_consumacao)
        Me.TabPage3.Controls.Add(Me.Label145)
        Me.TabPage3.Controls.Add(Me.txt_qtde_vias_assina)
        Me.TabPage3.Controls.Add(Me.Label139)
        Me.TabPage3.Controls.Add(Me.cmb_imp_resumo_caixa)
        Me.TabPage3.Controls.Add(Me.Label137)
        Me.TabPage3.Controls.Add(Me.cmb_imp_obs_prod_conta)
        Me.TabPage3.Controls.Add(Me.cmb_alt_vlr_prod_cx)
        Me.TabPage3.Controls.Add(Me.Label135)
        Me.TabPage3.Controls.Add(Me.Label133)
        Me.TabPage3.Controls.Add(Me.cmb_aceita_pgto_parcial)
        Me.TabPage3.Controls.Add(Me.Label128)
        Me.TabPage3.Controls.Add(Me.cmb_gerar_excel)
        Me.TabPage3.Controls.Add(Me.cmb_dados_cliente_conta)
        Me.TabPage3.Controls.Add(Me.Label125)
        Me.TabPage3.Controls.Add(Me.Label117)
        Me.TabPage3.Controls.Add(Me.cmb_entregador_no_caixa)
        Me.TabPage3.Controls.Add(Me.Label113)
        Me.TabPage3.Controls.Add(Me.cmb_imprimir_ficha_consumo)
        Me.TabPage3.Controls.Add(Me.Label112)
        Me.TabPage3.Controls.Add(Me.cmb_solicitar_quantidade_pessoas)
        Me.TabPage3.Controls.Add(Me.Label109)
        Me.TabPage3.Controls.Add(Me.cmb_fechar_conta_emissao_cupom)
        Me.TabPage3.Controls.Add(Me.Label108)
        Me.TabPage3.Controls.Add(Me.cmb_imp_como_foi_recebido)
        Me.TabPage3.Controls.Add(Me.Label107)
        Me.TabPage3.Controls.Add(Me.cmb_imprimir_comandas_do_caixa)
        Me.TabPage3.Controls.Add(Me.cmb_solicitar_valor_fechamento_caixa)
        Me.TabPage3.Controls.Add(Me.Label100)
        Me.TabPage3.Controls.Add(Me.Label70)
        Me.TabPage3.Controls.Add(Me.cmb_imprimir_liberacao_comanda)
        Me.TabPage3.Controls.Add(Me.Label55)
        Me.TabPage3.Controls.Add(Me.cmb_imprimir_resumo_garcom)
        Me.TabPage3.Controls.Add(Me.Label93)
        Me.TabPage3.Controls.Add(Me.cmb_solicitar_motivo_cancelamento)
        Me.TabPage3.Controls.Add(Me.cmb_agrupar_produto_fechamento_conta)
        Me.TabPage3.Controls.Add(Me.Label99)
        Me.TabPage3.Controls.Add(Me.GroupBox1)
        Me.TabPage3.Controls.Add(Me.cmb_separar_prod_fam_fecha_caixa)
        Me.TabPage3.Controls.Add(Me.Label98)
        Me.TabPage3.Controls.Add(Me.cmb_imprimir_pagamento_parcial)
        Me.TabPage3.Controls.Add(Me.Label92)
        Me.TabPage3.Controls.Add(Me.cmb_imprimir_divisao_conta)
        Me.TabPage3.Controls.Add(Me.Label90)
        Me.TabPage3.Controls.Add(Me.cmb_verificar_comanda_por_mesa)
        Me.TabPage3.Controls.Add(Me.Label69)
        Me.TabPage3.Controls.Add(Me.Label37)
        Me.TabPage3.Controls.Add(Me.cmb_formato_mesa)
        Me.TabPage3.Controls.Add(Me.cmb_imprimir_fechamento_caixa)
        Me.TabPage3.Controls.Add(Me.Label65)
        Me.TabPage3.Controls.Add(Me.cmb_conta_resumida)
        Me.TabPage3.Controls.Add(Me.Label68)
        Me.TabPage3.Controls.Add(Me.Label52)
        Me.TabPage3.Controls.Add(Me.Label63)
        Me.TabPage3.Controls.Add(Me.cmb_mesa_acima_de)
        Me.TabPage3.Controls.Add(Me.Label54)
        Me.TabPage3.Controls.Add(Me.txt_mesa_acima_de)
        Me.TabPage3.Controls.Add(Me.cmb_imprimir_itens_cancelados)
        Me.TabPage3.Font = New Font("Arial Rounded MT Bold", 9.75!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage3.Location = New Point(4, 24)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New Padding(3)
        Me.TabPage3.Size = New Size(819, 578)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Caixa"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label160.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label160.Location = New Point(512, 557)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New Size(201, 15)
        Me.Label160.TabIndex = 137
        Me.Label160.Text = "Perguntar se imprime via do cliente"
        '
        'cmb_perguntar_imprimir_via_cliente
        '
        Me.cmb_perguntar_imprimir_via_cliente.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmb_perguntar_imprimir_via_cliente.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_perguntar_imprimir_via_cliente.FormattingEnabled = True
        Me.cmb_perguntar_imprimir_via_cliente.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_perguntar_imprimir_via_cliente.Location = New Point(717, 552)
        Me.cmb_perguntar_imprimir_via_cliente.Name = "cmb_perguntar_imprimir_via_cliente"
        Me.cmb_perguntar_imprimir_via_cliente.Size = New Size(86, 23)
        Me.cmb_perguntar_imprimir_via_cliente.TabIndex = 136
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label159.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label159.Location = New Point(413, 524)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New Size(298, 15)
        Me.Label159.TabIndex = 135
        Me.Label159.Text = "Perguntar se quer imprimir cancelamento na cozinha"
        '
        'cmb_pergunta_imprimir_cancelamento_cozinha
        '
        Me.cmb_pergunta_imprimir_cancelamento_cozinha.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmb_pergunta_imprimir_cancelamento_cozinha.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_pergunta_imprimir_cancelamento_cozinha.FormattingEnabled = True
        Me.cmb_pergunta_imprimir_cancelamento_cozinha.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_pergunta_imprimir_cancelamento_cozinha.Location = New Point(715, 520)
        Me.cmb_pergunta_imprimir_cancelamento_cozinha.Name = "cmb_pergunta_imprimir_cancelamento_cozinha"
        Me.cmb_pergunta_imprimir_cancelamento_cozinha.Size = New Size(86, 23)
        Me.cmb_pergunta_imprimir_cancelamento_cozinha.TabIndex = 134
        '
        'cmb_colocar_credito
        '
        Me.cmb_colocar_credito.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmb_colocar_credito.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_colocar_credito.FormattingEnabled = True
        Me.cmb_colocar_credito.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_colocar_credito.Location = New Point(222, 552)
        Me.cmb_colocar_credito.Name = "cmb_colocar_credito"
        Me.cmb_colocar_credito.Size = New Size(87, 23)
        Me.cmb_colocar_credito.TabIndex = 132
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label149.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label149.Location = New Point(17, 556)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New Size(202, 15)
        Me.Label149.TabIndex = 133
        Me.Label149.Text = "Informar valor de crédito do cliente?"
        '
        'txt_taxa_consumacao
        '
        Me.txt_taxa_consumacao.BorderStyle = BorderStyle.FixedSingle
        Me.txt_taxa_consumacao.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.txt_taxa_consumacao.Location = New Point(222, 520)
        Me.txt_taxa_consumacao.Name = "txt_taxa_consumacao"
        Me.txt_taxa_consumacao.Size = New Size(86, 21)
        Me.txt_taxa_consumacao.TabIndex = 131
        '
        'txt_qtde_vias_assina
        '
        Me.txt_qtde_vias_assina.BorderStyle = BorderStyle.FixedSingle
        Me.txt_qtde_vias_assina.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.txt_qtde_vias_assina.Location = New Point(715, 489)
        Me.txt_qtde_vias_assina.Name = "txt_qtde_vias_assina"
        Me.txt_qtde_vias_assina.Size = New Size(86, 21)
        Me.txt_qtde_vias_assina.TabIndex = 104
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label139.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label139.Location = New Point(502, 45)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New Size(197, 15)
        Me.Label139.TabIndex = 127
        Me.Label139.Text = "Imprimir Caixa no modo Resumo?"
        '
        'cmb_imp_resumo_caixa
        '
        Me.cmb_imp_resumo_caixa.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmb_imp_resumo_caixa.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_imp_resumo_caixa.FormattingEnabled = True
        Me.cmb_imp_resumo_caixa.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_imp_resumo_caixa.Location = New Point(702, 42)
        Me.cmb_imp_resumo_caixa.Name = "cmb_imp_resumo_caixa"
        Me.cmb_imp_resumo_caixa.Size = New Size(86, 23)
        Me.cmb_imp_resumo_caixa.TabIndex = 85
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label137.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label137.Location = New Point(384, 242)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New Size(324, 15)
        Me.Label137.TabIndex = 125
        Me.Label137.Text = "Imprimir observação do produto no fechamento da conta?"
        '
        'cmb_imp_obs_prod_conta
        '
        Me.cmb_imp_obs_prod_conta.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmb_imp_obs_prod_conta.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_imp_obs_prod_conta.FormattingEnabled = True
        Me.cmb_imp_obs_prod_conta.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_imp_obs_prod_conta.Location = New Point(712, 238)
        Me.cmb_imp_obs_prod_conta.Name = "cmb_imp_obs_prod_conta"
        Me.cmb_imp_obs_prod_conta.Size = New Size(86, 23)
        Me.cmb_imp_obs_prod_conta.TabIndex = 96
        '
        'cmb_alt_vlr_prod_cx
        '
        Me.cmb_alt_vlr_prod_cx.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmb_alt_vlr_prod_cx.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_alt_vlr_prod_cx.FormattingEnabled = True
        Me.cmb_alt_vlr_prod_cx.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_alt_vlr_prod_cx.Location = New Point(221, 266)
        Me.cmb_alt_vlr_prod_cx.Name = "cmb_alt_vlr_prod_cx"
        Me.cmb_alt_vlr_prod_cx.Size = New Size(86, 23)
        Me.cmb_alt_vlr_prod_cx.TabIndex = 76
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label135.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label135.Location = New Point(47, 270)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New Size(172, 15)
        Me.Label135.TabIndex = 123
        Me.Label135.Text = "Altera valor do produto no CX?"
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label133.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label133.Location = New Point(71, 489)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New Size(148, 15)
        Me.Label133.TabIndex = 121
        Me.Label133.Text = "Aceita Pagamento Parcial"
        '
        'cmb_aceita_pgto_parcial
        '
        Me.cmb_aceita_pgto_parcial.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmb_aceita_pgto_parcial.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_aceita_pgto_parcial.FormattingEnabled = True
        Me.cmb_aceita_pgto_parcial.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_aceita_pgto_parcial.Location = New Point(222, 486)
        Me.cmb_aceita_pgto_parcial.Name = "cmb_aceita_pgto_parcial"
        Me.cmb_aceita_pgto_parcial.Size = New Size(86, 23)
        Me.cmb_aceita_pgto_parcial.TabIndex = 83
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label128.Location = New Point(78, 429)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New Size(140, 15)
        Me.Label128.TabIndex = 119
        Me.Label128.Text = "Gerar arquivo em excel?"
        '
        'cmb_gerar_excel
        '
        Me.cmb_gerar_excel.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmb_gerar_excel.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_gerar_excel.FormattingEnabled = True
        Me.cmb_gerar_excel.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_gerar_excel.Location = New Point(221, 425)
        Me.cmb_gerar_excel.Name = "cmb_gerar_excel"
        Me.cmb_gerar_excel.Size = New Size(86, 23)
        Me.cmb_gerar_excel.TabIndex = 81
        '
        'cmb_dados_cliente_conta
        '
        Me.cmb_dados_cliente_conta.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmb_dados_cliente_conta.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_dados_cliente_conta.FormattingEnabled = True
        Me.cmb_dados_cliente_conta.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_dados_cliente_conta.Location = New Point(715, 457)
        Me.cmb_dados_cliente_conta.Name = "cmb_dados_cliente_conta"
        Me.cmb_dados_cliente_conta.Size = New Size(86, 23)
        Me.cmb_dados_cliente_conta.TabIndex = 103
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label125.Location = New Point(482, 461)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New Size(229, 15)
        Me.Label125.TabIndex = 117
        Me.Label125.Text = "CPF do cliente no fechamento da conta?"
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label117.Location = New Point(35, 459)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New Size(184, 15)
        Me.Label117.TabIndex = 115
        Me.Label117.Text = "Selecionar entregador no caixa?"
        '
        'cmb_entregador_no_caixa
        '
        Me.cmb_entregador_no_caixa.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmb_entregador_no_caixa.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_entregador_no_caixa.FormattingEnabled = True
        Me.cmb_entregador_no_caixa.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_entregador_no_caixa.Location = New Point(222, 455)
        Me.cmb_entregador_no_caixa.Name = "cmb_entregador_no_caixa"
        Me.cmb_entregador_no_caixa.Size = New Size(86, 23)
        Me.cmb_entregador_no_caixa.TabIndex = 82
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label113.Location = New Point(74, 398)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New Size(144, 15)
        Me.Label113.TabIndex = 113
        Me.Label113.Text = "Imprimir Ficha Consumo"
        '
        'cmb_imprimir_ficha_consumo
        '
        Me.cmb_imprimir_ficha_consumo.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmb_imprimir_ficha_consumo.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_imprimir_ficha_consumo.FormattingEnabled = True
        Me.cmb_imprimir_ficha_consumo.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_imprimir_ficha_consumo.Location = New Point(222, 394)
        Me.cmb_imprimir_ficha_consumo.Name = "cmb_imprimir_ficha_consumo"
        Me.cmb_imprimir_ficha_consumo.Size = New Size(86, 23)
        Me.cmb_imprimir_ficha_consumo.TabIndex = 80
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label112.Location = New Point(473, 367)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New Size(237, 15)
        Me.Label112.TabIndex = 111
        Me.Label112.Text = "Solicitar quantidade de pessoas na mesa"
        '
        'cmb_solicitar_quantidade_pessoas
        '
        Me.cmb_solicitar_quantidade_pessoas.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmb_solicitar_quantidade_pessoas.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_solicitar_quantidade_pessoas.FormattingEnabled = True
        Me.cmb_solicitar_quantidade_pessoas.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_solicitar_quantidade_pessoas.Location = New Point(714, 363)
        Me.cmb_solicitar_quantidade_pessoas.Name = "cmb_solicitar_quantidade_pessoas"
        Me.cmb_solicitar_quantidade_pessoas.Size = New Size(86, 23)
        Me.cmb_solicitar_quantidade_pessoas.TabIndex = 100
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label109.Location = New Point(457, 336)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New Size(252, 15)
        Me.Label109.TabIndex = 109
        Me.Label109.Text = "Fechar conta na Emissão do Cupom Fiscal?"
        '
        'cmb_fechar_conta_emissao_cupom
        '
        Me.cmb_fechar_conta_emissao_cupom.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmb_fechar_conta_emissao_cupom.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_fechar_conta_emissao_cupom.FormattingEnabled = True
        Me.cmb_fechar_conta_emissao_cupom.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_fechar_conta_emissao_cupom.Location = New Point(713, 332)
        Me.cmb_fechar_conta_emissao_cupom.Name = "cmb_fechar_conta_emissao_cupom"
        Me.cmb_fechar_conta_emissao_cupom.Size = New Size(86, 23)
        Me.cmb_fechar_conta_emissao_cupom.TabIndex = 99
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label108.Location = New Point(486, 305)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New Size(224, 15)
        Me.Label108.TabIndex = 107
        Me.Label108.Text = "Imprimir resumo de como foi recebido?"
        '
        'cmb_imp_como_foi_recebido
        '
        Me.cmb_imp_como_foi_recebido.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmb_imp_como_foi_recebido.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_imp_como_foi_recebido.FormattingEnabled = True
        Me.cmb_imp_como_foi_recebido.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_imp_como_foi_recebido.Location = New Point(713, 301)
        Me.cmb_imp_como_foi_recebido.Name = "cmb_imp_como_foi_recebido"
        Me.cmb_imp_como_foi_recebido.Size = New Size(86, 23)
        Me.cmb_imp_como_foi_recebido.TabIndex = 98
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label107.Location = New Point(468, 274)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New Size(242, 15)
        Me.Label107.TabIndex = 105
        Me.Label107.Text = "Imprimir comandas da cozinha pelo caixa?"
        '
        'cmb_imprimir_comandas_do_caixa
        '
        Me.cmb_imprimir_comandas_do_caixa.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmb_imprimir_comandas_do_caixa.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_imprimir_comandas_do_caixa.FormattingEnabled = True
        Me.cmb_imprimir_comandas_do_caixa.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_imprimir_comandas_do_caixa.Location = New Point(713, 270)
        Me.cmb_imprimir_comandas_do_caixa.Name = "cmb_imprimir_comandas_do_caixa"
        Me.cmb_imprimir_comandas_do_caixa.Size = New Size(86, 23)
        Me.cmb_imprimir_comandas_do_caixa.TabIndex = 97
        '
        'cmb_solicitar_valor_fechamento_caixa
        '
        Me.cmb_solicitar_valor_fechamento_caixa.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmb_solicitar_valor_fechamento_caixa.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_solicitar_valor_fechamento_caixa.FormattingEnabled = True
        Me.cmb_solicitar_valor_fechamento_caixa.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_solicitar_valor_fechamento_caixa.Location = New Point(221, 234)
        Me.cmb_solicitar_valor_fechamento_caixa.Name = "cmb_solicitar_valor_fechamento_caixa"
        Me.cmb_solicitar_valor_fechamento_caixa.Size = New Size(86, 23)
        Me.cmb_solicitar_valor_fechamento_caixa.TabIndex = 75
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label100.Location = New Point(39, 238)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New Size(179, 15)
        Me.Label100.TabIndex = 103
        Me.Label100.Text = "Solicitar Valor Fechamento CX?"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label70.Location = New Point(36, 334)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New Size(183, 15)
        Me.Label70.TabIndex = 90
        Me.Label70.Text = "Imprimir Liberação de comanda" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'cmb_imprimir_liberacao_comanda
        '
        Me.cmb_imprimir_liberacao_comanda.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmb_imprimir_liberacao_comanda.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_imprimir_liberacao_comanda.FormattingEnabled = True
        Me.cmb_imprimir_liberacao_comanda.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_imprimir_liberacao_comanda.Location = New Point(222, 330)
        Me.cmb_imprimir_liberacao_comanda.Name = "cmb_imprimir_liberacao_comanda"
        Me.cmb_imprimir_liberacao_comanda.Size = New Size(85, 23)
        Me.cmb_imprimir_liberacao_comanda.TabIndex = 78
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label55.Location = New Point(35, 302)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New Size(184, 15)
        Me.Label55.TabIndex = 74
        Me.Label55.Text = "Imp resumo do garçom no caixa"
        '
        'cmb_imprimir_resumo_garcom
        '
        Me.cmb_imprimir_resumo_garcom.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmb_imprimir_resumo_garcom.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_imprimir_resumo_garcom.FormattingEnabled = True
        Me.cmb_imprimir_resumo_garcom.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_imprimir_resumo_garcom.Location = New Point(221, 298)
        Me.cmb_imprimir_resumo_garcom.Name = "cmb_imprimir_resumo_garcom"
        Me.cmb_imprimir_resumo_garcom.Size = New Size(86, 23)
        Me.cmb_imprimir_resumo_garcom.TabIndex = 77
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label93.Location = New Point(36, 205)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New Size(183, 15)
        Me.Label93.TabIndex = 98
        Me.Label93.Text = "Solicitar obs. do cancelamento?"
        '
        'cmb_solicitar_motivo_cancelamento
        '
        Me.cmb_solicitar_motivo_cancelamento.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmb_solicitar_motivo_cancelamento.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_solicitar_motivo_cancelamento.FormattingEnabled = True
        Me.cmb_solicitar_motivo_cancelamento.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_solicitar_motivo_cancelamento.Location = New Point(221, 202)
        Me.cmb_solicitar_motivo_cancelamento.Name = "cmb_solicitar_motivo_cancelamento"
        Me.cmb_solicitar_motivo_cancelamento.Size = New Size(86, 23)
        Me.cmb_solicitar_motivo_cancelamento.TabIndex = 74
        '
        'cmb_agrupar_produto_fechamento_conta
        '
        Me.cmb_agrupar_produto_fechamento_conta.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmb_agrupar_produto_fechamento_conta.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_agrupar_produto_fechamento_conta.FormattingEnabled = True
        Me.cmb_agrupar_produto_fechamento_conta.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_agrupar_produto_fechamento_conta.Location = New Point(715, 425)
        Me.cmb_agrupar_produto_fechamento_conta.Name = "cmb_agrupar_produto_fechamento_conta"
        Me.cmb_agrupar_produto_fechamento_conta.Size = New Size(86, 23)
        Me.cmb_agrupar_produto_fechamento_conta.TabIndex = 102
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label99.Location = New Point(466, 429)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New Size(245, 15)
        Me.Label99.TabIndex = 101
        Me.Label99.Text = "Agrupar Produtos no Fechamento da Conta"
        '
        'cmb_separar_prod_fam_fecha_caixa
        '
        Me.cmb_separar_prod_fam_fecha_caixa.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmb_separar_prod_fam_fecha_caixa.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_separar_prod_fam_fecha_caixa.FormattingEnabled = True
        Me.cmb_separar_prod_fam_fecha_caixa.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_separar_prod_fam_fecha_caixa.Location = New Point(715, 394)
        Me.cmb_separar_prod_fam_fecha_caixa.Name = "cmb_separar_prod_fam_fecha_caixa"
        Me.cmb_separar_prod_fam_fecha_caixa.Size = New Size(86, 23)
        Me.cmb_separar_prod_fam_fecha_caixa.TabIndex = 101
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label98.Location = New Point(421, 398)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New Size(290, 15)
        Me.Label98.TabIndex = 99
        Me.Label98.Text = "Separar produto por familia no fechamento do caixa"
        '
        'cmb_imprimir_pagamento_parcial
        '
        Me.cmb_imprimir_pagamento_parcial.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmb_imprimir_pagamento_parcial.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_imprimir_pagamento_parcial.FormattingEnabled = True
        Me.cmb_imprimir_pagamento_parcial.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_imprimir_pagamento_parcial.Location = New Point(221, 362)
        Me.cmb_imprimir_pagamento_parcial.Name = "cmb_imprimir_pagamento_parcial"
        Me.cmb_imprimir_pagamento_parcial.Size = New Size(86, 23)
        Me.cmb_imprimir_pagamento_parcial.TabIndex = 79
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label92.Location = New Point(59, 366)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New Size(159, 15)
        Me.Label92.TabIndex = 94
        Me.Label92.Text = "Imprimir pagamento parcial"
        '
        'cmb_imprimir_divisao_conta
        '
        Me.cmb_imprimir_divisao_conta.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmb_imprimir_divisao_conta.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_imprimir_divisao_conta.FormattingEnabled = True
        Me.cmb_imprimir_divisao_conta.Items.AddRange(New Object() {"Sim", "Nao"})
        Me.cmb_imprimir_divisao_conta.Location = New Point(478, 10)
        Me.cmb_imprimir_divisao_conta.Name = "cmb_imprimir_divisao_conta"
        Me.cmb_imprimir_divisao_conta.Size = New Size(85, 23)
        Me.cmb_imprimir_divisao_conta.TabIndex = 84
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label90.Location = New Point(330, 13)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New Size(145, 15)
        Me.Label90.TabIndex = 90
        Me.Label90.Text = "Imprimir divisão de conta"
        '
        'cmb_verificar_comanda_por_mesa
        '
        Me.cmb_verificar_comanda_por_mesa.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmb_verificar_comanda_por_mesa.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_verificar_comanda_por_mesa.FormattingEnabled = True
        Me.cmb_verificar_comanda_por_mesa.Items.AddRange(New Object() {"Imagem", "Lista"})
        Me.cmb_verificar_comanda_por_mesa.Location = New Point(221, 170)
        Me.cmb_verificar_comanda_por_mesa.Name = "cmb_verificar_comanda_por_mesa"
        Me.cmb_verificar_comanda_por_mesa.Size = New Size(86, 23)
        Me.cmb_verificar_comanda_por_mesa.TabIndex = 73
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label69.Location = New Point(36, 174)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New Size(182, 15)
        Me.Label69.TabIndex = 88
        Me.Label69.Text = "Verif. Comanda por Mesa no Cx."
        '
        'cmb_formato_mesa
        '
        Me.cmb_formato_mesa.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmb_formato_mesa.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_formato_mesa.FormattingEnabled = True
        Me.cmb_formato_mesa.Items.AddRange(New Object() {"Imagem", "Lista"})
        Me.cmb_formato_mesa.Location = New Point(221, 138)
        Me.cmb_formato_mesa.Name = "cmb_formato_mesa"
        Me.cmb_formato_mesa.Size = New Size(86, 23)
        Me.cmb_formato_mesa.TabIndex = 72
        '
        'cmb_imprimir_fechamento_caixa
        '
        Me.cmb_imprimir_fechamento_caixa.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmb_imprimir_fechamento_caixa.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_imprimir_fechamento_caixa.FormattingEnabled = True
        Me.cmb_imprimir_fechamento_caixa.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_imprimir_fechamento_caixa.Location = New Point(221, 106)
        Me.cmb_imprimir_fechamento_caixa.Name = "cmb_imprimir_fechamento_caixa"
        Me.cmb_imprimir_fechamento_caixa.Size = New Size(86, 23)
        Me.cmb_imprimir_fechamento_caixa.TabIndex = 71
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label65.Location = New Point(62, 141)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New Size(157, 15)
        Me.Label65.TabIndex = 82
        Me.Label65.Text = "Formato da Mesa no  Caixa"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label68.Location = New Point(59, 110)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New Size(159, 15)
        Me.Label68.TabIndex = 86
        Me.Label68.Text = "Imprimir Fechamento Caixa"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label52.Location = New Point(68, 38)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New Size(150, 30)
        Me.Label52.TabIndex = 71
        Me.Label52.Text = "Imprimir itens cancelados" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "no fechamento d" &
    "o caixa?"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label63.Location = New Point(95, 78)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New Size(122, 15)
        Me.Label63.TabIndex = 78
        Me.Label63.Text = "Imprimir Mesa Acima"
        '
        'cmb_mesa_acima_de
        '
        Me.cmb_mesa_acima_de.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmb_mesa_acima_de.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_mesa_acima_de.FormattingEnabled = True
        Me.cmb_mesa_acima_de.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_mesa_acima_de.Location = New Point(221, 74)
        Me.cmb_mesa_acima_de.Name = "cmb_mesa_acima_de"
        Me.cmb_mesa_acima_de.Size = New Size(86, 23)
        Me.cmb_mesa_acima_de.TabIndex = 70
        '
        'txt_mesa_acima_de
        '
        Me.txt_mesa_acima_de.BorderStyle = BorderStyle.FixedSingle
        Me.txt_mesa_acima_de.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.txt_mesa_acima_de.Location = New Point(405, 75)
        Me.txt_mesa_acima_de.Name = "txt_mesa_acima_de"
        Me.txt_mesa_acima_de.Size = New Size(158, 21)
        Me.txt_mesa_acima_de.TabIndex = 86
        '
        'cmb_imprimir_itens_cancelados
        '
        Me.cmb_imprimir_itens_cancelados.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmb_imprimir_itens_cancelados.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_imprimir_itens_cancelados.FormattingEnabled = True
        Me.cmb_imprimir_itens_cancelados.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_imprimir_itens_cancelados.Location = New Point(222, 42)
        Me.cmb_imprimir_itens_cancelados.Name = "cmb_imprimir_itens_cancelados"
        Me.cmb_imprimir_itens_cancelados.Size = New Size(86, 23)
        Me.cmb_imprimir_itens_cancelados.TabIndex = 69
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox19)
        Me.TabPage4.Controls.Add(Me.cmb_imprimir_separacao_produto)
        Me.TabPage4.Controls.Add(Me.Label144)
        Me.TabPage4.Controls.Add(Me.Label91)
        Me.TabPage4.Controls.Add(Me.txt_observacao)
        Me.TabPage4.Controls.Add(Me.cmb_tamanho_bobina)
        Me.TabPage4.Controls.Add(Me.Label119)
        Me.TabPage4.Controls.Add(Me.Label116)
        Me.TabPage4.Controls.Add(Me.txt_impressora_delivery)
        Me.TabPage4.Controls.Add(Me.Label111)
        Me.TabPage4.Controls.Add(Me.txt_salto_final_impressao)
        Me.TabPage4.Controls.Add(Me.cmb_monitor_touch)
        Me.TabPage4.Controls.Add(Me.Label105)
        Me.TabPage4.Controls.Add(Me.cmb_pedir_garcom_app)
        Me.TabPage4.Controls.Add(Me.Label97)
        Me.TabPage4.Controls.Add(Me.GroupBox11)
        Me.TabPage4.Controls.Add(Me.GroupBox6)
        Me.TabPage4.Controls.Add(Me.GroupBox4)
        Me.TabPage4.ForeColor = Color.White
        Me.TabPage4.Location = New Point(4, 24)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New Size(819, 578)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Equipamentos"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.Label162)
        Me.GroupBox19.Controls.Add(Me.txt_cod_prod_balanca)
        Me.GroupBox19.Controls.Add(Me.cmb_desc_prod_balanca)
        Me.GroupBox19.ForeColor = Color.SteelBlue
        Me.GroupBox19.Location = New Point(14, 425)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New Size(789, 79)
        Me.GroupBox19.TabIndex = 122
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Balança"
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label162.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label162.Location = New Point(77, 33)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New Size(101, 15)
        Me.Label162.TabIndex = 111
        Me.Label162.Text = "Produto Principal"
        '
        'txt_cod_prod_balanca
        '
        Me.txt_cod_prod_balanca.BorderStyle = BorderStyle.FixedSingle
        Me.txt_cod_prod_balanca.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cod_prod_balanca.Location = New Point(182, 30)
        Me.txt_cod_prod_balanca.MaxLength = 5
        Me.txt_cod_prod_balanca.Name = "txt_cod_prod_balanca"
        Me.txt_cod_prod_balanca.Size = New Size(78, 21)
        Me.txt_cod_prod_balanca.TabIndex = 113
        '
        'cmb_desc_prod_balanca
        '
        Me.cmb_desc_prod_balanca.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmb_desc_prod_balanca.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_desc_prod_balanca.FormattingEnabled = True
        Me.cmb_desc_prod_balanca.Items.AddRange(New Object() {"Bematech", "Epson", "Sweda", "Daruma"})
        Me.cmb_desc_prod_balanca.Location = New Point(266, 29)
        Me.cmb_desc_prod_balanca.Name = "cmb_desc_prod_balanca"
        Me.cmb_desc_prod_balanca.Size = New Size(502, 23)
        Me.cmb_desc_prod_balanca.TabIndex = 112
        '
        'cmb_imprimir_separacao_produto
        '
        Me.cmb_imprimir_separacao_produto.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmb_imprimir_separacao_produto.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_imprimir_separacao_produto.FormattingEnabled = True
        Me.cmb_imprimir_separacao_produto.Items.AddRange(New Object() {"Sim", "Nao"})
        Me.cmb_imprimir_separacao_produto.Location = New Point(197, 376)
        Me.cmb_imprimir_separacao_produto.Name = "cmb_imprimir_separacao_produto"
        Me.cmb_imprimir_separacao_produto.Size = New Size(78, 23)
        Me.cmb_imprimir_separacao_produto.TabIndex = 121
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label144.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label144.Location = New Point(10, 380)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New Size(184, 15)
        Me.Label144.TabIndex = 95
        Me.Label144.Text = "Imprimir separação de produtos"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label91.Location = New Point(93, 346)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New Size(99, 15)
        Me.Label91.TabIndex = 93
        Me.Label91.Text = "Observação final"
        '
        'cmb_tamanho_bobina
        '
        Me.cmb_tamanho_bobina.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmb_tamanho_bobina.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_tamanho_bobina.FormattingEnabled = True
        Me.cmb_tamanho_bobina.Items.AddRange(New Object() {"58mm", "80mm"})
        Me.cmb_tamanho_bobina.Location = New Point(196, 309)
        Me.cmb_tamanho_bobina.Name = "cmb_tamanho_bobina"
        Me.cmb_tamanho_bobina.Size = New Size(78, 23)
        Me.cmb_tamanho_bobina.TabIndex = 118
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label119.Location = New Point(75, 313)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New Size(117, 15)
        Me.Label119.TabIndex = 85
        Me.Label119.Text = "Tamanho da bobina"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label116.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label116.Location = New Point(21, 282)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New Size(171, 15)
        Me.Label116.TabIndex = 83
        Me.Label116.Text = "Qual a impressora do delivery"
        '
        'txt_impressora_delivery
        '
        Me.txt_impressora_delivery.BorderStyle = BorderStyle.FixedSingle
        Me.txt_impressora_delivery.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.txt_impressora_delivery.Location = New Point(196, 279)
        Me.txt_impressora_delivery.MaxLength = 10
        Me.txt_impressora_delivery.Name = "txt_impressora_delivery"
        Me.txt_impressora_delivery.Size = New Size(79, 21)
        Me.txt_impressora_delivery.TabIndex = 117
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.ForeColor = Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label111.Location = New Point(68, 252)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New Size(124, 15)
        Me.Label111.TabIndex = 81
        Me.Label111.Text = "Salto final impressão"
        '
        'txt_salto_final_impressao
        '
        Me.txt_salto_final_impressao.BorderStyle = BorderStyle.FixedSingle
        Me.txt_salto_final_impressao.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.txt_salto_final_impressao.Location = New Point(196, 249)
        Me.txt_salto_final_impressao.MaxLength = 5
        Me.txt_salto_final_impressao.Name = "txt_salto_final_impressao"
        Me.txt_salto_final_impressao.Size = New Size(79, 21)
        Me.txt_salto_final_impressao.TabIndex = 116
        '
        'cmb_monitor_touch
        '
        Me.cmb_monitor_touch.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmb_monitor_touch.Font = New Font("Arial", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_monitor_touch.FormattingEnabled = True
    End Sub

End Class
