Partial Class frm_cad_nf_entrada
    Inherits System.Windows.Forms.Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_cad_nf_entrada))
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txt_valor_total_nota = New System.Windows.Forms.Label()
        Me.txt_valor_total_prod = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.bt_salvar = New System.Windows.Forms.Button()
        Me.bt_excluir = New System.Windows.Forms.Button()
        Me.bt_limpar = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.cmb_alimentar_custo = New System.Windows.Forms.ComboBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.txt_vol_unitario = New System.Windows.Forms.TextBox()
        Me.cmb_tipo_entrada = New System.Windows.Forms.ComboBox()
        Me.txt_id_int_venda = New System.Windows.Forms.TextBox()
        Me.cmb_versao_nota = New System.Windows.Forms.ComboBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.tab_controle = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.bt_atualizar_produtos = New System.Windows.Forms.Button()
        Me.txt_um = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txt_valor_desconto = New System.Windows.Forms.TextBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.txt_valor_icms_subst = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txt_valor_icms = New System.Windows.Forms.TextBox()
        Me.txt_valor_frete = New System.Windows.Forms.TextBox()
        Me.txt_valor_seguro = New System.Windows.Forms.TextBox()
        Me.txt_outras_despesas = New System.Windows.Forms.TextBox()
        Me.txt_valor_total_ipi = New System.Windows.Forms.TextBox()
        Me.txt_base_icms_subst = New System.Windows.Forms.TextBox()
        Me.txt_base_calculo_icms = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.dbg_produtos = New System.Windows.Forms.DataGridView()
        Me.id_produto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.descricao_produto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.unidade_medida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.quantidade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valor_unitario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valor_total = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.excluir = New System.Windows.Forms.DataGridViewImageColumn()
        Me.id_interno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txt_vlr_ipi = New System.Windows.Forms.TextBox()
        Me.txt_vlr_icms = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmb_descricao_produto = New System.Windows.Forms.ComboBox()
        Me.txt_cod_prod = New System.Windows.Forms.TextBox()
        Me.txt_vlr_total = New System.Windows.Forms.TextBox()
        Me.txt_quantidade = New System.Windows.Forms.TextBox()
        Me.txt_vlr_unitario = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmb_fornecedor = New System.Windows.Forms.ComboBox()
        Me.txt_fornecedor = New System.Windows.Forms.TextBox()
        Me.dt_saida = New System.Windows.Forms.DateTimePicker()
        Me.dt_emissao = New System.Windows.Forms.DateTimePicker()
        Me.txt_n_nota_fiscal = New System.Windows.Forms.TextBox()
        Me.cmb_cfop = New System.Windows.Forms.ComboBox()
        Me.dt_lancamento = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.cmb_deposito = New System.Windows.Forms.ComboBox()
        Me.cmb_nome_usuario = New System.Windows.Forms.ComboBox()
        Me.txt_id_usuario = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmb_transportadora = New System.Windows.Forms.TextBox()
        Me.txt_especie_transportadora = New System.Windows.Forms.TextBox()
        Me.txt_peso_liquido_transportadora = New System.Windows.Forms.TextBox()
        Me.txt_peso_bruto_transportadora = New System.Windows.Forms.TextBox()
        Me.txt_marca_transportadora = New System.Windows.Forms.TextBox()
        Me.cmb_uf_transportadora = New System.Windows.Forms.ComboBox()
        Me.cmb_municipio_transportadora = New System.Windows.Forms.ComboBox()
        Me.txt_numero_transportadora = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txt_insc_transportadora = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txt_cnpj_transportadora = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txt_bairro_transportadora = New System.Windows.Forms.TextBox()
        Me.txt_municipio_transportadora = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txt_placa_veiculo_transportadora = New System.Windows.Forms.TextBox()
        Me.txt_transportadora = New System.Windows.Forms.TextBox()
        Me.txt_quantidade_transportadora = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txt_endereco_tranportadora = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt_parcela = New System.Windows.Forms.TextBox()
        Me.txt_valor_titulo = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.dt_data_vencimento_titulo = New System.Windows.Forms.DateTimePicker()
        Me.dbg_vencimentos = New System.Windows.Forms.DataGridView()
        Me.parcela = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.valor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.vencimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dt_data_vencimento = New System.Windows.Forms.DateTimePicker()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.dbg_nfe = New System.Windows.Forms.DataGridView()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.bt_importar = New System.Windows.Forms.Button()
        Me.bt_arquivo_xml = New System.Windows.Forms.Button()
        Me.txt_arquivo_xml = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txt_dados_adicionais = New System.Windows.Forms.TextBox()
        Me.txt_chave_acesso = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txt_protocolo_autorizacao = New System.Windows.Forms.TextBox()
        Me.txt_barras = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.tab_controle.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.dbg_produtos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.dbg_vencimentos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.dbg_nfe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel2.Location = New System.Drawing.Point(12, 529)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(99, 219)
        Me.Panel2.TabIndex = 69
        Me.Panel2.Visible = False
        '
        'txt_valor_total_nota
        '
        Me.txt_valor_total_nota.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_total_nota.Location = New System.Drawing.Point(770, 64)
        Me.txt_valor_total_nota.Name = "txt_valor_total_nota"
        Me.txt_valor_total_nota.Size = New System.Drawing.Size(131, 35)
        Me.txt_valor_total_nota.TabIndex = 48
        Me.txt_valor_total_nota.Text = "0,00"
        Me.txt_valor_total_nota.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_valor_total_prod
        '
        Me.txt_valor_total_prod.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_total_prod.Location = New System.Drawing.Point(767, 24)
        Me.txt_valor_total_prod.Name = "txt_valor_total_prod"
        Me.txt_valor_total_prod.Size = New System.Drawing.Size(135, 32)
        Me.txt_valor_total_prod.TabIndex = 47
        Me.txt_valor_total_prod.Text = "0,00"
        Me.txt_valor_total_prod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(623, 34)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(144, 18)
        Me.Label32.TabIndex = 14
        Me.Label32.Text = "Valor Total do Prod."
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(623, 78)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(139, 18)
        Me.Label38.TabIndex = 20
        Me.Label38.Text = "Valor Total da Nota"
        '
        'bt_salvar
        '
        Me.bt_salvar.BackColor = System.Drawing.Color.White
        Me.bt_salvar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_salvar.FlatAppearance.BorderSize = 0
        Me.bt_salvar.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_salvar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_salvar.Image = My.Resources.Resources.nbtsalvar
        Me.bt_salvar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_salvar.Location = New System.Drawing.Point(11, 11)
        Me.bt_salvar.Name = "bt_salvar"
        Me.bt_salvar.Size = New System.Drawing.Size(138, 50)
        Me.bt_salvar.TabIndex = 40
        Me.bt_salvar.Text = "Salvar [F2]"
        Me.bt_salvar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_salvar.UseVisualStyleBackColor = False
        '
        'bt_excluir
        '
        Me.bt_excluir.BackColor = System.Drawing.Color.White
        Me.bt_excluir.FlatAppearance.BorderSize = 0
        Me.bt_excluir.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_excluir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_excluir.Image = My.Resources.Resources.nbtexcluir
        Me.bt_excluir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_excluir.Location = New System.Drawing.Point(11, 65)
        Me.bt_excluir.Name = "bt_excluir"
        Me.bt_excluir.Size = New System.Drawing.Size(138, 53)
        Me.bt_excluir.TabIndex = 45
        Me.bt_excluir.Text = "Excluir [F3]"
        Me.bt_excluir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_excluir.UseVisualStyleBackColor = False
        '
        'bt_limpar
        '
        Me.bt_limpar.BackColor = System.Drawing.Color.White
        Me.bt_limpar.FlatAppearance.BorderSize = 0
        Me.bt_limpar.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_limpar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_limpar.Image = My.Resources.Resources.nbtlimpar
        Me.bt_limpar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_limpar.Location = New System.Drawing.Point(11, 122)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(138, 53)
        Me.bt_limpar.TabIndex = 43
        Me.bt_limpar.Text = "Limpar [F5]"
        Me.bt_limpar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_limpar.UseVisualStyleBackColor = False
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.White
        Me.bt_sair.FlatAppearance.BorderSize = 0
        Me.bt_sair.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_sair.Image = My.Resources.Resources.nbtsair
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(11, 180)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(138, 53)
        Me.bt_sair.TabIndex = 44
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'cmb_alimentar_custo
        '
        Me.cmb_alimentar_custo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_alimentar_custo.FormattingEnabled = True
        Me.cmb_alimentar_custo.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_alimentar_custo.Location = New System.Drawing.Point(386, 10)
        Me.cmb_alimentar_custo.Name = "cmb_alimentar_custo"
        Me.cmb_alimentar_custo.Size = New System.Drawing.Size(121, 23)
        Me.cmb_alimentar_custo.TabIndex = 68
        Me.cmb_alimentar_custo.Visible = False
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(285, 13)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(99, 15)
        Me.Label73.TabIndex = 67
        Me.Label73.Text = "Alimentar custo?"
        Me.Label73.Visible = False
        '
        'txt_vol_unitario
        '
        Me.txt_vol_unitario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_vol_unitario.Location = New System.Drawing.Point(1057, 0)
        Me.txt_vol_unitario.Name = "txt_vol_unitario"
        Me.txt_vol_unitario.Size = New System.Drawing.Size(36, 20)
        Me.txt_vol_unitario.TabIndex = 61
        Me.txt_vol_unitario.Visible = False
        '
        'cmb_tipo_entrada
        '
        Me.cmb_tipo_entrada.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_tipo_entrada.FormattingEnabled = True
        Me.cmb_tipo_entrada.Items.AddRange(New Object() {"Normal", "Assistencia", "Complemento"})
        Me.cmb_tipo_entrada.Location = New System.Drawing.Point(110, 9)
        Me.cmb_tipo_entrada.Name = "cmb_tipo_entrada"
        Me.cmb_tipo_entrada.Size = New System.Drawing.Size(144, 23)
        Me.cmb_tipo_entrada.TabIndex = 0
        '
        'txt_id_int_venda
        '
        Me.txt_id_int_venda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_int_venda.Location = New System.Drawing.Point(1099, 0)
        Me.txt_id_int_venda.Name = "txt_id_int_venda"
        Me.txt_id_int_venda.Size = New System.Drawing.Size(52, 20)
        Me.txt_id_int_venda.TabIndex = 62
        Me.txt_id_int_venda.Visible = False
        '
        'cmb_versao_nota
        '
        Me.cmb_versao_nota.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_versao_nota.FormattingEnabled = True
        Me.cmb_versao_nota.Items.AddRange(New Object() {"", "2.0", "2.1", "3.1", "3.1A"})
        Me.cmb_versao_nota.Location = New System.Drawing.Point(612, 10)
        Me.cmb_versao_nota.Name = "cmb_versao_nota"
        Me.cmb_versao_nota.Size = New System.Drawing.Size(121, 23)
        Me.cmb_versao_nota.TabIndex = 64
        Me.cmb_versao_nota.Text = "3.1A"
        Me.cmb_versao_nota.Visible = False
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(13, 13)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(93, 15)
        Me.Label71.TabIndex = 65
        Me.Label71.Text = "Tipo de entrada"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(513, 14)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(89, 15)
        Me.Label68.TabIndex = 63
        Me.Label68.Text = "Versão da nota"
        Me.Label68.Visible = False
        '
        'tab_controle
        '
        Me.tab_controle.Controls.Add(Me.TabPage1)
        Me.tab_controle.Controls.Add(Me.TabPage2)
        Me.tab_controle.Controls.Add(Me.TabPage3)
        Me.tab_controle.Controls.Add(Me.TabPage4)
        Me.tab_controle.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tab_controle.Location = New System.Drawing.Point(9, 41)
        Me.tab_controle.Name = "tab_controle"
        Me.tab_controle.SelectedIndex = 0
        Me.tab_controle.Size = New System.Drawing.Size(934, 493)
        Me.tab_controle.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.bt_atualizar_produtos)
        Me.TabPage1.Controls.Add(Me.txt_um)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.dbg_produtos)
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Controls.Add(Me.txt_vlr_ipi)
        Me.TabPage1.Controls.Add(Me.txt_vlr_icms)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.cmb_descricao_produto)
        Me.TabPage1.Controls.Add(Me.txt_cod_prod)
        Me.TabPage1.Controls.Add(Me.txt_vlr_total)
        Me.TabPage1.Controls.Add(Me.txt_quantidade)
        Me.TabPage1.Controls.Add(Me.txt_vlr_unitario)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.cmb_fornecedor)
        Me.TabPage1.Controls.Add(Me.txt_fornecedor)
        Me.TabPage1.Controls.Add(Me.dt_saida)
        Me.TabPage1.Controls.Add(Me.dt_emissao)
        Me.TabPage1.Controls.Add(Me.txt_n_nota_fiscal)
        Me.TabPage1.Controls.Add(Me.cmb_cfop)
        Me.TabPage1.Controls.Add(Me.dt_lancamento)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(926, 465)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Dados Gerais"
        '
        'bt_atualizar_produtos
        '
        Me.bt_atualizar_produtos.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.bt_atualizar_produtos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_atualizar_produtos.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_atualizar_produtos.Location = New System.Drawing.Point(501, 82)
        Me.bt_atualizar_produtos.Name = "bt_atualizar_produtos"
        Me.bt_atualizar_produtos.Size = New System.Drawing.Size(32, 22)
        Me.bt_atualizar_produtos.TabIndex = 9
        Me.bt_atualizar_produtos.UseVisualStyleBackColor = False
        '
        'txt_um
        '
        Me.txt_um.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_um.Enabled = False
        Me.txt_um.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_um.Location = New System.Drawing.Point(537, 82)
        Me.txt_um.Name = "txt_um"
        Me.txt_um.Size = New System.Drawing.Size(29, 21)
        Me.txt_um.TabIndex = 10
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.White
        Me.GroupBox3.Controls.Add(Me.Label38)
        Me.GroupBox3.Controls.Add(Me.txt_valor_total_nota)
        Me.GroupBox3.Controls.Add(Me.txt_valor_desconto)
        Me.GroupBox3.Controls.Add(Me.txt_valor_total_prod)
        Me.GroupBox3.Controls.Add(Me.Label74)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.txt_valor_icms_subst)
        Me.GroupBox3.Controls.Add(Me.Label40)
        Me.GroupBox3.Controls.Add(Me.txt_valor_icms)
        Me.GroupBox3.Controls.Add(Me.txt_valor_frete)
        Me.GroupBox3.Controls.Add(Me.txt_valor_seguro)
        Me.GroupBox3.Controls.Add(Me.txt_outras_despesas)
        Me.GroupBox3.Controls.Add(Me.txt_valor_total_ipi)
        Me.GroupBox3.Controls.Add(Me.txt_base_icms_subst)
        Me.GroupBox3.Controls.Add(Me.txt_base_calculo_icms)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Controls.Add(Me.Label37)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(14, 353)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(902, 107)
        Me.GroupBox3.TabIndex = 41
        Me.GroupBox3.TabStop = False
        '
        'txt_valor_desconto
        '
        Me.txt_valor_desconto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_desconto.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_desconto.Location = New System.Drawing.Point(507, 76)
        Me.txt_valor_desconto.Name = "txt_valor_desconto"
        Me.txt_valor_desconto.Size = New System.Drawing.Size(110, 21)
        Me.txt_valor_desconto.TabIndex = 30
        Me.txt_valor_desconto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.Black
        Me.Label74.Location = New System.Drawing.Point(505, 58)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(79, 15)
        Me.Label74.TabIndex = 37
        Me.Label74.Text = "Vlr. Desconto"
        '
        'txt_valor_icms_subst
        '
        Me.txt_valor_icms_subst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_icms_subst.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_icms_subst.Location = New System.Drawing.Point(382, 32)
        Me.txt_valor_icms_subst.Name = "txt_valor_icms_subst"
        Me.txt_valor_icms_subst.Size = New System.Drawing.Size(110, 21)
        Me.txt_valor_icms_subst.TabIndex = 36
        Me.txt_valor_icms_subst.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(382, 15)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(87, 15)
        Me.Label40.TabIndex = 35
        Me.Label40.Text = "Vlr. ICMS Subs"
        '
        'txt_valor_icms
        '
        Me.txt_valor_icms.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_icms.Enabled = False
        Me.txt_valor_icms.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_icms.Location = New System.Drawing.Point(130, 32)
        Me.txt_valor_icms.Name = "txt_valor_icms"
        Me.txt_valor_icms.Size = New System.Drawing.Size(110, 21)
        Me.txt_valor_icms.TabIndex = 34
        Me.txt_valor_icms.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_valor_frete
        '
        Me.txt_valor_frete.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_frete.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_frete.Location = New System.Drawing.Point(6, 76)
        Me.txt_valor_frete.Name = "txt_valor_frete"
        Me.txt_valor_frete.Size = New System.Drawing.Size(110, 21)
        Me.txt_valor_frete.TabIndex = 32
        Me.txt_valor_frete.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_valor_seguro
        '
        Me.txt_valor_seguro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_seguro.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_seguro.Location = New System.Drawing.Point(130, 76)
        Me.txt_valor_seguro.Name = "txt_valor_seguro"
        Me.txt_valor_seguro.Size = New System.Drawing.Size(110, 21)
        Me.txt_valor_seguro.TabIndex = 31
        Me.txt_valor_seguro.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_outras_despesas
        '
        Me.txt_outras_despesas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_outras_despesas.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_outras_despesas.Location = New System.Drawing.Point(255, 76)
        Me.txt_outras_despesas.Name = "txt_outras_despesas"
        Me.txt_outras_despesas.Size = New System.Drawing.Size(110, 21)
        Me.txt_outras_despesas.TabIndex = 30
        Me.txt_outras_despesas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_valor_total_ipi
        '
        Me.txt_valor_total_ipi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_total_ipi.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_total_ipi.Location = New System.Drawing.Point(382, 76)
        Me.txt_valor_total_ipi.Name = "txt_valor_total_ipi"
        Me.txt_valor_total_ipi.Size = New System.Drawing.Size(110, 21)
        Me.txt_valor_total_ipi.TabIndex = 29
        Me.txt_valor_total_ipi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_base_icms_subst
        '
        Me.txt_base_icms_subst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_base_icms_subst.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_base_icms_subst.Location = New System.Drawing.Point(256, 32)
        Me.txt_base_icms_subst.Name = "txt_base_icms_subst"
        Me.txt_base_icms_subst.Size = New System.Drawing.Size(110, 21)
        Me.txt_base_icms_subst.TabIndex = 33
        Me.txt_base_icms_subst.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_base_calculo_icms
        '
        Me.txt_base_calculo_icms.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_base_calculo_icms.Enabled = False
        Me.txt_base_calculo_icms.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_base_calculo_icms.Location = New System.Drawing.Point(6, 32)
        Me.txt_base_calculo_icms.Name = "txt_base_calculo_icms"
        Me.txt_base_calculo_icms.Size = New System.Drawing.Size(110, 21)
        Me.txt_base_calculo_icms.TabIndex = 26
        Me.txt_base_calculo_icms.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(4, 15)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(62, 15)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "B.C. ICMS"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(130, 15)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(55, 15)
        Me.Label29.TabIndex = 11
        Me.Label29.Text = "Vlr. ICMS"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(253, 15)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(100, 15)
        Me.Label37.TabIndex = 19
        Me.Label37.Text = "B.C. ICMS Subst."
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(5, 59)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(68, 15)
        Me.Label33.TabIndex = 15
        Me.Label33.Text = "Vlr.do Frete"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(128, 58)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(83, 15)
        Me.Label20.TabIndex = 2
        Me.Label20.Text = "Vlr. do Seguro"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(253, 58)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(80, 15)
        Me.Label28.TabIndex = 10
        Me.Label28.Text = "Outras Desp."
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(382, 58)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(80, 15)
        Me.Label31.TabIndex = 13
        Me.Label31.Text = "Valor Total IPI"
        '
        'dbg_produtos
        '
        Me.dbg_produtos.BackgroundColor = System.Drawing.Color.White
        Me.dbg_produtos.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_produtos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_produtos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.id_produto, Me.descricao_produto, Me.unidade_medida, Me.quantidade, Me.valor_unitario, Me.valor_total, Me.excluir, Me.id_interno})
        Me.dbg_produtos.Location = New System.Drawing.Point(15, 111)
        Me.dbg_produtos.Name = "dbg_produtos"
        Me.dbg_produtos.ReadOnly = True
        Me.dbg_produtos.Size = New System.Drawing.Size(902, 237)
        Me.dbg_produtos.TabIndex = 37
        '
        'id_produto
        '
        Me.id_produto.HeaderText = "Id Produto"
        Me.id_produto.Name = "id_produto"
        '
        'descricao_produto
        '
        Me.descricao_produto.HeaderText = "Descrição Produto"
        Me.descricao_produto.Name = "descricao_produto"
        '
        'unidade_medida
        '
        Me.unidade_medida.HeaderText = "UM"
        Me.unidade_medida.Name = "unidade_medida"
        '
        'quantidade
        '
        Me.quantidade.HeaderText = "Quant."
        Me.quantidade.Name = "quantidade"
        '
        'valor_unitario
        '
        Me.valor_unitario.HeaderText = "Vlr.Unit."
        Me.valor_unitario.Name = "valor_unitario"
        '
        'valor_total
        '
        Me.valor_total.HeaderText = "Vlr.Total"
        Me.valor_total.Name = "valor_total"
        '
        'excluir
        '
        Me.excluir.HeaderText = "Excluir"
        Me.excluir.Image = CType(resources.GetObject("excluir.Image"), System.Drawing.Image)
        Me.excluir.Name = "excluir"
        '
        'id_interno
        '
        Me.id_interno.HeaderText = "Id. Int."
        Me.id_interno.Name = "id_interno"
        Me.id_interno.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.id_interno.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Green
        Me.Button1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(877, 79)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(40, 25)
        Me.Button1.TabIndex = 16
        Me.Button1.Text = "+"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'txt_vlr_ipi
        '
        Me.txt_vlr_ipi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_vlr_ipi.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_vlr_ipi.Location = New System.Drawing.Point(823, 82)
        Me.txt_vlr_ipi.Name = "txt_vlr_ipi"
        Me.txt_vlr_ipi.Size = New System.Drawing.Size(48, 21)
        Me.txt_vlr_ipi.TabIndex = 15
        '
        'txt_vlr_icms
        '
        Me.txt_vlr_icms.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_vlr_icms.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_vlr_icms.Location = New System.Drawing.Point(773, 82)
        Me.txt_vlr_icms.Name = "txt_vlr_icms"
        Me.txt_vlr_icms.Size = New System.Drawing.Size(45, 21)
        Me.txt_vlr_icms.TabIndex = 14
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(836, 65)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(21, 15)
        Me.Label17.TabIndex = 33
        Me.Label17.Text = "IPI"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(775, 65)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(36, 15)
        Me.Label16.TabIndex = 32
        Me.Label16.Text = "ICMS"
        '
        'cmb_descricao_produto
        '
        Me.cmb_descricao_produto.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_descricao_produto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_descricao_produto.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_descricao_produto.FormattingEnabled = True
        Me.cmb_descricao_produto.Location = New System.Drawing.Point(78, 81)
        Me.cmb_descricao_produto.Name = "cmb_descricao_produto"
        Me.cmb_descricao_produto.Size = New System.Drawing.Size(419, 23)
        Me.cmb_descricao_produto.TabIndex = 8
        '
        'txt_cod_prod
        '
        Me.txt_cod_prod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cod_prod.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cod_prod.Location = New System.Drawing.Point(15, 82)
        Me.txt_cod_prod.Name = "txt_cod_prod"
        Me.txt_cod_prod.Size = New System.Drawing.Size(58, 21)
        Me.txt_cod_prod.TabIndex = 8
        '
        'txt_vlr_total
        '
        Me.txt_vlr_total.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_vlr_total.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_vlr_total.Location = New System.Drawing.Point(707, 82)
        Me.txt_vlr_total.Name = "txt_vlr_total"
        Me.txt_vlr_total.Size = New System.Drawing.Size(62, 21)
        Me.txt_vlr_total.TabIndex = 13
        '
        'txt_quantidade
        '
        Me.txt_quantidade.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_quantidade.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_quantidade.Location = New System.Drawing.Point(572, 82)
        Me.txt_quantidade.Name = "txt_quantidade"
        Me.txt_quantidade.Size = New System.Drawing.Size(62, 21)
        Me.txt_quantidade.TabIndex = 11
        Me.txt_quantidade.Text = "0,00"
        '
        'txt_vlr_unitario
        '
        Me.txt_vlr_unitario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_vlr_unitario.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_vlr_unitario.Location = New System.Drawing.Point(640, 82)
        Me.txt_vlr_unitario.Name = "txt_vlr_unitario"
        Me.txt_vlr_unitario.Size = New System.Drawing.Size(62, 21)
        Me.txt_vlr_unitario.TabIndex = 12
        Me.txt_vlr_unitario.Text = "0,000"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(708, 66)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(52, 15)
        Me.Label15.TabIndex = 24
        Me.Label15.Text = "Vlr. Total"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(642, 66)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(51, 15)
        Me.Label14.TabIndex = 23
        Me.Label14.Text = "Vlr. Unit."
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(583, 66)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(36, 15)
        Me.Label13.TabIndex = 22
        Me.Label13.Text = "Qtde."
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(536, 66)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(31, 15)
        Me.Label12.TabIndex = 21
        Me.Label12.Text = "U.M."
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(83, 65)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(126, 15)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Descrição do Produto"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(19, 65)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(47, 15)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Código"
        '
        'cmb_fornecedor
        '
        Me.cmb_fornecedor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmb_fornecedor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_fornecedor.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_fornecedor.FormattingEnabled = True
        Me.cmb_fornecedor.Location = New System.Drawing.Point(191, 35)
        Me.cmb_fornecedor.Name = "cmb_fornecedor"
        Me.cmb_fornecedor.Size = New System.Drawing.Size(726, 23)
        Me.cmb_fornecedor.TabIndex = 7
        '
        'txt_fornecedor
        '
        Me.txt_fornecedor.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_fornecedor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_fornecedor.Enabled = False
        Me.txt_fornecedor.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_fornecedor.Location = New System.Drawing.Point(117, 35)
        Me.txt_fornecedor.Name = "txt_fornecedor"
        Me.txt_fornecedor.Size = New System.Drawing.Size(68, 21)
        Me.txt_fornecedor.TabIndex = 12
        '
        'dt_saida
        '
        Me.dt_saida.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_saida.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_saida.Location = New System.Drawing.Point(796, 6)
        Me.dt_saida.Name = "dt_saida"
        Me.dt_saida.Size = New System.Drawing.Size(121, 21)
        Me.dt_saida.TabIndex = 6
        '
        'dt_emissao
        '
        Me.dt_emissao.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_emissao.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_emissao.Location = New System.Drawing.Point(627, 7)
        Me.dt_emissao.Name = "dt_emissao"
        Me.dt_emissao.Size = New System.Drawing.Size(104, 21)
        Me.dt_emissao.TabIndex = 5
        '
        'txt_n_nota_fiscal
        '
        Me.txt_n_nota_fiscal.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_n_nota_fiscal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_n_nota_fiscal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_n_nota_fiscal.Location = New System.Drawing.Point(445, 7)
        Me.txt_n_nota_fiscal.MaxLength = 9
        Me.txt_n_nota_fiscal.Name = "txt_n_nota_fiscal"
        Me.txt_n_nota_fiscal.Size = New System.Drawing.Size(84, 21)
        Me.txt_n_nota_fiscal.TabIndex = 4
        '
        'cmb_cfop
        '
        Me.cmb_cfop.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_cfop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_cfop.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_cfop.FormattingEnabled = True
        Me.cmb_cfop.Location = New System.Drawing.Point(301, 6)
        Me.cmb_cfop.Name = "cmb_cfop"
        Me.cmb_cfop.Size = New System.Drawing.Size(60, 23)
        Me.cmb_cfop.TabIndex = 3
        '
        'dt_lancamento
        '
        Me.dt_lancamento.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_lancamento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_lancamento.Location = New System.Drawing.Point(117, 6)
        Me.dt_lancamento.Name = "dt_lancamento"
        Me.dt_lancamento.Size = New System.Drawing.Size(104, 21)
        Me.dt_lancamento.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(44, 38)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 15)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Fornecedor"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(754, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 15)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Saída"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(566, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 15)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Emissão"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(390, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 15)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Número"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(250, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 15)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "C.F.O.P."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(20, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Data de Lançto."
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.Label76)
        Me.TabPage2.Controls.Add(Me.cmb_deposito)
        Me.TabPage2.Controls.Add(Me.cmb_nome_usuario)
        Me.TabPage2.Controls.Add(Me.txt_id_usuario)
        Me.TabPage2.Controls.Add(Me.Label67)
        Me.TabPage2.Controls.Add(Me.Label30)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.Label23)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(926, 465)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Transportes"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(48, 318)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(57, 15)
        Me.Label76.TabIndex = 17
        Me.Label76.Text = "Deposito"
        Me.Label76.Visible = False
        '
        'cmb_deposito
        '
        Me.cmb_deposito.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_deposito.FormattingEnabled = True
        Me.cmb_deposito.Location = New System.Drawing.Point(109, 315)
        Me.cmb_deposito.Name = "cmb_deposito"
        Me.cmb_deposito.Size = New System.Drawing.Size(121, 23)
        Me.cmb_deposito.TabIndex = 16
        Me.cmb_deposito.Visible = False
        '
        'cmb_nome_usuario
        '
        Me.cmb_nome_usuario.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_nome_usuario.FormattingEnabled = True
        Me.cmb_nome_usuario.Location = New System.Drawing.Point(217, 284)
        Me.cmb_nome_usuario.Name = "cmb_nome_usuario"
        Me.cmb_nome_usuario.Size = New System.Drawing.Size(702, 23)
        Me.cmb_nome_usuario.TabIndex = 15
        Me.cmb_nome_usuario.Visible = False
        '
        'txt_id_usuario
        '
        Me.txt_id_usuario.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_usuario.Location = New System.Drawing.Point(109, 284)
        Me.txt_id_usuario.Name = "txt_id_usuario"
        Me.txt_id_usuario.Size = New System.Drawing.Size(100, 21)
        Me.txt_id_usuario.TabIndex = 14
        Me.txt_id_usuario.Visible = False
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(38, 287)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(68, 15)
        Me.Label67.TabIndex = 13
        Me.Label67.Text = "Recebedor"
        Me.Label67.Visible = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(780, 552)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(59, 15)
        Me.Label30.TabIndex = 12
        Me.Label30.Text = "Label30"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(780, 539)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(59, 15)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "Label19"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(831, 539)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(59, 15)
        Me.Label23.TabIndex = 5
        Me.Label23.Text = "Label23"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.cmb_transportadora)
        Me.GroupBox2.Controls.Add(Me.txt_especie_transportadora)
        Me.GroupBox2.Controls.Add(Me.txt_peso_liquido_transportadora)
        Me.GroupBox2.Controls.Add(Me.txt_peso_bruto_transportadora)
        Me.GroupBox2.Controls.Add(Me.txt_marca_transportadora)
        Me.GroupBox2.Controls.Add(Me.cmb_uf_transportadora)
        Me.GroupBox2.Controls.Add(Me.cmb_municipio_transportadora)
        Me.GroupBox2.Controls.Add(Me.txt_numero_transportadora)
        Me.GroupBox2.Controls.Add(Me.Label45)
        Me.GroupBox2.Controls.Add(Me.Label42)
        Me.GroupBox2.Controls.Add(Me.txt_insc_transportadora)
        Me.GroupBox2.Controls.Add(Me.Label44)
        Me.GroupBox2.Controls.Add(Me.Label43)
        Me.GroupBox2.Controls.Add(Me.txt_cnpj_transportadora)
        Me.GroupBox2.Controls.Add(Me.Label41)
        Me.GroupBox2.Controls.Add(Me.txt_bairro_transportadora)
        Me.GroupBox2.Controls.Add(Me.txt_municipio_transportadora)
        Me.GroupBox2.Controls.Add(Me.Label39)
        Me.GroupBox2.Controls.Add(Me.txt_placa_veiculo_transportadora)
        Me.GroupBox2.Controls.Add(Me.txt_transportadora)
        Me.GroupBox2.Controls.Add(Me.txt_quantidade_transportadora)
        Me.GroupBox2.Controls.Add(Me.Label36)
        Me.GroupBox2.Controls.Add(Me.txt_endereco_tranportadora)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.Label34)
        Me.GroupBox2.Controls.Add(Me.Label35)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(912, 272)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Transporte"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(597, 51)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(22, 15)
        Me.Label7.TabIndex = 38
        Me.Label7.Text = "Nr."
        '
        'cmb_transportadora
        '
        Me.cmb_transportadora.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cmb_transportadora.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_transportadora.Location = New System.Drawing.Point(103, 23)
        Me.cmb_transportadora.Name = "cmb_transportadora"
        Me.cmb_transportadora.Size = New System.Drawing.Size(482, 21)
        Me.cmb_transportadora.TabIndex = 17
        '
        'txt_especie_transportadora
        '
        Me.txt_especie_transportadora.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_especie_transportadora.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_especie_transportadora.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_especie_transportadora.Location = New System.Drawing.Point(103, 153)
        Me.txt_especie_transportadora.Name = "txt_especie_transportadora"
        Me.txt_especie_transportadora.Size = New System.Drawing.Size(100, 21)
        Me.txt_especie_transportadora.TabIndex = 28
        '
        'txt_peso_liquido_transportadora
        '
        Me.txt_peso_liquido_transportadora.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_peso_liquido_transportadora.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_peso_liquido_transportadora.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_peso_liquido_transportadora.Location = New System.Drawing.Point(103, 231)
        Me.txt_peso_liquido_transportadora.Name = "txt_peso_liquido_transportadora"
        Me.txt_peso_liquido_transportadora.Size = New System.Drawing.Size(100, 21)
        Me.txt_peso_liquido_transportadora.TabIndex = 31
        '
        'txt_peso_bruto_transportadora
        '
        Me.txt_peso_bruto_transportadora.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_peso_bruto_transportadora.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_peso_bruto_transportadora.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_peso_bruto_transportadora.Location = New System.Drawing.Point(103, 205)
        Me.txt_peso_bruto_transportadora.Name = "txt_peso_bruto_transportadora"
        Me.txt_peso_bruto_transportadora.Size = New System.Drawing.Size(100, 21)
        Me.txt_peso_bruto_transportadora.TabIndex = 30
        '
        'txt_marca_transportadora
        '
        Me.txt_marca_transportadora.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_marca_transportadora.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_marca_transportadora.Location = New System.Drawing.Point(103, 179)
        Me.txt_marca_transportadora.Name = "txt_marca_transportadora"
        Me.txt_marca_transportadora.Size = New System.Drawing.Size(100, 21)
        Me.txt_marca_transportadora.TabIndex = 29
        '
        'cmb_uf_transportadora
        '
        Me.cmb_uf_transportadora.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_uf_transportadora.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_uf_transportadora.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_uf_transportadora.FormattingEnabled = True
        Me.cmb_uf_transportadora.Location = New System.Drawing.Point(624, 75)
        Me.cmb_uf_transportadora.Name = "cmb_uf_transportadora"
        Me.cmb_uf_transportadora.Size = New System.Drawing.Size(73, 23)
        Me.cmb_uf_transportadora.TabIndex = 22
        '
        'cmb_municipio_transportadora
        '
        Me.cmb_municipio_transportadora.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_municipio_transportadora.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmb_municipio_transportadora.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_municipio_transportadora.FormattingEnabled = True
        Me.cmb_municipio_transportadora.Location = New System.Drawing.Point(762, 13)
        Me.cmb_municipio_transportadora.Name = "cmb_municipio_transportadora"
        Me.cmb_municipio_transportadora.Size = New System.Drawing.Size(73, 23)
        Me.cmb_municipio_transportadora.TabIndex = 22
        Me.cmb_municipio_transportadora.Visible = False
        '
        'txt_numero_transportadora
        '
        Me.txt_numero_transportadora.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_numero_transportadora.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_numero_transportadora.Location = New System.Drawing.Point(623, 49)
        Me.txt_numero_transportadora.Name = "txt_numero_transportadora"
        Me.txt_numero_transportadora.Size = New System.Drawing.Size(73, 21)
        Me.txt_numero_transportadora.TabIndex = 19
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(21, 234)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(80, 15)
        Me.Label45.TabIndex = 37
        Me.Label45.Text = "Peso Líquido"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(29, 130)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(71, 15)
        Me.Label42.TabIndex = 34
        Me.Label42.Text = "Quantidade"
        '
        'txt_insc_transportadora
        '
        Me.txt_insc_transportadora.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_insc_transportadora.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_insc_transportadora.Location = New System.Drawing.Point(313, 101)
        Me.txt_insc_transportadora.Name = "txt_insc_transportadora"
        Me.txt_insc_transportadora.Size = New System.Drawing.Size(142, 21)
        Me.txt_insc_transportadora.TabIndex = 24
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(32, 208)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(68, 15)
        Me.Label44.TabIndex = 36
        Me.Label44.Text = "Peso Bruto"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(465, 104)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(41, 15)
        Me.Label43.TabIndex = 35
        Me.Label43.Text = "Placa "
        '
        'txt_cnpj_transportadora
        '
        Me.txt_cnpj_transportadora.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cnpj_transportadora.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cnpj_transportadora.Location = New System.Drawing.Point(103, 101)
        Me.txt_cnpj_transportadora.Name = "txt_cnpj_transportadora"
        Me.txt_cnpj_transportadora.Size = New System.Drawing.Size(168, 21)
        Me.txt_cnpj_transportadora.TabIndex = 23
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(60, 182)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(40, 15)
        Me.Label41.TabIndex = 33
        Me.Label41.Text = "Marca"
        '
        'txt_bairro_transportadora
        '
        Me.txt_bairro_transportadora.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_bairro_transportadora.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_bairro_transportadora.Location = New System.Drawing.Point(103, 75)
        Me.txt_bairro_transportadora.Name = "txt_bairro_transportadora"
        Me.txt_bairro_transportadora.Size = New System.Drawing.Size(220, 21)
        Me.txt_bairro_transportadora.TabIndex = 20
        '
        'txt_municipio_transportadora
        '
        Me.txt_municipio_transportadora.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_municipio_transportadora.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_municipio_transportadora.Location = New System.Drawing.Point(401, 75)
        Me.txt_municipio_transportadora.Name = "txt_municipio_transportadora"
        Me.txt_municipio_transportadora.Size = New System.Drawing.Size(184, 21)
        Me.txt_municipio_transportadora.TabIndex = 21
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(48, 156)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(52, 15)
        Me.Label39.TabIndex = 31
        Me.Label39.Text = "Espécie"
        '
        'txt_placa_veiculo_transportadora
        '
        Me.txt_placa_veiculo_transportadora.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_placa_veiculo_transportadora.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_placa_veiculo_transportadora.Location = New System.Drawing.Point(509, 101)
        Me.txt_placa_veiculo_transportadora.Name = "txt_placa_veiculo_transportadora"
        Me.txt_placa_veiculo_transportadora.Size = New System.Drawing.Size(92, 21)
        Me.txt_placa_veiculo_transportadora.TabIndex = 25
        '
        'txt_transportadora
        '
        Me.txt_transportadora.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_transportadora.Enabled = False
        Me.txt_transportadora.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_transportadora.Location = New System.Drawing.Point(860, 24)
        Me.txt_transportadora.Name = "txt_transportadora"
        Me.txt_transportadora.Size = New System.Drawing.Size(73, 21)
        Me.txt_transportadora.TabIndex = 27
        Me.txt_transportadora.Visible = False
        '
        'txt_quantidade_transportadora
        '
        Me.txt_quantidade_transportadora.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_quantidade_transportadora.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_quantidade_transportadora.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_quantidade_transportadora.Location = New System.Drawing.Point(103, 127)
        Me.txt_quantidade_transportadora.Name = "txt_quantidade_transportadora"
        Me.txt_quantidade_transportadora.Size = New System.Drawing.Size(100, 21)
        Me.txt_quantidade_transportadora.TabIndex = 27
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(594, 78)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(28, 15)
        Me.Label36.TabIndex = 18
        Me.Label36.Text = "U.F."
        '
        'txt_endereco_tranportadora
        '
        Me.txt_endereco_tranportadora.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_endereco_tranportadora.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_endereco_tranportadora.Location = New System.Drawing.Point(103, 49)
        Me.txt_endereco_tranportadora.Name = "txt_endereco_tranportadora"
        Me.txt_endereco_tranportadora.Size = New System.Drawing.Size(482, 21)
        Me.txt_endereco_tranportadora.TabIndex = 18
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(277, 104)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(33, 15)
        Me.Label22.TabIndex = 4
        Me.Label22.Text = "Insc."
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(21, 26)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(79, 15)
        Me.Label24.TabIndex = 6
        Me.Label24.Text = "Razão Social"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(25, 104)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(75, 15)
        Me.Label26.TabIndex = 8
        Me.Label26.Text = "CNPJ/CNPF"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(40, 52)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(60, 15)
        Me.Label34.TabIndex = 16
        Me.Label34.Text = "Endereço"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(339, 78)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(59, 15)
        Me.Label35.TabIndex = 17
        Me.Label35.Text = "Município"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(60, 78)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(40, 15)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "Bairro"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(730, 552)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(59, 15)
        Me.Label25.TabIndex = 7
        Me.Label25.Text = "Label25"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.GroupBox7)
        Me.TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(926, 465)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Condição de Pagamento"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Panel1)
        Me.GroupBox7.Controls.Add(Me.dt_data_vencimento)
        Me.GroupBox7.Location = New System.Drawing.Point(16, 16)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(935, 429)
        Me.GroupBox7.TabIndex = 54
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Vencimentos"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.dbg_vencimentos)
        Me.Panel1.Location = New System.Drawing.Point(224, 19)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(455, 393)
        Me.Panel1.TabIndex = 14
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.txt_parcela)
        Me.Panel4.Controls.Add(Me.txt_valor_titulo)
        Me.Panel4.Controls.Add(Me.Button2)
        Me.Panel4.Controls.Add(Me.Label27)
        Me.Panel4.Controls.Add(Me.Label47)
        Me.Panel4.Controls.Add(Me.dt_data_vencimento_titulo)
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(455, 82)
        Me.Panel4.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(72, 19)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(34, 14)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Parc"
        '
        'txt_parcela
        '
        Me.txt_parcela.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_parcela.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_parcela.Location = New System.Drawing.Point(68, 36)
        Me.txt_parcela.MaxLength = 3
        Me.txt_parcela.Name = "txt_parcela"
        Me.txt_parcela.Size = New System.Drawing.Size(63, 21)
        Me.txt_parcela.TabIndex = 10
        '
        'txt_valor_titulo
        '
        Me.txt_valor_titulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_titulo.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_titulo.Location = New System.Drawing.Point(137, 36)
        Me.txt_valor_titulo.MaxLength = 10
        Me.txt_valor_titulo.Name = "txt_valor_titulo"
        Me.txt_valor_titulo.Size = New System.Drawing.Size(101, 21)
        Me.txt_valor_titulo.TabIndex = 11
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Green
        Me.Button2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(353, 33)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(45, 26)
        Me.Button2.TabIndex = 13
        Me.Button2.Text = "+"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(141, 17)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(37, 14)
        Me.Label27.TabIndex = 8
        Me.Label27.Text = "Valor"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.White
        Me.Label47.Location = New System.Drawing.Point(249, 17)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(74, 14)
        Me.Label47.TabIndex = 9
        Me.Label47.Text = "Data Vecto."
        '
        'dt_data_vencimento_titulo
        '
        Me.dt_data_vencimento_titulo.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_vencimento_titulo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_vencimento_titulo.Location = New System.Drawing.Point(246, 36)
        Me.dt_data_vencimento_titulo.Name = "dt_data_vencimento_titulo"
        Me.dt_data_vencimento_titulo.Size = New System.Drawing.Size(100, 21)
        Me.dt_data_vencimento_titulo.TabIndex = 12
        '
        'dbg_vencimentos
        '
        Me.dbg_vencimentos.BackgroundColor = System.Drawing.Color.White
        Me.dbg_vencimentos.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_vencimentos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_vencimentos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.parcela, Me.valor, Me.vencimento})
        Me.dbg_vencimentos.Location = New System.Drawing.Point(22, 94)
        Me.dbg_vencimentos.Name = "dbg_vencimentos"
        Me.dbg_vencimentos.Size = New System.Drawing.Size(419, 284)
        Me.dbg_vencimentos.TabIndex = 0
        '
        'parcela
        '
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.parcela.DefaultCellStyle = DataGridViewCellStyle7
        Me.parcela.HeaderText = "Parcela"
        Me.parcela.Name = "parcela"
        '
        'valor
        '
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.valor.DefaultCellStyle = DataGridViewCellStyle8
        Me.valor.HeaderText = "Valor"
        Me.valor.Name = "valor"
        Me.valor.Width = 125
        '
        'vencimento
        '
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vencimento.DefaultCellStyle = DataGridViewCellStyle9
        Me.vencimento.HeaderText = "Vencimento"
        Me.vencimento.Name = "vencimento"
        Me.vencimento.Width = 150
        '
        'dt_data_vencimento
        '
        Me.dt_data_vencimento.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_vencimento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_vencimento.Location = New System.Drawing.Point(770, 138)
        Me.dt_data_vencimento.Name = "dt_data_vencimento"
        Me.dt_data_vencimento.Size = New System.Drawing.Size(148, 23)
        Me.dt_data_vencimento.TabIndex = 6
        Me.dt_data_vencimento.Visible = False
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.White
        Me.TabPage4.Controls.Add(Me.dbg_nfe)
        Me.TabPage4.Controls.Add(Me.GroupBox6)
        Me.TabPage4.Location = New System.Drawing.Point(4, 24)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(926, 465)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "NFe Entrada...importação"
        '
        'dbg_nfe
        '
        Me.dbg_nfe.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_nfe.Location = New System.Drawing.Point(967, 271)
        Me.dbg_nfe.Name = "dbg_nfe"
        Me.dbg_nfe.Size = New System.Drawing.Size(950, 264)
        Me.dbg_nfe.TabIndex = 53
        Me.dbg_nfe.Visible = False
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.White
        Me.GroupBox6.Controls.Add(Me.Label72)
        Me.GroupBox6.Controls.Add(Me.Label63)
        Me.GroupBox6.Controls.Add(Me.bt_importar)
        Me.GroupBox6.Controls.Add(Me.bt_arquivo_xml)
        Me.GroupBox6.Controls.Add(Me.txt_arquivo_xml)
        Me.GroupBox6.Controls.Add(Me.Label62)
        Me.GroupBox6.Controls.Add(Me.Label46)
        Me.GroupBox6.Controls.Add(Me.txt_dados_adicionais)
        Me.GroupBox6.Controls.Add(Me.txt_chave_acesso)
        Me.GroupBox6.Controls.Add(Me.Label50)
        Me.GroupBox6.Controls.Add(Me.Label49)
        Me.GroupBox6.Controls.Add(Me.txt_protocolo_autorizacao)
        Me.GroupBox6.Location = New System.Drawing.Point(12, 3)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(949, 187)
        Me.GroupBox6.TabIndex = 52
        Me.GroupBox6.TabStop = False
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(26, 35)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(52, 15)
        Me.Label72.TabIndex = 56
        Me.Label72.Text = "Label72"
        Me.Label72.Visible = False
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.Blue
        Me.Label63.Location = New System.Drawing.Point(6, 166)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(0, 13)
        Me.Label63.TabIndex = 55
        '
        'bt_importar
        '
        Me.bt_importar.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.bt_importar.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_importar.ForeColor = System.Drawing.Color.White
        Me.bt_importar.Location = New System.Drawing.Point(797, 13)
        Me.bt_importar.Name = "bt_importar"
        Me.bt_importar.Size = New System.Drawing.Size(113, 26)
        Me.bt_importar.TabIndex = 53
        Me.bt_importar.Text = "Importar"
        Me.bt_importar.UseVisualStyleBackColor = False
        '
        'bt_arquivo_xml
        '
        Me.bt_arquivo_xml.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.bt_arquivo_xml.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_arquivo_xml.ForeColor = System.Drawing.Color.White
        Me.bt_arquivo_xml.Location = New System.Drawing.Point(749, 13)
        Me.bt_arquivo_xml.Name = "bt_arquivo_xml"
        Me.bt_arquivo_xml.Size = New System.Drawing.Size(42, 26)
        Me.bt_arquivo_xml.TabIndex = 52
        Me.bt_arquivo_xml.Text = "..."
        Me.bt_arquivo_xml.UseVisualStyleBackColor = False
        '
        'txt_arquivo_xml
        '
        Me.txt_arquivo_xml.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_arquivo_xml.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_arquivo_xml.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_arquivo_xml.Location = New System.Drawing.Point(152, 16)
        Me.txt_arquivo_xml.Name = "txt_arquivo_xml"
        Me.txt_arquivo_xml.Size = New System.Drawing.Size(591, 21)
        Me.txt_arquivo_xml.TabIndex = 51
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(27, 19)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(122, 15)
        Me.Label62.TabIndex = 50
        Me.Label62.Text = "Caminho do arq XML"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(46, 49)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(103, 15)
        Me.Label46.TabIndex = 45
        Me.Label46.Text = "Chave de acesso"
        '
        'txt_dados_adicionais
        '
        Me.txt_dados_adicionais.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_dados_adicionais.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_dados_adicionais.Location = New System.Drawing.Point(152, 106)
        Me.txt_dados_adicionais.Multiline = True
        Me.txt_dados_adicionais.Name = "txt_dados_adicionais"
        Me.txt_dados_adicionais.Size = New System.Drawing.Size(759, 45)
        Me.txt_dados_adicionais.TabIndex = 39
        '
        'txt_chave_acesso
        '
        Me.txt_chave_acesso.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_chave_acesso.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_chave_acesso.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_chave_acesso.Location = New System.Drawing.Point(152, 46)
        Me.txt_chave_acesso.Name = "txt_chave_acesso"
        Me.txt_chave_acesso.Size = New System.Drawing.Size(760, 21)
        Me.txt_chave_acesso.TabIndex = 37
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(44, 109)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(104, 15)
        Me.Label50.TabIndex = 49
        Me.Label50.Text = "Dados adicionais"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(24, 79)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(125, 15)
        Me.Label49.TabIndex = 47
        Me.Label49.Text = "Protocolo autorização"
        '
        'txt_protocolo_autorizacao
        '
        Me.txt_protocolo_autorizacao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_protocolo_autorizacao.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_protocolo_autorizacao.Location = New System.Drawing.Point(152, 76)
        Me.txt_protocolo_autorizacao.Name = "txt_protocolo_autorizacao"
        Me.txt_protocolo_autorizacao.Size = New System.Drawing.Size(759, 21)
        Me.txt_protocolo_autorizacao.TabIndex = 38
        '
        'txt_barras
        '
        Me.txt_barras.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_barras.Location = New System.Drawing.Point(1147, 56)
        Me.txt_barras.Name = "txt_barras"
        Me.txt_barras.Size = New System.Drawing.Size(44, 20)
        Me.txt_barras.TabIndex = 9
        Me.txt_barras.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(1144, 40)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(37, 13)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "Barras"
        Me.Label10.Visible = False
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.HeaderText = "Excluir"
        Me.DataGridViewImageColumn1.Image = CType(resources.GetObject("DataGridViewImageColumn1.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel3.Controls.Add(Me.cmb_alimentar_custo)
        Me.Panel3.Controls.Add(Me.Label73)
        Me.Panel3.Controls.Add(Me.cmb_tipo_entrada)
        Me.Panel3.Controls.Add(Me.cmb_versao_nota)
        Me.Panel3.Controls.Add(Me.Label71)
        Me.Panel3.Controls.Add(Me.Label68)
        Me.Panel3.Controls.Add(Me.tab_controle)
        Me.Panel3.Location = New System.Drawing.Point(157, 12)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(954, 544)
        Me.Panel3.TabIndex = 70
        '
        'frm_cad_nf_entrada
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1121, 564)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.bt_salvar)
        Me.Controls.Add(Me.bt_excluir)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.bt_limpar)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.txt_vol_unitario)
        Me.Controls.Add(Me.txt_id_int_venda)
        Me.Controls.Add(Me.txt_barras)
        Me.Controls.Add(Me.Label10)
        Me.KeyPreview = True
        Me.Name = "frm_cad_nf_entrada"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lançamento de Nota Fiscal de Entrada"
        Me.tab_controle.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.dbg_produtos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.dbg_vencimentos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.dbg_nfe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
