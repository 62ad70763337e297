Partial Class frm_cad_empresa
    Inherits System.Windows.Forms.Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_id_empresa = New System.Windows.Forms.TextBox()
        Me.txt_razao_social = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_nome_fantasia = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_endereco = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_numero_predio = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_bairro = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmb_uf = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmb_cidade = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt_cep = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txt_telefone_1 = New System.Windows.Forms.TextBox()
        Me.txt_telefone_2 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txt_disk_entrega = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txt_cnpj = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txt_ie = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txt_email = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txt_site = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txt_prox_comanda = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txt_prox_caixa = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txt_assinatura_digital = New System.Windows.Forms.TextBox()
        Me.txt_serie_nf = New System.Windows.Forms.TextBox()
        Me.txt_codigo_ativacao = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.txt_senha_acesso = New System.Windows.Forms.TextBox()
        Me.txt_codigo_cliente = New System.Windows.Forms.TextBox()
        Me.txt_porta_email = New System.Windows.Forms.TextBox()
        Me.txt_email_contador = New System.Windows.Forms.TextBox()
        Me.txt_senha_email = New System.Windows.Forms.TextBox()
        Me.txt_SMTP_Email = New System.Windows.Forms.TextBox()
        Me.txt_observacao = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.txt_codigo_cliente_1 = New System.Windows.Forms.TextBox()
        Me.cmb_usa_welriza = New System.Windows.Forms.ComboBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.txt_email_proprietario = New System.Windows.Forms.TextBox()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txt_prox_ct_rec = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txt_qtde_vias_impressao_delivery = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txt_prox_entrega = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.cmb_controle_entrega = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.cmb_abre_comanda = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.cmb_solicitar_mesa = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.cmb_imprimir_fp_via_cliente = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txt_prox_cupom = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.cmb_zera_entrega_automatico = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmb_mostra_fiado = New System.Windows.Forms.ComboBox()
        Me.cmb_mostra_entrada = New System.Windows.Forms.ComboBox()
        Me.cmb_mostra_sangria = New System.Windows.Forms.ComboBox()
        Me.cmb_mostra_ticket = New System.Windows.Forms.ComboBox()
        Me.cmb_mostra_cartao_credito = New System.Windows.Forms.ComboBox()
        Me.cmb_mostra_cartao_debito = New System.Windows.Forms.ComboBox()
        Me.cmb_mostra_cheque = New System.Windows.Forms.ComboBox()
        Me.cmb_mostra_dinheiro = New System.Windows.Forms.ComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.cmb_conta_resumida = New System.Windows.Forms.ComboBox()
        Me.cmb_unificar_comanda_cozinha = New System.Windows.Forms.ComboBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.cmb_control_entrega = New System.Windows.Forms.ComboBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txt_quant_ent_hora = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.cmb_baixa_delivery = New System.Windows.Forms.ComboBox()
        Me.bt_salvar = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmb_alterar_taxa_entrega = New System.Windows.Forms.ComboBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txt_prox_senha = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.cmb_usa_senha = New System.Windows.Forms.ComboBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.txt_mesa_isenta = New System.Windows.Forms.TextBox()
        Me.lbl_observacao_leitura_contrato = New System.Windows.Forms.Label()
        Me.txt_taxa_cartao = New System.Windows.Forms.TextBox()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.txt_aliquota_imposto = New System.Windows.Forms.TextBox()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.cmb_alterar_taxa_servico = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.txt_percentual_garcom = New System.Windows.Forms.TextBox()
        Me.txt_welriza_habilitado = New System.Windows.Forms.TextBox()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.lbl_codigo_municipio = New System.Windows.Forms.Label()
        Me.lbl_codigo_uf = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.cmb_controlar_tempo_de_preparo = New System.Windows.Forms.ComboBox()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.cmb_indexar_cliente_comanda = New System.Windows.Forms.ComboBox()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.cmb_avisar_estoque_minimo = New System.Windows.Forms.ComboBox()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.cmb_imprimir_comanda_delivery = New System.Windows.Forms.ComboBox()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.cmb_numeracao_sequencial = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cmb_imp_mov_estoque = New System.Windows.Forms.ComboBox()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.txt_valor_adicional_flacao = New System.Windows.Forms.TextBox()
        Me.cmb_solicita_senha_cancelamento_item = New System.Windows.Forms.ComboBox()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.cmb_alterar_valor_unitario_pdv = New System.Windows.Forms.ComboBox()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.cmb_separar_fornecedor = New System.Windows.Forms.ComboBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.cmd_cad_cliente_comanda = New System.Windows.Forms.ComboBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.txt_taxa_app_delivery = New System.Windows.Forms.TextBox()
        Me.cmb_comanda_diaria = New System.Windows.Forms.ComboBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.cmb_ref_02 = New System.Windows.Forms.ComboBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.cmb_ref_01 = New System.Windows.Forms.ComboBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.cmb_garcom_fixo = New System.Windows.Forms.ComboBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.cmb_imprimir_cancelamento_produto = New System.Windows.Forms.ComboBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.cmb_perguntar_imprimir_via_cliente = New System.Windows.Forms.ComboBox()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.cmb_pergunta_imprimir_cancelamento_cozinha = New System.Windows.Forms.ComboBox()
        Me.cmb_colocar_credito = New System.Windows.Forms.ComboBox()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.txt_taxa_consumacao = New System.Windows.Forms.TextBox()
        Me.txt_qtde_vias_assina = New System.Windows.Forms.TextBox()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.cmb_imp_resumo_caixa = New System.Windows.Forms.ComboBox()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.cmb_imp_obs_prod_conta = New System.Windows.Forms.ComboBox()
        Me.cmb_alt_vlr_prod_cx = New System.Windows.Forms.ComboBox()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.cmb_aceita_pgto_parcial = New System.Windows.Forms.ComboBox()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.cmb_gerar_excel = New System.Windows.Forms.ComboBox()
        Me.cmb_dados_cliente_conta = New System.Windows.Forms.ComboBox()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.cmb_entregador_no_caixa = New System.Windows.Forms.ComboBox()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.cmb_imprimir_ficha_consumo = New System.Windows.Forms.ComboBox()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.cmb_solicitar_quantidade_pessoas = New System.Windows.Forms.ComboBox()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.cmb_fechar_conta_emissao_cupom = New System.Windows.Forms.ComboBox()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.cmb_imp_como_foi_recebido = New System.Windows.Forms.ComboBox()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.cmb_imprimir_comandas_do_caixa = New System.Windows.Forms.ComboBox()
        Me.cmb_solicitar_valor_fechamento_caixa = New System.Windows.Forms.ComboBox()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.cmb_imprimir_liberacao_comanda = New System.Windows.Forms.ComboBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.cmb_imprimir_resumo_garcom = New System.Windows.Forms.ComboBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.cmb_solicitar_motivo_cancelamento = New System.Windows.Forms.ComboBox()
        Me.cmb_agrupar_produto_fechamento_conta = New System.Windows.Forms.ComboBox()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.cmb_separar_prod_fam_fecha_caixa = New System.Windows.Forms.ComboBox()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.cmb_imprimir_pagamento_parcial = New System.Windows.Forms.ComboBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.cmb_imprimir_divisao_conta = New System.Windows.Forms.ComboBox()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.cmb_verificar_comanda_por_mesa = New System.Windows.Forms.ComboBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.cmb_formato_mesa = New System.Windows.Forms.ComboBox()
        Me.cmb_imprimir_fechamento_caixa = New System.Windows.Forms.ComboBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.cmb_mesa_acima_de = New System.Windows.Forms.ComboBox()
        Me.txt_mesa_acima_de = New System.Windows.Forms.TextBox()
        Me.cmb_imprimir_itens_cancelados = New System.Windows.Forms.ComboBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.txt_cod_prod_balanca = New System.Windows.Forms.TextBox()
        Me.cmb_desc_prod_balanca = New System.Windows.Forms.ComboBox()
        Me.cmb_imprimir_separacao_produto = New System.Windows.Forms.ComboBox()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.cmb_tamanho_bobina = New System.Windows.Forms.ComboBox()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.txt_impressora_delivery = New System.Windows.Forms.TextBox()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.txt_salto_final_impressao = New System.Windows.Forms.TextBox()
        Me.cmb_monitor_touch = New System.Windows.Forms.ComboBox()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.cmb_pedir_garcom_app = New System.Windows.Forms.ComboBox()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.txt_local_backup = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.txt_porta_gaveta = New System.Windows.Forms.TextBox()
        Me.cmb_modelo_gaveta = New System.Windows.Forms.ComboBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.cmb_tp_imp_caixa = New System.Windows.Forms.ComboBox()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.cmb_marca_impressora = New System.Windows.Forms.ComboBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.txt_chave_pix = New System.Windows.Forms.TextBox()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.txt_taxa_credito_outros = New System.Windows.Forms.TextBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.txt_prazo_credito_outros = New System.Windows.Forms.TextBox()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.txt_taxa_debito_outros = New System.Windows.Forms.TextBox()
        Me.txt_prazo_debito_outros = New System.Windows.Forms.TextBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.txt_taxa_credito_elo = New System.Windows.Forms.TextBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.txt_prazo_credito_elo = New System.Windows.Forms.TextBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.txt_taxa_debito_elo = New System.Windows.Forms.TextBox()
        Me.txt_prazo_debito_elo = New System.Windows.Forms.TextBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.txt_taxa_credito_visa = New System.Windows.Forms.TextBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.txt_prazo_credito_visa = New System.Windows.Forms.TextBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.txt_taxa_debito_visa = New System.Windows.Forms.TextBox()
        Me.txt_prazo_debito_visa = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.txt_prazo_credito_martercard = New System.Windows.Forms.TextBox()
        Me.txt_taxa_credito_mastercard = New System.Windows.Forms.TextBox()
        Me.txt_prazo_debito_mastercard = New System.Windows.Forms.TextBox()
        Me.txt_taxa_debito_mastercard = New System.Windows.Forms.TextBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.cmb_separar_cartao = New System.Windows.Forms.ComboBox()
        Me.lbl_separar_cartao = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.cmb_imprimir_resumo_delivery = New System.Windows.Forms.ComboBox()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.cmb_imprimir_comanda_direto = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cmb_imprimir_controle_cozinheiro = New System.Windows.Forms.ComboBox()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.cmb_espaco_itens_coz = New System.Windows.Forms.ComboBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.cmb_juntar_itens = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.dbg_impressora = New System.Windows.Forms.DataGridView()
        Me.Porta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Impressora = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.cmb_regime_tributario = New System.Windows.Forms.ComboBox()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.cmb_status_NFCe = New System.Windows.Forms.ComboBox()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.txt_serie_nfe = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.txt_modelo_nfe = New System.Windows.Forms.TextBox()
        Me.txt_prox_nfe = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txt_itoken = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.cmb_imp_cupom_aut = New System.Windows.Forms.ComboBox()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.cmb_impressora_sat = New System.Windows.Forms.ComboBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.txt_id_produto_fiscal = New System.Windows.Forms.TextBox()
        Me.cmb_descricao_produto_fiscal = New System.Windows.Forms.ComboBox()
        Me.cmb_tipo_cupom_fiscal = New System.Windows.Forms.ComboBox()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.cmb_email_baixa_manual_estoque = New System.Windows.Forms.ComboBox()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.cmb_email_cancelamento_produto = New System.Windows.Forms.ComboBox()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.cmb_email_fechamento_de_caixa = New System.Windows.Forms.ComboBox()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.txt_bilhete = New System.Windows.Forms.RichTextBox()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Cmb_Imp_Duas_Linhas_Produto = New System.Windows.Forms.ComboBox()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.txt_hora_inicial_couvert = New System.Windows.Forms.TextBox()
        Me.lbl_descricao_produto_couvert = New System.Windows.Forms.Label()
        Me.cmb_cobrar_couvert = New System.Windows.Forms.ComboBox()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.txt_id_produto_couvert = New System.Windows.Forms.TextBox()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.txt_hora_final_couvert = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        CType(Me.dbg_impressora, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(87, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Empresa"
        '
        'txt_id_empresa
        '
        Me.txt_id_empresa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_empresa.Enabled = False
        Me.txt_id_empresa.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_empresa.Location = New System.Drawing.Point(148, 33)
        Me.txt_id_empresa.MaxLength = 3
        Me.txt_id_empresa.Name = "txt_id_empresa"
        Me.txt_id_empresa.Size = New System.Drawing.Size(63, 21)
        Me.txt_id_empresa.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.txt_id_empresa, "Informe o codigo da empresa para cadastro, alteração ou exclusão.")
        '
        'txt_razao_social
        '
        Me.txt_razao_social.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_razao_social.Enabled = False
        Me.txt_razao_social.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_razao_social.Location = New System.Drawing.Point(218, 33)
        Me.txt_razao_social.MaxLength = 50
        Me.txt_razao_social.Name = "txt_razao_social"
        Me.txt_razao_social.Size = New System.Drawing.Size(555, 21)
        Me.txt_razao_social.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.txt_razao_social, "Informe a razão social da empresa")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(57, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 15)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Nome fantasia"
        '
        'txt_nome_fantasia
        '
        Me.txt_nome_fantasia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_nome_fantasia.Enabled = False
        Me.txt_nome_fantasia.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_nome_fantasia.Location = New System.Drawing.Point(148, 61)
        Me.txt_nome_fantasia.MaxLength = 50
        Me.txt_nome_fantasia.Name = "txt_nome_fantasia"
        Me.txt_nome_fantasia.Size = New System.Drawing.Size(625, 21)
        Me.txt_nome_fantasia.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.txt_nome_fantasia, "Informe o nome fantasia")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(85, 92)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 15)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Endereço"
        '
        'txt_endereco
        '
        Me.txt_endereco.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_endereco.Enabled = False
        Me.txt_endereco.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_endereco.Location = New System.Drawing.Point(148, 89)
        Me.txt_endereco.MaxLength = 50
        Me.txt_endereco.Name = "txt_endereco"
        Me.txt_endereco.Size = New System.Drawing.Size(491, 21)
        Me.txt_endereco.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.txt_endereco, "Informe o endereço sem o numero")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(658, 92)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(19, 15)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "N."
        '
        'txt_numero_predio
        '
        Me.txt_numero_predio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_numero_predio.Enabled = False
        Me.txt_numero_predio.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_numero_predio.Location = New System.Drawing.Point(680, 89)
        Me.txt_numero_predio.MaxLength = 6
        Me.txt_numero_predio.Name = "txt_numero_predio"
        Me.txt_numero_predio.Size = New System.Drawing.Size(93, 21)
        Me.txt_numero_predio.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.txt_numero_predio, "Informe o numero do prédio")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(104, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 15)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Bairro"
        '
        'txt_bairro
        '
        Me.txt_bairro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_bairro.Enabled = False
        Me.txt_bairro.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_bairro.Location = New System.Drawing.Point(148, 117)
        Me.txt_bairro.MaxLength = 30
        Me.txt_bairro.Name = "txt_bairro"
        Me.txt_bairro.Size = New System.Drawing.Size(491, 21)
        Me.txt_bairro.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.txt_bairro, "Informe o bairro")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(121, 149)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(23, 15)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "UF"
        '
        'cmb_uf
        '
        Me.cmb_uf.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_uf.FormattingEnabled = True
        Me.cmb_uf.Location = New System.Drawing.Point(148, 145)
        Me.cmb_uf.Name = "cmb_uf"
        Me.cmb_uf.Size = New System.Drawing.Size(63, 23)
        Me.cmb_uf.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.cmb_uf, "Escolha o Estado")
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(261, 149)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(47, 15)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Cidade"
        '
        'cmb_cidade
        '
        Me.cmb_cidade.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_cidade.FormattingEnabled = True
        Me.cmb_cidade.Location = New System.Drawing.Point(311, 145)
        Me.cmb_cidade.Name = "cmb_cidade"
        Me.cmb_cidade.Size = New System.Drawing.Size(248, 23)
        Me.cmb_cidade.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.cmb_cidade, "Escolha o Municipio")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(646, 148)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(32, 15)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "CEP"
        '
        'txt_cep
        '
        Me.txt_cep.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cep.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cep.Location = New System.Drawing.Point(681, 145)
        Me.txt_cep.MaxLength = 8
        Me.txt_cep.Name = "txt_cep"
        Me.txt_cep.Size = New System.Drawing.Size(91, 21)
        Me.txt_cep.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.txt_cep, "Informe o cep. Somente os números.")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(75, 180)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(69, 15)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Telefone(s)"
        '
        'txt_telefone_1
        '
        Me.txt_telefone_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_telefone_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_telefone_1.Location = New System.Drawing.Point(148, 177)
        Me.txt_telefone_1.MaxLength = 15
        Me.txt_telefone_1.Name = "txt_telefone_1"
        Me.txt_telefone_1.Size = New System.Drawing.Size(157, 21)
        Me.txt_telefone_1.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.txt_telefone_1, "Informe o telefone.")
        '
        'txt_telefone_2
        '
        Me.txt_telefone_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_telefone_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_telefone_2.Location = New System.Drawing.Point(311, 177)
        Me.txt_telefone_2.MaxLength = 15
        Me.txt_telefone_2.Name = "txt_telefone_2"
        Me.txt_telefone_2.Size = New System.Drawing.Size(154, 21)
        Me.txt_telefone_2.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.txt_telefone_2, "Informe o telefone.")
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(479, 180)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(77, 15)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Disk entrega"
        '
        'txt_disk_entrega
        '
        Me.txt_disk_entrega.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_disk_entrega.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_disk_entrega.Location = New System.Drawing.Point(563, 177)
        Me.txt_disk_entrega.MaxLength = 15
        Me.txt_disk_entrega.Name = "txt_disk_entrega"
        Me.txt_disk_entrega.Size = New System.Drawing.Size(157, 21)
        Me.txt_disk_entrega.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.txt_disk_entrega, "Informe o numero do disk entrega")
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(104, 9)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(39, 15)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "CNPJ"
        '
        'txt_cnpj
        '
        Me.txt_cnpj.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cnpj.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cnpj.Location = New System.Drawing.Point(148, 6)
        Me.txt_cnpj.MaxLength = 14
        Me.txt_cnpj.Name = "txt_cnpj"
        Me.txt_cnpj.Size = New System.Drawing.Size(157, 21)
        Me.txt_cnpj.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txt_cnpj, "Informe o CNPJ. Somente números")
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(35, 208)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(109, 15)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "Inscrição Estadual"
        '
        'txt_ie
        '
        Me.txt_ie.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_ie.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ie.Location = New System.Drawing.Point(148, 205)
        Me.txt_ie.MaxLength = 15
        Me.txt_ie.Name = "txt_ie"
        Me.txt_ie.Size = New System.Drawing.Size(155, 21)
        Me.txt_ie.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.txt_ie, "Informe a Inscrição Estadual")
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(105, 236)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(39, 15)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "Email"
        '
        'txt_email
        '
        Me.txt_email.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_email.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_email.Location = New System.Drawing.Point(148, 233)
        Me.txt_email.MaxLength = 50
        Me.txt_email.Name = "txt_email"
        Me.txt_email.Size = New System.Drawing.Size(345, 21)
        Me.txt_email.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.txt_email, "Informe o email")
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(116, 265)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(28, 15)
        Me.Label14.TabIndex = 28
        Me.Label14.Text = "Site"
        '
        'txt_site
        '
        Me.txt_site.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_site.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_site.Location = New System.Drawing.Point(148, 262)
        Me.txt_site.MaxLength = 50
        Me.txt_site.Name = "txt_site"
        Me.txt_site.Size = New System.Drawing.Size(625, 21)
        Me.txt_site.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.txt_site, "Informe o site.")
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(54, 294)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(92, 15)
        Me.Label15.TabIndex = 30
        Me.Label15.Text = "Próx. Comanda"
        '
        'txt_prox_comanda
        '
        Me.txt_prox_comanda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_prox_comanda.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_prox_comanda.Location = New System.Drawing.Point(149, 291)
        Me.txt_prox_comanda.MaxLength = 9
        Me.txt_prox_comanda.Name = "txt_prox_comanda"
        Me.txt_prox_comanda.Size = New System.Drawing.Size(82, 21)
        Me.txt_prox_comanda.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.txt_prox_comanda, "Informe o numero da próxima comanda. Somente números.")
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(77, 323)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(68, 15)
        Me.Label16.TabIndex = 32
        Me.Label16.Text = "Próx. Caixa"
        '
        'txt_prox_caixa
        '
        Me.txt_prox_caixa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_prox_caixa.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_prox_caixa.Location = New System.Drawing.Point(148, 320)
        Me.txt_prox_caixa.MaxLength = 9
        Me.txt_prox_caixa.Name = "txt_prox_caixa"
        Me.txt_prox_caixa.Size = New System.Drawing.Size(83, 21)
        Me.txt_prox_caixa.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.txt_prox_caixa, "Informe o numero do próximo caixa. Somente números.")
        Me.ToolTip1.IsBalloon = True
        '
        'txt_assinatura_digital
        '
        Me.txt_assinatura_digital.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_assinatura_digital.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_assinatura_digital.Location = New System.Drawing.Point(129, 20)
        Me.txt_assinatura_digital.MaxLength = 50
        Me.txt_assinatura_digital.Name = "txt_assinatura_digital"
        Me.txt_assinatura_digital.Size = New System.Drawing.Size(540, 21)
        Me.txt_assinatura_digital.TabIndex = 151
        Me.ToolTip1.SetToolTip(Me.txt_assinatura_digital, "Informe o nome fantasia")
        '
        'txt_serie_nf
        '
        Me.txt_serie_nf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_serie_nf.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_serie_nf.Location = New System.Drawing.Point(129, 50)
        Me.txt_serie_nf.MaxLength = 9
        Me.txt_serie_nf.Name = "txt_serie_nf"
        Me.txt_serie_nf.Size = New System.Drawing.Size(82, 21)
        Me.txt_serie_nf.TabIndex = 153
        Me.ToolTip1.SetToolTip(Me.txt_serie_nf, "Informe o numero da próxima comanda. Somente números.")
        '
        'txt_codigo_ativacao
        '
        Me.txt_codigo_ativacao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_codigo_ativacao.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_codigo_ativacao.Location = New System.Drawing.Point(294, 139)
        Me.txt_codigo_ativacao.MaxLength = 9
        Me.txt_codigo_ativacao.Name = "txt_codigo_ativacao"
        Me.txt_codigo_ativacao.Size = New System.Drawing.Size(122, 21)
        Me.txt_codigo_ativacao.TabIndex = 149
        Me.ToolTip1.SetToolTip(Me.txt_codigo_ativacao, "Informe o numero da próxima comanda. Somente números.")
        Me.txt_codigo_ativacao.Visible = False
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label54.Location = New System.Drawing.Point(321, 78)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(81, 15)
        Me.Label54.TabIndex = 73
        Me.Label54.Text = "a partir de R$"
        Me.ToolTip1.SetToolTip(Me.Label54, "Informe acima de qual valor, quer que saia a quantidade de mesa no relatorio do c" &
        "aixa")
        '
        'txt_senha_acesso
        '
        Me.txt_senha_acesso.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_senha_acesso.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_senha_acesso.Location = New System.Drawing.Point(368, 22)
        Me.txt_senha_acesso.MaxLength = 14
        Me.txt_senha_acesso.Name = "txt_senha_acesso"
        Me.txt_senha_acesso.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_senha_acesso.Size = New System.Drawing.Size(170, 21)
        Me.txt_senha_acesso.TabIndex = 162
        Me.ToolTip1.SetToolTip(Me.txt_senha_acesso, "Informe o CNPJ. Somente números")
        '
        'txt_codigo_cliente
        '
        Me.txt_codigo_cliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_codigo_cliente.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_codigo_cliente.Location = New System.Drawing.Point(122, 23)
        Me.txt_codigo_cliente.MaxLength = 14
        Me.txt_codigo_cliente.Name = "txt_codigo_cliente"
        Me.txt_codigo_cliente.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_codigo_cliente.Size = New System.Drawing.Size(102, 21)
        Me.txt_codigo_cliente.TabIndex = 161
        Me.ToolTip1.SetToolTip(Me.txt_codigo_cliente, "Informe o CNPJ. Somente números")
        '
        'txt_porta_email
        '
        Me.txt_porta_email.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_porta_email.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_porta_email.Location = New System.Drawing.Point(543, 233)
        Me.txt_porta_email.MaxLength = 50
        Me.txt_porta_email.Name = "txt_porta_email"
        Me.txt_porta_email.Size = New System.Drawing.Size(74, 21)
        Me.txt_porta_email.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.txt_porta_email, "Informe o email")
        '
        'txt_email_contador
        '
        Me.txt_email_contador.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_email_contador.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_email_contador.Location = New System.Drawing.Point(6, 27)
        Me.txt_email_contador.MaxLength = 100
        Me.txt_email_contador.Name = "txt_email_contador"
        Me.txt_email_contador.Size = New System.Drawing.Size(783, 21)
        Me.txt_email_contador.TabIndex = 166
        Me.ToolTip1.SetToolTip(Me.txt_email_contador, "Informe o CNPJ. Somente números")
        '
        'txt_senha_email
        '
        Me.txt_senha_email.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_senha_email.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_senha_email.Location = New System.Drawing.Point(677, 232)
        Me.txt_senha_email.MaxLength = 50
        Me.txt_senha_email.Name = "txt_senha_email"
        Me.txt_senha_email.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_senha_email.Size = New System.Drawing.Size(95, 21)
        Me.txt_senha_email.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.txt_senha_email, "Informe o email")
        '
        'txt_SMTP_Email
        '
        Me.txt_SMTP_Email.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_SMTP_Email.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_SMTP_Email.Location = New System.Drawing.Point(120, 67)
        Me.txt_SMTP_Email.MaxLength = 100
        Me.txt_SMTP_Email.Name = "txt_SMTP_Email"
        Me.txt_SMTP_Email.Size = New System.Drawing.Size(670, 22)
        Me.txt_SMTP_Email.TabIndex = 65
        Me.ToolTip1.SetToolTip(Me.txt_SMTP_Email, "Informe o CNPJ. Somente números")
        Me.txt_SMTP_Email.Visible = False
        '
        'txt_observacao
        '
        Me.txt_observacao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_observacao.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_observacao.Location = New System.Drawing.Point(196, 342)
        Me.txt_observacao.MaxLength = 50
        Me.txt_observacao.Multiline = True
        Me.txt_observacao.Name = "txt_observacao"
        Me.txt_observacao.Size = New System.Drawing.Size(591, 26)
        Me.txt_observacao.TabIndex = 119
        Me.ToolTip1.SetToolTip(Me.txt_observacao, "Informe o nome fantasia")
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(134, 48)
        Me.TextBox1.MaxLength = 100
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(655, 21)
        Me.TextBox1.TabIndex = 171
        Me.ToolTip1.SetToolTip(Me.TextBox1, "Informe o CNPJ. Somente números")
        Me.TextBox1.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(134, 16)
        Me.TextBox2.MaxLength = 100
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(655, 21)
        Me.TextBox2.TabIndex = 170
        Me.ToolTip1.SetToolTip(Me.TextBox2, "Informe o CNPJ. Somente números")
        Me.TextBox2.Visible = False
        '
        'txt_codigo_cliente_1
        '
        Me.txt_codigo_cliente_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_codigo_cliente_1.Enabled = False
        Me.txt_codigo_cliente_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_codigo_cliente_1.Location = New System.Drawing.Point(521, 6)
        Me.txt_codigo_cliente_1.MaxLength = 14
        Me.txt_codigo_cliente_1.Name = "txt_codigo_cliente_1"
        Me.txt_codigo_cliente_1.Size = New System.Drawing.Size(102, 21)
        Me.txt_codigo_cliente_1.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txt_codigo_cliente_1, "Informe o CNPJ. Somente números")
        '
        'cmb_usa_welriza
        '
        Me.cmb_usa_welriza.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_usa_welriza.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_usa_welriza.FormattingEnabled = True
        Me.cmb_usa_welriza.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_usa_welriza.Location = New System.Drawing.Point(147, 439)
        Me.cmb_usa_welriza.Name = "cmb_usa_welriza"
        Me.cmb_usa_welriza.Size = New System.Drawing.Size(84, 23)
        Me.cmb_usa_welriza.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.cmb_usa_welriza, "Escolha o Estado")
        '
        'TextBox3
        '
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(96, 202)
        Me.TextBox3.MaxLength = 100
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(670, 22)
        Me.TextBox3.TabIndex = 65
        Me.ToolTip1.SetToolTip(Me.TextBox3, "Informe o CNPJ. Somente números")
        Me.TextBox3.Visible = False
        '
        'txt_email_proprietario
        '
        Me.txt_email_proprietario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_email_proprietario.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_email_proprietario.Location = New System.Drawing.Point(16, 27)
        Me.txt_email_proprietario.MaxLength = 100
        Me.txt_email_proprietario.Name = "txt_email_proprietario"
        Me.txt_email_proprietario.Size = New System.Drawing.Size(775, 21)
        Me.txt_email_proprietario.TabIndex = 168
        Me.ToolTip1.SetToolTip(Me.txt_email_proprietario, "Informe o CNPJ. Somente números")
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label145.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label145.Location = New System.Drawing.Point(591, 492)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(119, 15)
        Me.Label145.TabIndex = 129
        Me.Label145.Text = "Qtde. vias do assina"
        Me.ToolTip1.SetToolTip(Me.Label145, "Informe acima de qual valor, quer que saia a quantidade de mesa no relatorio do c" &
        "aixa")
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label148.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label148.Location = New System.Drawing.Point(91, 523)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(127, 15)
        Me.Label148.TabIndex = 130
        Me.Label148.Text = "Taxa de Consumação"
        Me.ToolTip1.SetToolTip(Me.Label148, "Informe acima de qual valor, quer que saia a quantidade de mesa no relatorio do c" &
        "aixa")
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(48, 382)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(96, 15)
        Me.Label20.TabIndex = 37
        Me.Label20.Text = "Prox.Ct.Receber"
        '
        'txt_prox_ct_rec
        '
        Me.txt_prox_ct_rec.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_prox_ct_rec.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_prox_ct_rec.Location = New System.Drawing.Point(148, 379)
        Me.txt_prox_ct_rec.Name = "txt_prox_ct_rec"
        Me.txt_prox_ct_rec.Size = New System.Drawing.Size(83, 21)
        Me.txt_prox_ct_rec.TabIndex = 24
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(54, 44)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(184, 15)
        Me.Label21.TabIndex = 38
        Me.Label21.Text = "Qtde.Vias.Impressão do delivery"
        '
        'txt_qtde_vias_impressao_delivery
        '
        Me.txt_qtde_vias_impressao_delivery.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_qtde_vias_impressao_delivery.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_qtde_vias_impressao_delivery.Location = New System.Drawing.Point(242, 41)
        Me.txt_qtde_vias_impressao_delivery.Name = "txt_qtde_vias_impressao_delivery"
        Me.txt_qtde_vias_impressao_delivery.Size = New System.Drawing.Size(77, 21)
        Me.txt_qtde_vias_impressao_delivery.TabIndex = 33
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(147, 139)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(80, 15)
        Me.Label22.TabIndex = 39
        Me.Label22.Text = "Prox. Entrega"
        '
        'txt_prox_entrega
        '
        Me.txt_prox_entrega.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_prox_entrega.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_prox_entrega.Location = New System.Drawing.Point(231, 136)
        Me.txt_prox_entrega.Name = "txt_prox_entrega"
        Me.txt_prox_entrega.Size = New System.Drawing.Size(134, 21)
        Me.txt_prox_entrega.TabIndex = 53
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(34, 21)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(193, 15)
        Me.Label23.TabIndex = 40
        Me.Label23.Text = "Controlar numeração de entrega?"
        '
        'cmb_controle_entrega
        '
        Me.cmb_controle_entrega.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_controle_entrega.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_controle_entrega.FormattingEnabled = True
        Me.cmb_controle_entrega.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_controle_entrega.Location = New System.Drawing.Point(231, 17)
        Me.cmb_controle_entrega.Name = "cmb_controle_entrega"
        Me.cmb_controle_entrega.Size = New System.Drawing.Size(73, 23)
        Me.cmb_controle_entrega.TabIndex = 49
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
