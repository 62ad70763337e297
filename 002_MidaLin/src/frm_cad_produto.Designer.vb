Partial Class frm_cad_produto
    Inherits System.Windows.Forms.Form

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Ele pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_id_codigo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_descricao = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_codigo_barras = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_um = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmb_produto_ativo = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_id_familia = New System.Windows.Forms.TextBox()
        Me.cmb_familia = New System.Windows.Forms.ComboBox()
        Me.txt_valor_venda = New System.Windows.Forms.TextBox()
        Me.txt_margem_venda = New System.Windows.Forms.TextBox()
        Me.txt_valor_custo = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.txt_estoque_maximo = New System.Windows.Forms.TextBox()
        Me.txt_estoque_minimo = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmb_adicionar_produto = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cmb_remover_produto = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cmb_porta_saida = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txt_ncm = New System.Windows.Forms.TextBox()
        Me.cmb_flacionar_produto = New System.Windows.Forms.ComboBox()
        Me.txt_quantidade = New System.Windows.Forms.TextBox()
        Me.cmb_produto_composicao = New System.Windows.Forms.ComboBox()
        Me.txt_valor_unitario = New System.Windows.Forms.TextBox()
        Me.txt_valor_total = New System.Windows.Forms.TextBox()
        Me.txt_cest = New System.Windows.Forms.TextBox()
        Me.txt_valor_promocao_welriza = New System.Windows.Forms.TextBox()
        Me.txt_valor_produto_welriza = New System.Windows.Forms.TextBox()
        Me.cmb_venda_pausada_welriza = New System.Windows.Forms.ComboBox()
        Me.cmb_maior_preco = New System.Windows.Forms.ComboBox()
        Me.cmb_produto_adicional = New System.Windows.Forms.ComboBox()
        Me.cmb_produto_com_adicional = New System.Windows.Forms.ComboBox()
        Me.txt_quantidade_opcionais_gratis = New System.Windows.Forms.TextBox()
        Me.cmb_tipo_adicional = New System.Windows.Forms.ComboBox()
        Me.txt_valor_produto_link = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.cmb_taxa_servico = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lbl_valor_da_composição = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txt_quantidade_estoque = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.tbl_impostos = New System.Windows.Forms.TabPage()
        Me.txt_perc_red_icms = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.txt_perc_iva = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.txt_id_sit_icms = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cmb_desc_sit_icms = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cmb_imprimir_no_cupom_fiscal = New System.Windows.Forms.ComboBox()
        Me.txt_letra_aliquota = New System.Windows.Forms.TextBox()
        Me.txt_id_ST = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmb_desc_cfop = New System.Windows.Forms.ComboBox()
        Me.txt_aliq_icms = New System.Windows.Forms.TextBox()
        Me.cmb_desc_ST = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txt_id_cfop = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.txt_classificacao_fiscal = New System.Windows.Forms.TextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.txt_perc_ipi = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.txt_id_ipi = New System.Windows.Forms.TextBox()
        Me.txt_classe_enquadramento = New System.Windows.Forms.TextBox()
        Me.cmb_desc_ipi = New System.Windows.Forms.ComboBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.txt_id_pis = New System.Windows.Forms.TextBox()
        Me.txt_perc_pis = New System.Windows.Forms.TextBox()
        Me.cmb_desc_pis = New System.Windows.Forms.ComboBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.txt_id_cofins = New System.Windows.Forms.TextBox()
        Me.txt_perc_cofins = New System.Windows.Forms.TextBox()
        Me.cmb_desc_cofins = New System.Windows.Forms.ComboBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.txt_tempo_de_preparo = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.txt_prazo_validade = New System.Windows.Forms.TextBox()
        Me.txt_valor_comodato = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.cmb_produto_comodato = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txt_valor_ultima_compra = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txt_ultima_quantidade_comprada = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txt_ultimo_fornecedor = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txt_cod_opcao = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.txt_fornecedor = New System.Windows.Forms.TextBox()
        Me.cmb_fornecedor = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txt_imprimir_complemento = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.cmb_carregar_opcao_automatico = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.cmb_impressora_produto_imprimir_2 = New System.Windows.Forms.ComboBox()
        Me.cmb_impressora_produto_imprimir_1 = New System.Windows.Forms.ComboBox()
        Me.txt_produto_imprimir_2 = New System.Windows.Forms.TextBox()
        Me.txt_produto_imprimir_1 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.lbl_total = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.dbg_produto_composicao = New System.Windows.Forms.DataGridView()
        Me.ProdPrincipal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProdComp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescricaoProduto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Quant = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VlrUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VlrTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txt_id_produto_composicao = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.chk_possui_adicionais = New System.Windows.Forms.CheckBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.dbg_categorias = New System.Windows.Forms.DataGridView()
        Me.Codigo_opcional = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descricao_Categoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Quantidade_Gratuita = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.pct_imagem = New System.Windows.Forms.PictureBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.chk_cadastrar_produto_welriza = New System.Windows.Forms.CheckBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.txt_descricao_completa = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txt_caminho_imagem = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.chk_tp_adic_pon = New System.Windows.Forms.CheckBox()
        Me.chk_tp_adic_out = New System.Windows.Forms.CheckBox()
        Me.chk_tp_adic_opc = New System.Windows.Forms.CheckBox()
        Me.chk_tp_adic_adi = New System.Windows.Forms.CheckBox()
        Me.chk_tp_adic_gua = New System.Windows.Forms.CheckBox()
        Me.chk_tp_adic_mis = New System.Windows.Forms.CheckBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.pnl_aumento_geral = New System.Windows.Forms.Panel()
        Me.chk_valores_inteiros = New System.Windows.Forms.CheckBox()
        Me.txt_percentual_aumento = New System.Windows.Forms.TextBox()
        Me.txt_familia_final = New System.Windows.Forms.TextBox()
        Me.txt_familia_inicial = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.bt_adicionais_de_produto = New System.Windows.Forms.Button()
        Me.bt_grupo_adicionais = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.bt_salvar = New System.Windows.Forms.Button()
        Me.bt_limpar = New System.Windows.Forms.Button()
        Me.bt_excluir = New System.Windows.Forms.Button()
        Me.bt_pesquisar = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.Panel3.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.tbl_impostos.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.dbg_produto_composicao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.dbg_categorias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        CType(Me.pct_imagem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.pnl_aumento_geral.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(44, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "CÓDIGO"
        '
        'txt_id_codigo
        '
        Me.txt_id_codigo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_codigo.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_codigo.Location = New System.Drawing.Point(128, 10)
        Me.txt_id_codigo.MaxLength = 6
        Me.txt_id_codigo.Name = "txt_id_codigo"
        Me.txt_id_codigo.Size = New System.Drawing.Size(100, 23)
        Me.txt_id_codigo.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.txt_id_codigo, "Para cadastrar um novo produto deixe o campo em branco. Para alterar, informe o có" &
        "digo do produto")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(21, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "DESCRIÇÃO"
        '
        'txt_descricao
        '
        Me.txt_descricao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_descricao.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txt_descricao.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_descricao.Location = New System.Drawing.Point(101, 39)
        Me.txt_descricao.MaxLength = 50
        Me.txt_descricao.Name = "txt_descricao"
        Me.txt_descricao.Size = New System.Drawing.Size(509, 21)
        Me.txt_descricao.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txt_descricao, "Informe a descrição do produto")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(11, 103)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 15)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Cód de Barras"
        '
        'txt_codigo_barras
        '
        Me.txt_codigo_barras.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_codigo_barras.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_codigo_barras.Location = New System.Drawing.Point(102, 100)
        Me.txt_codigo_barras.MaxLength = 15
        Me.txt_codigo_barras.Name = "txt_codigo_barras"
        Me.txt_codigo_barras.Size = New System.Drawing.Size(316, 21)
        Me.txt_codigo_barras.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.txt_codigo_barras, "Informe o código de barras")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(613, 42)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(25, 15)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "UM"
        '
        'txt_um
        '
        Me.txt_um.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_um.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_um.Location = New System.Drawing.Point(643, 40)
        Me.txt_um.MaxLength = 2
        Me.txt_um.Name = "txt_um"
        Me.txt_um.Size = New System.Drawing.Size(39, 21)
        Me.txt_um.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.txt_um, "Informe a unidade de medida")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(312, 13)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(128, 15)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Produto para VENDA?"
        '
        'cmb_produto_ativo
        '
        Me.cmb_produto_ativo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_produto_ativo.FormattingEnabled = True
        Me.cmb_produto_ativo.Items.AddRange(New Object() {"Sim", "Nao"})
        Me.cmb_produto_ativo.Location = New System.Drawing.Point(444, 10)
        Me.cmb_produto_ativo.Name = "cmb_produto_ativo"
        Me.cmb_produto_ativo.Size = New System.Drawing.Size(59, 23)
        Me.cmb_produto_ativo.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.cmb_produto_ativo, "Para aparecer o produto no menu, escolha a opção Sim. Caso seja apenas para contro" &
        "le e estoque, escolha a opção Não.")
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(49, 72)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 15)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Família"
        '
        'txt_id_familia
        '
        Me.txt_id_familia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_familia.Enabled = False
        Me.txt_id_familia.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_familia.Location = New System.Drawing.Point(101, 69)
        Me.txt_id_familia.Name = "txt_id_familia"
        Me.txt_id_familia.Size = New System.Drawing.Size(73, 21)
        Me.txt_id_familia.TabIndex = 5
        '
        'cmb_familia
        '
        Me.cmb_familia.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_familia.FormattingEnabled = True
        Me.cmb_familia.Location = New System.Drawing.Point(179, 69)
        Me.cmb_familia.Name = "cmb_familia"
        Me.cmb_familia.Size = New System.Drawing.Size(239, 23)
        Me.cmb_familia.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.cmb_familia, "Escolha a família do produto")
        '
        'txt_valor_venda
        '
        Me.txt_valor_venda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_venda.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_venda.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txt_valor_venda.Location = New System.Drawing.Point(101, 71)
        Me.txt_valor_venda.MaxLength = 10
        Me.txt_valor_venda.Name = "txt_valor_venda"
        Me.txt_valor_venda.Size = New System.Drawing.Size(117, 21)
        Me.txt_valor_venda.TabIndex = 23
        Me.ToolTip1.SetToolTip(Me.txt_valor_venda, "Informe o valor de venda. Caso queira alterar.")
        '
        'txt_margem_venda
        '
        Me.txt_margem_venda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_margem_venda.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_margem_venda.Location = New System.Drawing.Point(101, 40)
        Me.txt_margem_venda.MaxLength = 10
        Me.txt_margem_venda.Name = "txt_margem_venda"
        Me.txt_margem_venda.Size = New System.Drawing.Size(117, 21)
        Me.txt_margem_venda.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.txt_margem_venda, "Informa a margem de venda")
        '
        'txt_valor_custo
        '
        Me.txt_valor_custo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_custo.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_custo.Location = New System.Drawing.Point(101, 10)
        Me.txt_valor_custo.MaxLength = 10
        Me.txt_valor_custo.Name = "txt_valor_custo"
        Me.txt_valor_custo.Size = New System.Drawing.Size(117, 21)
        Me.txt_valor_custo.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.txt_valor_custo, "Informe o valor de custo")
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(26, 74)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(71, 15)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Valor Venda"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(46, 43)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(52, 15)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Margem"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(28, 13)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 15)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Valor Custo"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.txt_estoque_maximo)
        Me.Panel3.Controls.Add(Me.txt_estoque_minimo)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel3.Location = New System.Drawing.Point(348, 228)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(351, 67)
        Me.Panel3.TabIndex = 13
        '
        'txt_estoque_maximo
        '
        Me.txt_estoque_maximo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_estoque_maximo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_estoque_maximo.Location = New System.Drawing.Point(224, 36)
        Me.txt_estoque_maximo.MaxLength = 10
        Me.txt_estoque_maximo.Name = "txt_estoque_maximo"
        Me.txt_estoque_maximo.Size = New System.Drawing.Size(94, 21)
        Me.txt_estoque_maximo.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.txt_estoque_maximo, "Informe a quantidade para estoque máximo")
        '
        'txt_estoque_minimo
        '
        Me.txt_estoque_minimo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_estoque_minimo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_estoque_minimo.Location = New System.Drawing.Point(224, 7)
        Me.txt_estoque_minimo.MaxLength = 10
        Me.txt_estoque_minimo.Name = "txt_estoque_minimo"
        Me.txt_estoque_minimo.Size = New System.Drawing.Size(94, 21)
        Me.txt_estoque_minimo.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.txt_estoque_minimo, "Informe a quantidade para estoque mínimo")
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(121, 39)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(98, 15)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Estoque Máximo"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(124, 10)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(96, 15)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Estoque Mínimo"
        '
        'cmb_adicionar_produto
        '
        Me.cmb_adicionar_produto.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_adicionar_produto.FormattingEnabled = True
        Me.cmb_adicionar_produto.Items.AddRange(New Object() {"Sim", "Não"})
        Me.cmb_adicionar_produto.Location = New System.Drawing.Point(147, 373)
        Me.cmb_adicionar_produto.Name = "cmb_adicionar_produto"
        Me.cmb_adicionar_produto.Size = New System.Drawing.Size(78, 23)
        Me.cmb_adicionar_produto.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.cmb_adicionar_produto, "Caso o cliente possa adicionar este item no produto, informe Sim")
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(39, 376)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(104, 15)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "Adicionar Produto"
        '
        'cmb_remover_produto
        '
        Me.cmb_remover_produto.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_remover_produto.FormattingEnabled = True
        Me.cmb_remover_produto.Items.AddRange(New Object() {"Sim", "Não"})
        Me.cmb_remover_produto.Location = New System.Drawing.Point(147, 341)
        Me.cmb_remover_produto.Name = "cmb_remover_produto"
        Me.cmb_remover_produto.Size = New System.Drawing.Size(78, 23)
        Me.cmb_remover_produto.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.cmb_remover_produto, "Caso o cliente possa remover este item do produto, escolha sim.")
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(40, 344)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(103, 15)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "Remover Produto"
        '
        'cmb_porta_saida
        '
        Me.cmb_porta_saida.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_porta_saida.FormattingEnabled = True
        Me.cmb_porta_saida.Items.AddRange(New Object() {"BAR1", "BAR2", "BAR3", "BAR4", "COZ1", "COZ2", "COZ3", "COZ4", "LPT1", "LPT2", "LPT3", "LPT4", "MON1", "MON2", "MON3", "MON4"})
        Me.cmb_porta_saida.Location = New System.Drawing.Point(147, 309)
        Me.cmb_porta_saida.Name = "cmb_porta_saida"
        Me.cmb_porta_saida.Size = New System.Drawing.Size(78, 23)
        Me.cmb_porta_saida.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.cmb_porta_saida, "Informe em qual impressora será impresso o recibo")
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(21, 313)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(122, 15)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Impressora de saída"
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'txt_ncm
        '
        Me.txt_ncm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_ncm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ncm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_ncm.Location = New System.Drawing.Point(87, 50)
        Me.txt_ncm.MaxLength = 8
        Me.txt_ncm.Name = "txt_ncm"
        Me.txt_ncm.Size = New System.Drawing.Size(100, 21)
        Me.txt_ncm.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.txt_ncm, "Informe o NCM para emissão de nota fiscal")
        '
        'cmb_flacionar_produto
        '
        Me.cmb_flacionar_produto.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_flacionar_produto.FormattingEnabled = True
        Me.cmb_flacionar_produto.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_flacionar_produto.Location = New System.Drawing.Point(268, 130)
        Me.cmb_flacionar_produto.Name = "cmb_flacionar_produto"
        Me.cmb_flacionar_produto.Size = New System.Drawing.Size(74, 23)
        Me.cmb_flacionar_produto.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.cmb_flacionar_produto, "Escolha a família do produto")
        '
        'txt_quantidade
        '
        Me.txt_quantidade.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_quantidade.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_quantidade.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_quantidade.Location = New System.Drawing.Point(176, 40)
        Me.txt_quantidade.Name = "txt_quantidade"
        Me.txt_quantidade.Size = New System.Drawing.Size(101, 21)
        Me.txt_quantidade.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.txt_quantidade, "Informe a quantidade do produto que fará parte da composição")
        '
        'cmb_produto_composicao
        '
        Me.cmb_produto_composicao.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_produto_composicao.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmb_produto_composicao.FormattingEnabled = True
        Me.cmb_produto_composicao.Location = New System.Drawing.Point(283, 11)
        Me.cmb_produto_composicao.Name = "cmb_produto_composicao"
        Me.cmb_produto_composicao.Size = New System.Drawing.Size(406, 23)
        Me.cmb_produto_composicao.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.cmb_produto_composicao, "Escolha o produto para a composição")
        '
        'txt_valor_unitario
        '
        Me.txt_valor_unitario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_unitario.Enabled = False
        Me.txt_valor_unitario.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_unitario.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_valor_unitario.Location = New System.Drawing.Point(377, 41)
        Me.txt_valor_unitario.Name = "txt_valor_unitario"
        Me.txt_valor_unitario.Size = New System.Drawing.Size(104, 21)
        Me.txt_valor_unitario.TabIndex = 32
        Me.ToolTip1.SetToolTip(Me.txt_valor_unitario, "Informe a quantidade do produto que fará parte da composição")
        '
        'txt_valor_total
        '
        Me.txt_valor_total.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_total.Enabled = False
        Me.txt_valor_total.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_total.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_valor_total.Location = New System.Drawing.Point(561, 41)
        Me.txt_valor_total.Name = "txt_valor_total"
        Me.txt_valor_total.Size = New System.Drawing.Size(128, 21)
        Me.txt_valor_total.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.txt_valor_total, "Informe a quantidade do produto que fará parte da composição")
        '
        'txt_cest
        '
        Me.txt_cest.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cest.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cest.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_cest.Location = New System.Drawing.Point(87, 268)
        Me.txt_cest.MaxLength = 8
        Me.txt_cest.Name = "txt_cest"
        Me.txt_cest.Size = New System.Drawing.Size(175, 21)
        Me.txt_cest.TabIndex = 43
        Me.ToolTip1.SetToolTip(Me.txt_cest, "Informe o NCM para emissão de nota fiscal")
        '
        'txt_valor_promocao_welriza
        '
        Me.txt_valor_promocao_welriza.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_promocao_welriza.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_promocao_welriza.Location = New System.Drawing.Point(126, 89)
        Me.txt_valor_promocao_welriza.MaxLength = 10
        Me.txt_valor_promocao_welriza.Name = "txt_valor_promocao_welriza"
        Me.txt_valor_promocao_welriza.Size = New System.Drawing.Size(104, 21)
        Me.txt_valor_promocao_welriza.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.txt_valor_promocao_welriza, "Informa a margem de venda")
        '
        'txt_valor_produto_welriza
        '
        Me.txt_valor_produto_welriza.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_produto_welriza.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_produto_welriza.Location = New System.Drawing.Point(126, 30)
        Me.txt_valor_produto_welriza.MaxLength = 10
        Me.txt_valor_produto_welriza.Name = "txt_valor_produto_welriza"
        Me.txt_valor_produto_welriza.Size = New System.Drawing.Size(104, 21)
        Me.txt_valor_produto_welriza.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.txt_valor_produto_welriza, "Informe o valor de custo")
        '
        'cmb_venda_pausada_welriza
        '
        Me.cmb_venda_pausada_welriza.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_venda_pausada_welriza.FormattingEnabled = True
        Me.cmb_venda_pausada_welriza.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_venda_pausada_welriza.Location = New System.Drawing.Point(126, 59)
        Me.cmb_venda_pausada_welriza.Name = "cmb_venda_pausada_welriza"
        Me.cmb_venda_pausada_welriza.Size = New System.Drawing.Size(88, 22)
        Me.cmb_venda_pausada_welriza.TabIndex = 31
        Me.ToolTip1.SetToolTip(Me.cmb_venda_pausada_welriza, "Informe em qual impressora será impresso o recibo")
        '
        'cmb_maior_preco
        '
        Me.cmb_maior_preco.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_maior_preco.FormattingEnabled = True
        Me.cmb_maior_preco.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_maior_preco.Location = New System.Drawing.Point(267, 160)
        Me.cmb_maior_preco.Name = "cmb_maior_preco"
        Me.cmb_maior_preco.Size = New System.Drawing.Size(74, 23)
        Me.cmb_maior_preco.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.cmb_maior_preco, "Escolha a família do produto")
        '
        'cmb_produto_adicional
        '
        Me.cmb_produto_adicional.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_produto_adicional.FormattingEnabled = True
        Me.cmb_produto_adicional.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_produto_adicional.Location = New System.Drawing.Point(314, 6)
        Me.cmb_produto_adicional.Name = "cmb_produto_adicional"
        Me.cmb_produto_adicional.Size = New System.Drawing.Size(75, 23)
        Me.cmb_produto_adicional.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.cmb_produto_adicional, "Escolha a família do produto")
        '
        'cmb_produto_com_adicional
        '
        Me.cmb_produto_com_adicional.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_produto_com_adicional.FormattingEnabled = True
        Me.cmb_produto_com_adicional.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_produto_com_adicional.Location = New System.Drawing.Point(311, 4)
        Me.cmb_produto_com_adicional.Name = "cmb_produto_com_adicional"
        Me.cmb_produto_com_adicional.Size = New System.Drawing.Size(75, 23)
        Me.cmb_produto_com_adicional.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.cmb_produto_com_adicional, "Escolha a família do produto")
        '
        'txt_quantidade_opcionais_gratis
        '
        Me.txt_quantidade_opcionais_gratis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_quantidade_opcionais_gratis.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_quantidade_opcionais_gratis.Location = New System.Drawing.Point(583, 4)
        Me.txt_quantidade_opcionais_gratis.MaxLength = 15
        Me.txt_quantidade_opcionais_gratis.Name = "txt_quantidade_opcionais_gratis"
        Me.txt_quantidade_opcionais_gratis.Size = New System.Drawing.Size(95, 23)
        Me.txt_quantidade_opcionais_gratis.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.txt_quantidade_opcionais_gratis, "Informe o código de barras")
        '
        'cmb_tipo_adicional
        '
        Me.cmb_tipo_adicional.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_tipo_adicional.FormattingEnabled = True
        Me.cmb_tipo_adicional.Items.AddRange(New Object() {"mistura", "guarnicao", "adicionais", "opcoes", "ponto", "outros"})
        Me.cmb_tipo_adicional.Location = New System.Drawing.Point(527, 6)
        Me.cmb_tipo_adicional.Name = "cmb_tipo_adicional"
        Me.cmb_tipo_adicional.Size = New System.Drawing.Size(155, 23)
        Me.cmb_tipo_adicional.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.cmb_tipo_adicional, "Escolha a família do produto")
        '
        'txt_valor_produto_link
        '
        Me.txt_valor_produto_link.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_produto_link.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_produto_link.Location = New System.Drawing.Point(369, 30)
        Me.txt_valor_produto_link.MaxLength = 10
        Me.txt_valor_produto_link.Name = "txt_valor_produto_link"
        Me.txt_valor_produto_link.Size = New System.Drawing.Size(104, 21)
        Me.txt_valor_produto_link.TabIndex = 48
        Me.ToolTip1.SetToolTip(Me.txt_valor_produto_link, "Informa a margem de venda")
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(226, 13)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(31, 15)
        Me.Label67.TabIndex = 51
        Me.Label67.Text = "VCP"
        Me.ToolTip1.SetToolTip(Me.Label67, "Valor da Composição do Produto")
        '
        'cmb_taxa_servico
        '
        Me.cmb_taxa_servico.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_taxa_servico.FormattingEnabled = True
        Me.cmb_taxa_servico.Items.AddRange(New Object() {"Sim", "Nao" & Global.Microsoft.VisualBasic.ChrW(9)})
        Me.cmb_taxa_servico.Location = New System.Drawing.Point(623, 10)
        Me.cmb_taxa_servico.Name = "cmb_taxa_servico"
        Me.cmb_taxa_servico.Size = New System.Drawing.Size(59, 23)
        Me.cmb_taxa_servico.TabIndex = 2
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(520, 13)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(98, 15)
        Me.Label19.TabIndex = 24
        Me.Label19.Text = "Taxa de serviço?"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(12, 10)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(708, 462)
        Me.TabControl1.TabIndex = 26
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Panel4)
        Me.TabPage2.Controls.Add(Me.Label58)
        Me.TabPage2.Controls.Add(Me.Label57)
        Me.TabPage2.Controls.Add(Me.cmb_adicionar_produto)
        Me.TabPage2.Controls.Add(Me.Label50)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Controls.Add(Me.cmb_maior_preco)
        Me.TabPage2.Controls.Add(Me.cmb_remover_produto)
        Me.TabPage2.Controls.Add(Me.Button5)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.Button4)
        Me.TabPage2.Controls.Add(Me.cmb_porta_saida)
        Me.TabPage2.Controls.Add(Me.Label32)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.cmb_flacionar_produto)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.txt_id_codigo)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.cmb_taxa_servico)
        Me.TabPage2.Controls.Add(Me.txt_descricao)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.txt_codigo_barras)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.txt_um)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.cmb_produto_ativo)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.txt_id_familia)
        Me.TabPage2.Controls.Add(Me.cmb_familia)
        Me.TabPage2.Controls.Add(Me.Panel3)
        Me.TabPage2.Controls.Add(Me.Panel2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(700, 434)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Dados Gerais"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label67)
        Me.Panel4.Controls.Add(Me.txt_valor_custo)
        Me.Panel4.Controls.Add(Me.txt_valor_venda)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.lbl_valor_da_composição)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.txt_margem_venda)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Location = New System.Drawing.Point(6, 193)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(333, 101)
        Me.Panel4.TabIndex = 51
        '
        'lbl_valor_da_composição
        '
        Me.lbl_valor_da_composição.AutoSize = True
        Me.lbl_valor_da_composição.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_da_composição.ForeColor = System.Drawing.Color.Red
        Me.lbl_valor_da_composição.Location = New System.Drawing.Point(259, 13)
        Me.lbl_valor_da_composição.Name = "lbl_valor_da_composição"
        Me.lbl_valor_da_composição.Size = New System.Drawing.Size(31, 15)
        Me.lbl_valor_da_composição.TabIndex = 24
        Me.lbl_valor_da_composição.Text = "0,00"
        Me.lbl_valor_da_composição.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Silver
        Me.Label58.Location = New System.Drawing.Point(343, 164)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(88, 15)
        Me.Label58.TabIndex = 50
        Me.Label58.Text = "Exemplo: pizza"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Silver
        Me.Label57.Location = New System.Drawing.Point(345, 133)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(119, 15)
        Me.Label57.TabIndex = 49
        Me.Label57.Text = "Exemplo: meia pizza"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label50.Location = New System.Drawing.Point(19, 164)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(244, 15)
        Me.Label50.TabIndex = 48
        Me.Label50.Text = "Considerar maior preço no fracionamento?"
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.SteelBlue
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(228, 9)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(27, 25)
        Me.Button5.TabIndex = 35
        Me.Button5.Text = ">"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.SteelBlue
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(101, 9)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(27, 25)
        Me.Button4.TabIndex = 34
        Me.Button4.Text = "<"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(62, 134)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(202, 15)
        Me.Label32.TabIndex = 31
        Me.Label32.Text = "Este produto aceita fracionamento?"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.txt_quantidade_estoque)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(348, 193)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(351, 101)
        Me.Panel2.TabIndex = 16
        '
        'txt_quantidade_estoque
        '
        Me.txt_quantidade_estoque.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_quantidade_estoque.Enabled = False
        Me.txt_quantidade_estoque.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_quantidade_estoque.Location = New System.Drawing.Point(224, 7)
        Me.txt_quantidade_estoque.MaxLength = 10
        Me.txt_quantidade_estoque.Name = "txt_quantidade_estoque"
        Me.txt_quantidade_estoque.Size = New System.Drawing.Size(92, 21)
        Me.txt_quantidade_estoque.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(79, 9)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(140, 15)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Quantidade em estoque"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TabControl2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(700, 434)
        Me.TabPage1.TabIndex = 2
        Me.TabPage1.Text = "Impostos"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.tbl_impostos)
        Me.TabControl2.Controls.Add(Me.TabPage7)
        Me.TabControl2.Controls.Add(Me.TabPage6)
        Me.TabControl2.Controls.Add(Me.TabPage8)
        Me.TabControl2.Location = New System.Drawing.Point(16, 19)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(669, 377)
        Me.TabControl2.TabIndex = 41
        '
        'tbl_impostos
        '
        Me.tbl_impostos.Controls.Add(Me.txt_perc_red_icms)
        Me.tbl_impostos.Controls.Add(Me.Label62)
        Me.tbl_impostos.Controls.Add(Me.txt_perc_iva)
        Me.tbl_impostos.Controls.Add(Me.Label61)
        Me.tbl_impostos.Controls.Add(Me.Button9)
        Me.tbl_impostos.Controls.Add(Me.Label34)
        Me.tbl_impostos.Controls.Add(Me.Button8)
        Me.tbl_impostos.Controls.Add(Me.txt_id_sit_icms)
        Me.tbl_impostos.Controls.Add(Me.Label45)
        Me.tbl_impostos.Controls.Add(Me.Label21)
        Me.tbl_impostos.Controls.Add(Me.txt_cest)
        Me.tbl_impostos.Controls.Add(Me.cmb_desc_sit_icms)
        Me.tbl_impostos.Controls.Add(Me.Label22)
        Me.tbl_impostos.Controls.Add(Me.cmb_imprimir_no_cupom_fiscal)
        Me.tbl_impostos.Controls.Add(Me.txt_ncm)
        Me.tbl_impostos.Controls.Add(Me.txt_letra_aliquota)
        Me.tbl_impostos.Controls.Add(Me.txt_id_ST)
        Me.tbl_impostos.Controls.Add(Me.Label4)
        Me.tbl_impostos.Controls.Add(Me.cmb_desc_cfop)
        Me.tbl_impostos.Controls.Add(Me.txt_aliq_icms)
        Me.tbl_impostos.Controls.Add(Me.cmb_desc_ST)
        Me.tbl_impostos.Controls.Add(Me.Label20)
        Me.tbl_impostos.Controls.Add(Me.txt_id_cfop)
        Me.tbl_impostos.Controls.Add(Me.Label23)
        Me.tbl_impostos.Location = New System.Drawing.Point(4, 24)
        Me.tbl_impostos.Name = "tbl_impostos"
        Me.tbl_impostos.Padding = New System.Windows.Forms.Padding(3)
        Me.tbl_impostos.Size = New System.Drawing.Size(661, 349)
        Me.tbl_impostos.TabIndex = 0
        Me.tbl_impostos.Text = "ICMS"
        Me.tbl_impostos.UseVisualStyleBackColor = True
        '
        'txt_perc_red_icms
        '
        Me.txt_perc_red_icms.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_perc_red_icms.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_perc_red_icms.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_perc_red_icms.Location = New System.Drawing.Point(87, 238)
        Me.txt_perc_red_icms.Name = "txt_perc_red_icms"
        Me.txt_perc_red_icms.Size = New System.Drawing.Size(69, 21)
        Me.txt_perc_red_icms.TabIndex = 50
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label62.Location = New System.Drawing.Point(7, 241)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(76, 15)
        Me.Label62.TabIndex = 49
        Me.Label62.Text = "% Red ICMS"
        '
        'txt_perc_iva
        '
        Me.txt_perc_iva.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_perc_iva.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_perc_iva.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_perc_iva.Location = New System.Drawing.Point(87, 207)
        Me.txt_perc_iva.Name = "txt_perc_iva"
        Me.txt_perc_iva.Size = New System.Drawing.Size(69, 21)
        Me.txt_perc_iva.TabIndex = 48
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label61.Location = New System.Drawing.Point(47, 210)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(37, 15)
        Me.Label61.TabIndex = 47
        Me.Label61.Text = "% IVA"
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Button9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.ForeColor = System.Drawing.Color.White
        Me.Button9.Location = New System.Drawing.Point(270, 47)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(82, 26)
        Me.Button9.TabIndex = 46
        Me.Button9.Text = "Pesquisar"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(23, 20)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(222, 15)
        Me.Label34.TabIndex = 41
        Me.Label34.Text = "Imprimir este produto no cupom fiscal?"
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Button8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ForeColor = System.Drawing.Color.White
        Me.Button8.Location = New System.Drawing.Point(191, 47)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(75, 26)
        Me.Button8.TabIndex = 45
        Me.Button8.Text = "Novo"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'txt_id_sit_icms
        '
        Me.txt_id_sit_icms.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_sit_icms.Enabled = False
        Me.txt_id_sit_icms.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_sit_icms.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_id_sit_icms.Location = New System.Drawing.Point(87, 113)
        Me.txt_id_sit_icms.Name = "txt_id_sit_icms"
        Me.txt_id_sit_icms.Size = New System.Drawing.Size(69, 21)
        Me.txt_id_sit_icms.TabIndex = 33
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label45.Location = New System.Drawing.Point(45, 271)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(39, 15)
        Me.Label45.TabIndex = 44
        Me.Label45.Text = "CEST"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(31, 116)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(53, 15)
        Me.Label21.TabIndex = 32
        Me.Label21.Text = "Sit.ICMS"
        '
        'cmb_desc_sit_icms
        '
        Me.cmb_desc_sit_icms.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_desc_sit_icms.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmb_desc_sit_icms.FormattingEnabled = True
        Me.cmb_desc_sit_icms.Location = New System.Drawing.Point(163, 113)
        Me.cmb_desc_sit_icms.Name = "cmb_desc_sit_icms"
        Me.cmb_desc_sit_icms.Size = New System.Drawing.Size(451, 23)
        Me.cmb_desc_sit_icms.TabIndex = 34
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(36, 149)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(48, 15)
        Me.Label22.TabIndex = 35
        Me.Label22.Text = "Sit.Trib."
        '
        'cmb_imprimir_no_cupom_fiscal
        '
        Me.cmb_imprimir_no_cupom_fiscal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_imprimir_no_cupom_fiscal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmb_imprimir_no_cupom_fiscal.FormattingEnabled = True
        Me.cmb_imprimir_no_cupom_fiscal.Items.AddRange(New Object() {"Sim", "Nao"})
        Me.cmb_imprimir_no_cupom_fiscal.Location = New System.Drawing.Point(249, 17)
        Me.cmb_imprimir_no_cupom_fiscal.Name = "cmb_imprimir_no_cupom_fiscal"
        Me.cmb_imprimir_no_cupom_fiscal.Size = New System.Drawing.Size(81, 23)
        Me.cmb_imprimir_no_cupom_fiscal.TabIndex = 42
        '
        'txt_letra_aliquota
        '
        Me.txt_letra_aliquota.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_letra_aliquota.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_letra_aliquota.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_letra_aliquota.Location = New System.Drawing.Point(162, 177)
        Me.txt_letra_aliquota.Name = "txt_letra_aliquota"
        Me.txt_letra_aliquota.Size = New System.Drawing.Size(100, 21)
        Me.txt_letra_aliquota.TabIndex = 40
        '
        'txt_id_ST
        '
        Me.txt_id_ST.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_ST.Enabled = False
        Me.txt_id_ST.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_ST.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_id_ST.Location = New System.Drawing.Point(87, 146)
        Me.txt_id_ST.Name = "txt_id_ST"
        Me.txt_id_ST.Size = New System.Drawing.Size(69, 21)
        Me.txt_id_ST.TabIndex = 36
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(50, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 15)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "NCM"
        '
        'cmb_desc_cfop
        '
        Me.cmb_desc_cfop.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_desc_cfop.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmb_desc_cfop.FormattingEnabled = True
        Me.cmb_desc_cfop.Location = New System.Drawing.Point(162, 81)
        Me.cmb_desc_cfop.Name = "cmb_desc_cfop"
        Me.cmb_desc_cfop.Size = New System.Drawing.Size(452, 23)
        Me.cmb_desc_cfop.TabIndex = 28
        '
        'txt_aliq_icms
        '
        Me.txt_aliq_icms.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_aliq_icms.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_aliq_icms.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_aliq_icms.Location = New System.Drawing.Point(87, 177)
        Me.txt_aliq_icms.Name = "txt_aliq_icms"
        Me.txt_aliq_icms.Size = New System.Drawing.Size(69, 21)
        Me.txt_aliq_icms.TabIndex = 39
        '
        'cmb_desc_ST
        '
        Me.cmb_desc_ST.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_desc_ST.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmb_desc_ST.FormattingEnabled = True
        Me.cmb_desc_ST.Location = New System.Drawing.Point(162, 145)
        Me.cmb_desc_ST.Name = "cmb_desc_ST"
        Me.cmb_desc_ST.Size = New System.Drawing.Size(452, 23)
        Me.cmb_desc_ST.TabIndex = 37
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(44, 84)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(40, 15)
        Me.Label20.TabIndex = 27
        Me.Label20.Text = "CFOP"
        '
        'txt_id_cfop
        '
        Me.txt_id_cfop.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_cfop.Enabled = False
        Me.txt_id_cfop.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_cfop.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_id_cfop.Location = New System.Drawing.Point(87, 81)
        Me.txt_id_cfop.MaxLength = 4
        Me.txt_id_cfop.Name = "txt_id_cfop"
        Me.txt_id_cfop.Size = New System.Drawing.Size(69, 21)
        Me.txt_id_cfop.TabIndex = 26
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(31, 180)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(53, 15)
        Me.Label23.TabIndex = 38
        Me.Label23.Text = " % ICMS"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.txt_classificacao_fiscal)
        Me.TabPage7.Controls.Add(Me.Label63)
        Me.TabPage7.Controls.Add(Me.txt_perc_ipi)
        Me.TabPage7.Controls.Add(Me.Label64)
        Me.TabPage7.Controls.Add(Me.Label65)
        Me.TabPage7.Controls.Add(Me.txt_id_ipi)
        Me.TabPage7.Controls.Add(Me.txt_classe_enquadramento)
        Me.TabPage7.Controls.Add(Me.cmb_desc_ipi)
        Me.TabPage7.Controls.Add(Me.Label66)
        Me.TabPage7.Location = New System.Drawing.Point(4, 24)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(661, 349)
        Me.TabPage7.TabIndex = 1
        Me.TabPage7.Text = "IPI"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'txt_classificacao_fiscal
        '
        Me.txt_classificacao_fiscal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_classificacao_fiscal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_classificacao_fiscal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_classificacao_fiscal.Location = New System.Drawing.Point(99, 122)
        Me.txt_classificacao_fiscal.Name = "txt_classificacao_fiscal"
        Me.txt_classificacao_fiscal.Size = New System.Drawing.Size(69, 21)
        Me.txt_classificacao_fiscal.TabIndex = 59
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label63.Location = New System.Drawing.Point(16, 125)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(81, 15)
        Me.Label63.TabIndex = 58
        Me.Label63.Text = "Classif. fiscal"
        '
        'txt_perc_ipi
        '
        Me.txt_perc_ipi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_perc_ipi.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_perc_ipi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_perc_ipi.Location = New System.Drawing.Point(99, 91)
        Me.txt_perc_ipi.Name = "txt_perc_ipi"
        Me.txt_perc_ipi.Size = New System.Drawing.Size(69, 21)
        Me.txt_perc_ipi.TabIndex = 57
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label64.Location = New System.Drawing.Point(59, 94)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(35, 15)
        Me.Label64.TabIndex = 56
        Me.Label64.Text = "% IPI"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label65.Location = New System.Drawing.Point(75, 33)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(21, 15)
        Me.Label65.TabIndex = 51
        Me.Label65.Text = "IPI"
        '
        'txt_id_ipi
        '
        Me.txt_id_ipi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_ipi.Enabled = False
        Me.txt_id_ipi.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_ipi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_id_ipi.Location = New System.Drawing.Point(99, 30)
        Me.txt_id_ipi.Name = "txt_id_ipi"
        Me.txt_id_ipi.Size = New System.Drawing.Size(69, 21)
        Me.txt_id_ipi.TabIndex = 52
        '
        'txt_classe_enquadramento
        '
        Me.txt_classe_enquadramento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_classe_enquadramento.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_classe_enquadramento.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_classe_enquadramento.Location = New System.Drawing.Point(99, 61)
        Me.txt_classe_enquadramento.MaxLength = 3
        Me.txt_classe_enquadramento.Name = "txt_classe_enquadramento"
        Me.txt_classe_enquadramento.Size = New System.Drawing.Size(69, 21)
        Me.txt_classe_enquadramento.TabIndex = 55
        '
        'cmb_desc_ipi
        '
        Me.cmb_desc_ipi.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_desc_ipi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmb_desc_ipi.FormattingEnabled = True
        Me.cmb_desc_ipi.Location = New System.Drawing.Point(176, 30)
        Me.cmb_desc_ipi.Name = "cmb_desc_ipi"
        Me.cmb_desc_ipi.Size = New System.Drawing.Size(452, 23)
        Me.cmb_desc_ipi.TabIndex = 53
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label66.Location = New System.Drawing.Point(2, 63)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(96, 15)
        Me.Label66.TabIndex = 54
        Me.Label66.Text = "Classe  Enquad"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Label69)
        Me.TabPage6.Controls.Add(Me.txt_id_pis)
        Me.TabPage6.Controls.Add(Me.txt_perc_pis)
        Me.TabPage6.Controls.Add(Me.cmb_desc_pis)
        Me.TabPage6.Controls.Add(Me.Label70)
        Me.TabPage6.Location = New System.Drawing.Point(4, 24)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(661, 349)
        Me.TabPage6.TabIndex = 2
        Me.TabPage6.Text = "PIS"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label69.Location = New System.Drawing.Point(71, 33)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(26, 15)
        Me.Label69.TabIndex = 51
        Me.Label69.Text = "PIS"
        '
        'txt_id_pis
        '
        Me.txt_id_pis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_pis.Enabled = False
        Me.txt_id_pis.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_pis.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_id_pis.Location = New System.Drawing.Point(99, 30)
        Me.txt_id_pis.Name = "txt_id_pis"
        Me.txt_id_pis.Size = New System.Drawing.Size(69, 21)
        Me.txt_id_pis.TabIndex = 52
        '
        'txt_perc_pis
        '
        Me.txt_perc_pis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_perc_pis.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_perc_pis.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_perc_pis.Location = New System.Drawing.Point(99, 61)
        Me.txt_perc_pis.Name = "txt_perc_pis"
        Me.txt_perc_pis.Size = New System.Drawing.Size(69, 21)
        Me.txt_perc_pis.TabIndex = 55
        '
        'cmb_desc_pis
        '
        Me.cmb_desc_pis.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_desc_pis.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmb_desc_pis.FormattingEnabled = True
        Me.cmb_desc_pis.Location = New System.Drawing.Point(174, 29)
        Me.cmb_desc_pis.Name = "cmb_desc_pis"
        Me.cmb_desc_pis.Size = New System.Drawing.Size(452, 23)
        Me.cmb_desc_pis.TabIndex = 53
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label70.Location = New System.Drawing.Point(53, 64)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(43, 15)
        Me.Label70.TabIndex = 54
        Me.Label70.Text = " % PIS"
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.Label73)
        Me.TabPage8.Controls.Add(Me.txt_id_cofins)
        Me.TabPage8.Controls.Add(Me.txt_perc_cofins)
        Me.TabPage8.Controls.Add(Me.cmb_desc_cofins)
        Me.TabPage8.Controls.Add(Me.Label74)
        Me.TabPage8.Location = New System.Drawing.Point(4, 24)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(661, 349)
        Me.TabPage8.TabIndex = 3
        Me.TabPage8.Text = "COFINS"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label73.Location = New System.Drawing.Point(45, 33)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(52, 15)
        Me.Label73.TabIndex = 51
        Me.Label73.Text = "COFINS"
        '
        'txt_id_cofins
        '
        Me.txt_id_cofins.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_cofins.Enabled = False
        Me.txt_id_cofins.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_cofins.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_id_cofins.Location = New System.Drawing.Point(99, 30)
        Me.txt_id_cofins.Name = "txt_id_cofins"
        Me.txt_id_cofins.Size = New System.Drawing.Size(69, 21)
        Me.txt_id_cofins.TabIndex = 52
        '
        'txt_perc_cofins
        '
        Me.txt_perc_cofins.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_perc_cofins.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_perc_cofins.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_perc_cofins.Location = New System.Drawing.Point(99, 61)
        Me.txt_perc_cofins.Name = "txt_perc_cofins"
        Me.txt_perc_cofins.Size = New System.Drawing.Size(69, 21)
        Me.txt_perc_cofins.TabIndex = 55
        '
        'cmb_desc_cofins
        '
        Me.cmb_desc_cofins.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_desc_cofins.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmb_desc_cofins.FormattingEnabled = True
        Me.cmb_desc_cofins.Location = New System.Drawing.Point(174, 29)
        Me.cmb_desc_cofins.Name = "cmb_desc_cofins"
        Me.cmb_desc_cofins.Size = New System.Drawing.Size(452, 23)
        Me.cmb_desc_cofins.TabIndex = 53
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label74.Location = New System.Drawing.Point(28, 64)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(69, 15)
        Me.Label74.TabIndex = 54
        Me.Label74.Text = " % COFINS"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.txt_tempo_de_preparo)
        Me.TabPage3.Controls.Add(Me.Label68)
        Me.TabPage3.Controls.Add(Me.Panel5)
        Me.TabPage3.Controls.Add(Me.txt_valor_ultima_compra)
        Me.TabPage3.Controls.Add(Me.Label40)
        Me.TabPage3.Controls.Add(Me.txt_ultima_quantidade_comprada)
        Me.TabPage3.Controls.Add(Me.Label15)
        Me.TabPage3.Controls.Add(Me.txt_ultimo_fornecedor)
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.txt_cod_opcao)
        Me.TabPage3.Controls.Add(Me.Label44)
        Me.TabPage3.Controls.Add(Me.txt_fornecedor)
        Me.TabPage3.Controls.Add(Me.cmb_fornecedor)
        Me.TabPage3.Controls.Add(Me.Label33)
        Me.TabPage3.Controls.Add(Me.txt_imprimir_complemento)
        Me.TabPage3.Controls.Add(Me.Label31)
        Me.TabPage3.Controls.Add(Me.cmb_carregar_opcao_automatico)
        Me.TabPage3.Controls.Add(Me.Label30)
        Me.TabPage3.Controls.Add(Me.cmb_impressora_produto_imprimir_2)
        Me.TabPage3.Controls.Add(Me.cmb_impressora_produto_imprimir_1)
        Me.TabPage3.Controls.Add(Me.txt_produto_imprimir_2)
        Me.TabPage3.Controls.Add(Me.txt_produto_imprimir_1)
        Me.TabPage3.Controls.Add(Me.Label28)
        Me.TabPage3.Controls.Add(Me.Label27)
        Me.TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(700, 434)
        Me.TabPage3.TabIndex = 3
        Me.TabPage3.Text = "Informações Diversas"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'txt_tempo_de_preparo
        '
        Me.txt_tempo_de_preparo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_tempo_de_preparo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_tempo_de_preparo.Location = New System.Drawing.Point(171, 259)
        Me.txt_tempo_de_preparo.Name = "txt_tempo_de_preparo"
        Me.txt_tempo_de_preparo.Size = New System.Drawing.Size(100, 21)
        Me.txt_tempo_de_preparo.TabIndex = 42
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label68.Location = New System.Drawing.Point(60, 262)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(108, 15)
        Me.Label68.TabIndex = 41
        Me.Label68.Text = "Tempo de preparo"
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.txt_prazo_validade)
        Me.Panel5.Controls.Add(Me.txt_valor_comodato)
        Me.Panel5.Controls.Add(Me.Label29)
        Me.Panel5.Controls.Add(Me.Label26)
        Me.Panel5.Controls.Add(Me.cmb_produto_comodato)
        Me.Panel5.Controls.Add(Me.Label25)
        Me.Panel5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel5.Location = New System.Drawing.Point(15, 305)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(673, 40)
        Me.Panel5.TabIndex = 40
        Me.Panel5.Visible = False
        '
        'txt_prazo_validade
        '
        Me.txt_prazo_validade.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_prazo_validade.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_prazo_validade.Location = New System.Drawing.Point(586, 8)
        Me.txt_prazo_validade.MaxLength = 3
        Me.txt_prazo_validade.Name = "txt_prazo_validade"
        Me.txt_prazo_validade.Size = New System.Drawing.Size(78, 21)
        Me.txt_prazo_validade.TabIndex = 42
        '
        'txt_valor_comodato
        '
        Me.txt_valor_comodato.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_comodato.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_comodato.Location = New System.Drawing.Point(370, 9)
        Me.txt_valor_comodato.Name = "txt_valor_comodato"
        Me.txt_valor_comodato.Size = New System.Drawing.Size(100, 21)
        Me.txt_valor_comodato.TabIndex = 3
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(477, 11)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(104, 15)
        Me.Label29.TabIndex = 41
        Me.Label29.Text = "Prazo de validade"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(257, 12)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(109, 15)
        Me.Label26.TabIndex = 2
        Me.Label26.Text = "Valor do comodato"
        '
        'cmb_produto_comodato
        '
        Me.cmb_produto_comodato.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_produto_comodato.FormattingEnabled = True
        Me.cmb_produto_comodato.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_produto_comodato.Location = New System.Drawing.Point(155, 8)
        Me.cmb_produto_comodato.Name = "cmb_produto_comodato"
        Me.cmb_produto_comodato.Size = New System.Drawing.Size(79, 23)
        Me.cmb_produto_comodato.TabIndex = 1
        Me.cmb_produto_comodato.Text = "Nao"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(86, 12)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(65, 15)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "Comodato"
        '
        'txt_valor_ultima_compra
        '
        Me.txt_valor_ultima_compra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_ultima_compra.Enabled = False
        Me.txt_valor_ultima_compra.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_ultima_compra.Location = New System.Drawing.Point(417, 45)
        Me.txt_valor_ultima_compra.MaxLength = 10
        Me.txt_valor_ultima_compra.Name = "txt_valor_ultima_compra"
        Me.txt_valor_ultima_compra.Size = New System.Drawing.Size(78, 21)
        Me.txt_valor_ultima_compra.TabIndex = 39
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label40.Location = New System.Drawing.Point(276, 48)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(138, 15)
        Me.Label40.TabIndex = 38
        Me.Label40.Text = "Valor da Ultima Compra"
        '
        'txt_ultima_quantidade_comprada
        '
        Me.txt_ultima_quantidade_comprada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_ultima_quantidade_comprada.Enabled = False
        Me.txt_ultima_quantidade_comprada.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ultima_quantidade_comprada.Location = New System.Drawing.Point(171, 44)
        Me.txt_ultima_quantidade_comprada.MaxLength = 10
        Me.txt_ultima_quantidade_comprada.Name = "txt_ultima_quantidade_comprada"
        Me.txt_ultima_quantidade_comprada.Size = New System.Drawing.Size(78, 21)
        Me.txt_ultima_quantidade_comprada.TabIndex = 37
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(31, 47)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(137, 15)
        Me.Label15.TabIndex = 36
        Me.Label15.Text = "Ultima Qtde. Comprada"
        '
        'txt_ultimo_fornecedor
        '
        Me.txt_ultimo_fornecedor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_ultimo_fornecedor.Enabled = False
        Me.txt_ultimo_fornecedor.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ultimo_fornecedor.Location = New System.Drawing.Point(171, 15)
        Me.txt_ultimo_fornecedor.MaxLength = 56
        Me.txt_ultimo_fornecedor.Name = "txt_ultimo_fornecedor"
        Me.txt_ultimo_fornecedor.Size = New System.Drawing.Size(515, 21)
        Me.txt_ultimo_fornecedor.TabIndex = 35
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(58, 18)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(109, 15)
        Me.Label14.TabIndex = 34
        Me.Label14.Text = "Ultimo Fornecedor"
        '
        'txt_cod_opcao
        '
        Me.txt_cod_opcao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cod_opcao.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cod_opcao.Location = New System.Drawing.Point(171, 228)
        Me.txt_cod_opcao.Name = "txt_cod_opcao"
        Me.txt_cod_opcao.Size = New System.Drawing.Size(100, 21)
        Me.txt_cod_opcao.TabIndex = 14
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label44.Location = New System.Drawing.Point(97, 231)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(69, 15)
        Me.Label44.TabIndex = 13
        Me.Label44.Text = "Cód Opção"
        '
        'txt_fornecedor
        '
        Me.txt_fornecedor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_fornecedor.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_fornecedor.Location = New System.Drawing.Point(171, 197)
        Me.txt_fornecedor.Name = "txt_fornecedor"
        Me.txt_fornecedor.Size = New System.Drawing.Size(100, 21)
        Me.txt_fornecedor.TabIndex = 12
        '
        'cmb_fornecedor
        '
        Me.cmb_fornecedor.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_fornecedor.FormattingEnabled = True
        Me.cmb_fornecedor.Location = New System.Drawing.Point(277, 197)
        Me.cmb_fornecedor.Name = "cmb_fornecedor"
        Me.cmb_fornecedor.Size = New System.Drawing.Size(409, 23)
        Me.cmb_fornecedor.TabIndex = 11
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(97, 200)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(70, 15)
        Me.Label33.TabIndex = 10
        Me.Label33.Text = "Fornecedor"
        '
        'txt_imprimir_complemento
        '
        Me.txt_imprimir_complemento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_imprimir_complemento.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_imprimir_complemento.Location = New System.Drawing.Point(171, 166)
        Me.txt_imprimir_complemento.MaxLength = 30
        Me.txt_imprimir_complemento.Name = "txt_imprimir_complemento"
        Me.txt_imprimir_complemento.Size = New System.Drawing.Size(515, 21)
        Me.txt_imprimir_complemento.TabIndex = 9
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(57, 169)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(110, 15)
        Me.Label31.TabIndex = 8
        Me.Label31.Text = "Imp Complemento"
        '
        'cmb_carregar_opcao_automatico
        '
        Me.cmb_carregar_opcao_automatico.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_carregar_opcao_automatico.FormattingEnabled = True
        Me.cmb_carregar_opcao_automatico.Items.AddRange(New Object() {"Não", "Sim"})
        Me.cmb_carregar_opcao_automatico.Location = New System.Drawing.Point(171, 134)
        Me.cmb_carregar_opcao_automatico.Name = "cmb_carregar_opcao_automatico"
        Me.cmb_carregar_opcao_automatico.Size = New System.Drawing.Size(138, 23)
        Me.cmb_carregar_opcao_automatico.TabIndex = 7
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(61, 138)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(106, 15)
        Me.Label30.TabIndex = 6
        Me.Label30.Text = "Opção Automatico"
        '
        'cmb_impressora_produto_imprimir_2
        '
        Me.cmb_impressora_produto_imprimir_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_impressora_produto_imprimir_2.FormattingEnabled = True
        Me.cmb_impressora_produto_imprimir_2.Items.AddRange(New Object() {"BAR1", "BAR2", "BAR3", "BAR4", "COZ1", "COZ2", "COZ3", "COZ4", "LPT1", "LPT2", "LPT3", "LPT4"})
        Me.cmb_impressora_produto_imprimir_2.Location = New System.Drawing.Point(604, 103)
        Me.cmb_impressora_produto_imprimir_2.Name = "cmb_impressora_produto_imprimir_2"
        Me.cmb_impressora_produto_imprimir_2.Size = New System.Drawing.Size(83, 23)
        Me.cmb_impressora_produto_imprimir_2.TabIndex = 5
        '
        'cmb_impressora_produto_imprimir_1
        '
        Me.cmb_impressora_produto_imprimir_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_impressora_produto_imprimir_1.FormattingEnabled = True
        Me.cmb_impressora_produto_imprimir_1.Items.AddRange(New Object() {"BAR1", "BAR2", "BAR3", "BAR4", "COZ1", "COZ2", "COZ3", "COZ4", "LPT1", "LPT2", "LPT3", "LPT4"})
        Me.cmb_impressora_produto_imprimir_1.Location = New System.Drawing.Point(603, 73)
        Me.cmb_impressora_produto_imprimir_1.Name = "cmb_impressora_produto_imprimir_1"
        Me.cmb_impressora_produto_imprimir_1.Size = New System.Drawing.Size(83, 23)
        Me.cmb_impressora_produto_imprimir_1.TabIndex = 4
        '
        'txt_produto_imprimir_2
        '
        Me.txt_produto_imprimir_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_produto_imprimir_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_produto_imprimir_2.Location = New System.Drawing.Point(171, 104)
        Me.txt_produto_imprimir_2.MaxLength = 30
        Me.txt_produto_imprimir_2.Name = "txt_produto_imprimir_2"
        Me.txt_produto_imprimir_2.Size = New System.Drawing.Size(426, 21)
        Me.txt_produto_imprimir_2.TabIndex = 3
        '
        'txt_produto_imprimir_1
        '
        Me.txt_produto_imprimir_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_produto_imprimir_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_produto_imprimir_1.Location = New System.Drawing.Point(171, 74)
        Me.txt_produto_imprimir_1.MaxLength = 30
        Me.txt_produto_imprimir_1.Name = "txt_produto_imprimir_1"
        Me.txt_produto_imprimir_1.Size = New System.Drawing.Size(426, 21)
        Me.txt_produto_imprimir_1.TabIndex = 2
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(60, 107)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(107, 15)
        Me.Label28.TabIndex = 1
        Me.Label28.Text = "Imprimir este item"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(60, 77)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(107, 15)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "Imprimir este item"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Button14)
        Me.TabPage4.Controls.Add(Me.lbl_total)
        Me.TabPage4.Controls.Add(Me.Label39)
        Me.TabPage4.Controls.Add(Me.txt_valor_total)
        Me.TabPage4.Controls.Add(Me.Label38)
        Me.TabPage4.Controls.Add(Me.txt_valor_unitario)
        Me.TabPage4.Controls.Add(Me.Label37)
        Me.TabPage4.Controls.Add(Me.dbg_produto_composicao)
        Me.TabPage4.Controls.Add(Me.txt_quantidade)
        Me.TabPage4.Controls.Add(Me.Label35)
        Me.TabPage4.Controls.Add(Me.cmb_produto_composicao)
        Me.TabPage4.Controls.Add(Me.txt_id_produto_composicao)
        Me.TabPage4.Controls.Add(Me.Label36)
        Me.TabPage4.Controls.Add(Me.Button1)
        Me.TabPage4.Controls.Add(Me.Button2)
        Me.TabPage4.Controls.Add(Me.Button3)
        Me.TabPage4.Location = New System.Drawing.Point(4, 24)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(700, 434)
        Me.TabPage4.TabIndex = 4
        Me.TabPage4.Text = "Composição do Produto"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button14.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.ForeColor = System.Drawing.Color.White
        Me.Button14.Image = My.Resources.Resources.bt_gerar1
        Me.Button14.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button14.Location = New System.Drawing.Point(418, 367)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(138, 50)
        Me.Button14.TabIndex = 37
        Me.Button14.Text = "Compor " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "em lote"
        Me.Button14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button14.UseVisualStyleBackColor = False
        '
        'lbl_total
        '
        Me.lbl_total.Font = New System.Drawing.Font("Arial Rounded MT Bold", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_total.Location = New System.Drawing.Point(589, 330)
        Me.lbl_total.Name = "lbl_total"
        Me.lbl_total.Size = New System.Drawing.Size(99, 24)
        Me.lbl_total.TabIndex = 36
        Me.lbl_total.Text = "0,00"
        Me.lbl_total.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(473, 338)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(78, 15)
        Me.Label39.TabIndex = 35
        Me.Label39.Text = "Valor Total"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label38.Location = New System.Drawing.Point(496, 44)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(62, 15)
        Me.Label38.TabIndex = 33
        Me.Label38.Text = "=  Vlr.Total"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(292, 44)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(82, 15)
        Me.Label37.TabIndex = 31
        Me.Label37.Text = " X  Vlr.Unitario"
        '
        'dbg_produto_composicao
        '
        Me.dbg_produto_composicao.BackgroundColor = System.Drawing.Color.White
        Me.dbg_produto_composicao.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_produto_composicao.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ProdPrincipal, Me.ProdComp, Me.DescricaoProduto, Me.Quant, Me.VlrUnit, Me.VlrTotal})
        Me.dbg_produto_composicao.Location = New System.Drawing.Point(8, 70)
        Me.dbg_produto_composicao.Name = "dbg_produto_composicao"
        Me.dbg_produto_composicao.RowHeadersVisible = False
        Me.dbg_produto_composicao.Size = New System.Drawing.Size(681, 248)
        Me.dbg_produto_composicao.TabIndex = 14
        '
        'ProdPrincipal
        '
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        Me.ProdPrincipal.DefaultCellStyle = DataGridViewCellStyle1
        Me.ProdPrincipal.HeaderText = "Prod.Principal"
        Me.ProdPrincipal.Name = "ProdPrincipal"
        Me.ProdPrincipal.Visible = False
        '
        'ProdComp
        '
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        Me.ProdComp.DefaultCellStyle = DataGridViewCellStyle2
        Me.ProdComp.HeaderText = "Id.Produto"
        Me.ProdComp.Name = "ProdComp"
        '
        'DescricaoProduto
        '
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        Me.DescricaoProduto.DefaultCellStyle = DataGridViewCellStyle3
        Me.DescricaoProduto.HeaderText = "Descrição do Produto"
        Me.DescricaoProduto.Name = "DescricaoProduto"
        Me.DescricaoProduto.Width = 350
        '
        'Quant
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        Me.Quant.DefaultCellStyle = DataGridViewCellStyle4
        Me.Quant.HeaderText = "Quant"
        Me.Quant.Name = "Quant"
        Me.Quant.Width = 75
        '
        'VlrUnit
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VlrUnit.DefaultCellStyle = DataGridViewCellStyle5
        Me.VlrUnit.HeaderText = "Vlr.Unit."
        Me.VlrUnit.Name = "VlrUnit"
        Me.VlrUnit.Width = 75
        '
        'VlrTotal
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VlrTotal.DefaultCellStyle = DataGridViewCellStyle6
        Me.VlrTotal.HeaderText = "Vlr.Total"
        Me.VlrTotal.Name = "VlrTotal"
        Me.VlrTotal.Width = 75
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(102, 43)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(71, 15)
        Me.Label35.TabIndex = 12
        Me.Label35.Text = "Quantidade"
        '
        'txt_id_produto_composicao
        '
        Me.txt_id_produto_composicao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_produto_composicao.Enabled = False
        Me.txt_id_produto_composicao.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_produto_composicao.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_id_produto_composicao.Location = New System.Drawing.Point(176, 11)
        Me.txt_id_produto_composicao.Name = "txt_id_produto_composicao"
        Me.txt_id_produto_composicao.Size = New System.Drawing.Size(101, 21)
        Me.txt_id_produto_composicao.TabIndex = 10
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(24, 14)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(149, 15)
        Me.Label36.TabIndex = 9
        Me.Label36.Text = "Produto para composição"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Image = My.Resources.Resources.bt_salvar2
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(140, 367)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(138, 50)
        Me.Button1.TabIndex = 28
        Me.Button1.Text = "Salvar"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Image = My.Resources.Resources.bt_excluir1
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(279, 367)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(138, 50)
        Me.Button2.TabIndex = 30
        Me.Button2.Text = "Excluir"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button3.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Image = My.Resources.Resources.bt_limpar2
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(555, 367)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(138, 50)
        Me.Button3.TabIndex = 29
        Me.Button3.Text = "Limpar"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.UseVisualStyleBackColor = False
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.chk_possui_adicionais)
        Me.TabPage5.Controls.Add(Me.Label60)
        Me.TabPage5.Controls.Add(Me.dbg_categorias)
        Me.TabPage5.Controls.Add(Me.Button12)
        Me.TabPage5.Controls.Add(Me.Button13)
        Me.TabPage5.Controls.Add(Me.Panel9)
        Me.TabPage5.Controls.Add(Me.Panel7)
        Me.TabPage5.Controls.Add(Me.Panel8)
        Me.TabPage5.Location = New System.Drawing.Point(4, 24)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(700, 434)
        Me.TabPage5.TabIndex = 5
        Me.TabPage5.Text = "Welriza"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'chk_possui_adicionais
        '
        Me.chk_possui_adicionais.AutoSize = True
        Me.chk_possui_adicionais.BackColor = System.Drawing.Color.Chocolate
        Me.chk_possui_adicionais.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_possui_adicionais.ForeColor = System.Drawing.Color.White
        Me.chk_possui_adicionais.Location = New System.Drawing.Point(240, 233)
        Me.chk_possui_adicionais.Name = "chk_possui_adicionais"
        Me.chk_possui_adicionais.Size = New System.Drawing.Size(229, 18)
        Me.chk_possui_adicionais.TabIndex = 101
        Me.chk_possui_adicionais.Text = "Possui adicionais por CATEGORIA"
        Me.chk_possui_adicionais.UseVisualStyleBackColor = False
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.Chocolate
        Me.Label60.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.White
        Me.Label60.Location = New System.Drawing.Point(123, 228)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(432, 25)
        Me.Label60.TabIndex = 100
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dbg_categorias
        '
        Me.dbg_categorias.BackgroundColor = System.Drawing.Color.White
        Me.dbg_categorias.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_categorias.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Codigo_opcional, Me.Descricao_Categoria, Me.Quantidade_Gratuita})
        Me.dbg_categorias.Location = New System.Drawing.Point(122, 253)
        Me.dbg_categorias.Name = "dbg_categorias"
        Me.dbg_categorias.RowHeadersVisible = False
        Me.dbg_categorias.Size = New System.Drawing.Size(433, 161)
        Me.dbg_categorias.TabIndex = 99
        '
        'Codigo_opcional
        '
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Codigo_opcional.DefaultCellStyle = DataGridViewCellStyle7
        Me.Codigo_opcional.HeaderText = "Código"
        Me.Codigo_opcional.Name = "Codigo_opcional"
        Me.Codigo_opcional.ReadOnly = True
        Me.Codigo_opcional.Width = 65
        '
        'Descricao_Categoria
        '
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Descricao_Categoria.DefaultCellStyle = DataGridViewCellStyle8
        Me.Descricao_Categoria.HeaderText = "Descrição"
        Me.Descricao_Categoria.Name = "Descricao_Categoria"
        Me.Descricao_Categoria.ReadOnly = True
        Me.Descricao_Categoria.Width = 260
        '
        'Quantidade_Gratuita
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Quantidade_Gratuita.DefaultCellStyle = DataGridViewCellStyle9
        Me.Quantidade_Gratuita.HeaderText = "Quantos Adicionais"
        Me.Quantidade_Gratuita.Name = "Quantidade_Gratuita"
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.Chocolate
        Me.Button12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button12.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.ForeColor = System.Drawing.Color.White
        Me.Button12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button12.Location = New System.Drawing.Point(570, 227)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(125, 128)
        Me.Button12.TabIndex = 68
        Me.Button12.Text = "Subir preços atualizados para o komer"
        Me.Button12.UseVisualStyleBackColor = False
        Me.Button12.Visible = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.Chocolate
        Me.Button13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button13.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.ForeColor = System.Drawing.Color.White
        Me.Button13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button13.Location = New System.Drawing.Point(569, 361)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(127, 51)
        Me.Button13.TabIndex = 42
        Me.Button13.Text = "Produtos no " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Komer"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.White
        Me.Panel9.Controls.Add(Me.txt_valor_produto_link)
        Me.Panel9.Controls.Add(Me.Label59)
        Me.Panel9.Controls.Add(Me.pct_imagem)
        Me.Panel9.Controls.Add(Me.Panel10)
        Me.Panel9.Controls.Add(Me.txt_valor_promocao_welriza)
        Me.Panel9.Controls.Add(Me.Button7)
        Me.Panel9.Controls.Add(Me.txt_descricao_completa)
        Me.Panel9.Controls.Add(Me.Label51)
        Me.Panel9.Controls.Add(Me.Label24)
        Me.Panel9.Controls.Add(Me.cmb_venda_pausada_welriza)
        Me.Panel9.Controls.Add(Me.txt_caminho_imagem)
        Me.Panel9.Controls.Add(Me.Label46)
        Me.Panel9.Controls.Add(Me.txt_valor_produto_welriza)
        Me.Panel9.Controls.Add(Me.Label48)
        Me.Panel9.Controls.Add(Me.Label47)
        Me.Panel9.Controls.Add(Me.Label49)
        Me.Panel9.Location = New System.Drawing.Point(0, -1)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(699, 222)
        Me.Panel9.TabIndex = 67
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label59.Location = New System.Drawing.Point(263, 33)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(104, 14)
        Me.Label59.TabIndex = 49
        Me.Label59.Text = "Valor Venda Link"
        '
        'pct_imagem
        '
        Me.pct_imagem.Location = New System.Drawing.Point(486, 31)
        Me.pct_imagem.Name = "pct_imagem"
        Me.pct_imagem.Size = New System.Drawing.Size(201, 165)
        Me.pct_imagem.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pct_imagem.TabIndex = 36
        Me.pct_imagem.TabStop = False
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Chocolate
        Me.Panel10.Controls.Add(Me.chk_cadastrar_produto_welriza)
        Me.Panel10.Location = New System.Drawing.Point(3, -10)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(698, 36)
        Me.Panel10.TabIndex = 47
        '
        'chk_cadastrar_produto_welriza
        '
        Me.chk_cadastrar_produto_welriza.AutoSize = True
        Me.chk_cadastrar_produto_welriza.BackColor = System.Drawing.Color.Chocolate
        Me.chk_cadastrar_produto_welriza.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_cadastrar_produto_welriza.ForeColor = System.Drawing.Color.White
        Me.chk_cadastrar_produto_welriza.Location = New System.Drawing.Point(123, 13)
        Me.chk_cadastrar_produto_welriza.Name = "chk_cadastrar_produto_welriza"
        Me.chk_cadastrar_produto_welriza.Size = New System.Drawing.Size(511, 22)
        Me.chk_cadastrar_produto_welriza.TabIndex = 28
        Me.chk_cadastrar_produto_welriza.Text = "Para cadastrar o produto no APP Komer, marque esta opção"
        Me.chk_cadastrar_produto_welriza.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.White
        Me.Button7.Location = New System.Drawing.Point(438, 174)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(31, 23)
        Me.Button7.TabIndex = 34
        Me.Button7.Text = "..."
        Me.Button7.UseVisualStyleBackColor = False
        '
        'txt_descricao_completa
        '
        Me.txt_descricao_completa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_descricao_completa.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_descricao_completa.Location = New System.Drawing.Point(126, 119)
        Me.txt_descricao_completa.MaxLength = 500
        Me.txt_descricao_completa.Multiline = True
        Me.txt_descricao_completa.Name = "txt_descricao_completa"
        Me.txt_descricao_completa.Size = New System.Drawing.Size(346, 49)
        Me.txt_descricao_completa.TabIndex = 32
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Red
        Me.Label51.Location = New System.Drawing.Point(124, 199)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(344, 14)
        Me.Label51.TabIndex = 46
        Me.Label51.Text = "As imagens tem que estar na pasta c:\komer\fotos_komer\"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label24.Location = New System.Drawing.Point(57, 122)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(66, 28)
        Me.Label24.TabIndex = 25
        Me.Label24.Text = "Descrição" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Completa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'txt_caminho_imagem
        '
        Me.txt_caminho_imagem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_caminho_imagem.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_caminho_imagem.Location = New System.Drawing.Point(127, 175)
        Me.txt_caminho_imagem.Name = "txt_caminho_imagem"
        Me.txt_caminho_imagem.Size = New System.Drawing.Size(309, 21)
        Me.txt_caminho_imagem.TabIndex = 33
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label46.Location = New System.Drawing.Point(70, 178)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(55, 14)
        Me.Label46.TabIndex = 39
        Me.Label46.Text = "Imagem"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label48.Location = New System.Drawing.Point(18, 33)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(105, 14)
        Me.Label48.TabIndex = 41
        Me.Label48.Text = "Valor Venda APP"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label47.Location = New System.Drawing.Point(23, 92)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(99, 14)
        Me.Label47.TabIndex = 42
        Me.Label47.Text = "Valor Promoção"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label49.Location = New System.Drawing.Point(18, 63)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(105, 14)
        Me.Label49.TabIndex = 45
        Me.Label49.Text = "Venda Pausada?"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel7.Controls.Add(Me.Label56)
        Me.Panel7.Controls.Add(Me.chk_tp_adic_pon)
        Me.Panel7.Controls.Add(Me.chk_tp_adic_out)
        Me.Panel7.Controls.Add(Me.chk_tp_adic_opc)
        Me.Panel7.Controls.Add(Me.chk_tp_adic_adi)
        Me.Panel7.Controls.Add(Me.chk_tp_adic_gua)
        Me.Panel7.Controls.Add(Me.chk_tp_adic_mis)
        Me.Panel7.Controls.Add(Me.Label54)
        Me.Panel7.Controls.Add(Me.txt_quantidade_opcionais_gratis)
        Me.Panel7.Controls.Add(Me.Label53)
        Me.Panel7.Controls.Add(Me.cmb_produto_com_adicional)
        Me.Panel7.Location = New System.Drawing.Point(689, 3)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(698, 54)
        Me.Panel7.TabIndex = 65
        Me.Panel7.Visible = False
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.White
        Me.Label56.Location = New System.Drawing.Point(2, 33)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(176, 16)
        Me.Label56.TabIndex = 64
        Me.Label56.Text = "Que tipo de adicional aceita?"
        '
        'chk_tp_adic_pon
        '
        Me.chk_tp_adic_pon.AutoSize = True
        Me.chk_tp_adic_pon.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_tp_adic_pon.ForeColor = System.Drawing.Color.White
        Me.chk_tp_adic_pon.Location = New System.Drawing.Point(620, 32)
        Me.chk_tp_adic_pon.Name = "chk_tp_adic_pon"
        Me.chk_tp_adic_pon.Size = New System.Drawing.Size(61, 20)
        Me.chk_tp_adic_pon.TabIndex = 17
        Me.chk_tp_adic_pon.Text = "Ponto"
        Me.chk_tp_adic_pon.UseVisualStyleBackColor = True
        '
        'chk_tp_adic_out
        '
        Me.chk_tp_adic_out.AutoSize = True
        Me.chk_tp_adic_out.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_tp_adic_out.ForeColor = System.Drawing.Color.White
        Me.chk_tp_adic_out.Location = New System.Drawing.Point(547, 32)
        Me.chk_tp_adic_out.Name = "chk_tp_adic_out"
        Me.chk_tp_adic_out.Size = New System.Drawing.Size(66, 20)
        Me.chk_tp_adic_out.TabIndex = 16
        Me.chk_tp_adic_out.Text = "Outros"
        Me.chk_tp_adic_out.UseVisualStyleBackColor = True
        '
        'chk_tp_adic_opc
        '
        Me.chk_tp_adic_opc.AutoSize = True
        Me.chk_tp_adic_opc.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_tp_adic_opc.ForeColor = System.Drawing.Color.White
        Me.chk_tp_adic_opc.Location = New System.Drawing.Point(469, 32)
        Me.chk_tp_adic_opc.Name = "chk_tp_adic_opc"
        Me.chk_tp_adic_opc.Size = New System.Drawing.Size(72, 20)
        Me.chk_tp_adic_opc.TabIndex = 15
        Me.chk_tp_adic_opc.Text = "Opções"
        Me.chk_tp_adic_opc.UseVisualStyleBackColor = True
        '
        'chk_tp_adic_adi
        '
        Me.chk_tp_adic_adi.AutoSize = True
        Me.chk_tp_adic_adi.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_tp_adic_adi.ForeColor = System.Drawing.Color.White
        Me.chk_tp_adic_adi.Location = New System.Drawing.Point(372, 32)
        Me.chk_tp_adic_adi.Name = "chk_tp_adic_adi"
        Me.chk_tp_adic_adi.Size = New System.Drawing.Size(87, 20)
        Me.chk_tp_adic_adi.TabIndex = 14
        Me.chk_tp_adic_adi.Text = "Adicionais"
        Me.chk_tp_adic_adi.UseVisualStyleBackColor = True
        '
        'chk_tp_adic_gua
        '
        Me.chk_tp_adic_gua.AutoSize = True
        Me.chk_tp_adic_gua.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_tp_adic_gua.ForeColor = System.Drawing.Color.White
        Me.chk_tp_adic_gua.Location = New System.Drawing.Point(275, 32)
        Me.chk_tp_adic_gua.Name = "chk_tp_adic_gua"
        Me.chk_tp_adic_gua.Size = New System.Drawing.Size(86, 20)
        Me.chk_tp_adic_gua.TabIndex = 13
        Me.chk_tp_adic_gua.Text = "Guarnição"
        Me.chk_tp_adic_gua.UseVisualStyleBackColor = True
        '
        'chk_tp_adic_mis
        '
        Me.chk_tp_adic_mis.AutoSize = True
        Me.chk_tp_adic_mis.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_tp_adic_mis.ForeColor = System.Drawing.Color.White
        Me.chk_tp_adic_mis.Location = New System.Drawing.Point(197, 32)
        Me.chk_tp_adic_mis.Name = "chk_tp_adic_mis"
        Me.chk_tp_adic_mis.Size = New System.Drawing.Size(70, 20)
        Me.chk_tp_adic_mis.TabIndex = 12
        Me.chk_tp_adic_mis.Text = "Mistura"
        Me.chk_tp_adic_mis.UseVisualStyleBackColor = True
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.White
        Me.Label54.Location = New System.Drawing.Point(437, 8)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(143, 16)
        Me.Label54.TabIndex = 54
        Me.Label54.Text = "Quantos são gratuitos?"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label53.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.White
        Me.Label53.Location = New System.Drawing.Point(0, 8)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(307, 16)
        Me.Label53.TabIndex = 53
        Me.Label53.Text = "Este produto possui adicionais ou outras escolhas?"
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Gray
        Me.Panel8.Controls.Add(Me.cmb_tipo_adicional)
        Me.Panel8.Controls.Add(Me.Label55)
        Me.Panel8.Controls.Add(Me.Label52)
        Me.Panel8.Controls.Add(Me.cmb_produto_adicional)
        Me.Panel8.ForeColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Panel8.Location = New System.Drawing.Point(689, 64)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(702, 34)
        Me.Panel8.TabIndex = 66
        Me.Panel8.Visible = False
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.White
        Me.Label55.Location = New System.Drawing.Point(427, 10)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(96, 16)
        Me.Label55.TabIndex = 56
        Me.Label55.Text = "Que tipo ele é?"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.White
        Me.Label52.Location = New System.Drawing.Point(17, 8)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(291, 16)
        Me.Label52.TabIndex = 51
        Me.Label52.Text = "Este produto é um ADICIONAL de outro produto?"
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.SteelBlue
        Me.Button6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.White
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button6.Location = New System.Drawing.Point(881, 209)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(130, 45)
        Me.Button6.TabIndex = 25
        Me.Button6.Text = "Aumento Geral"
        Me.Button6.UseVisualStyleBackColor = False
        Me.Button6.Visible = False
        '
        'pnl_aumento_geral
        '
        Me.pnl_aumento_geral.Controls.Add(Me.chk_valores_inteiros)
        Me.pnl_aumento_geral.Controls.Add(Me.txt_percentual_aumento)
        Me.pnl_aumento_geral.Controls.Add(Me.txt_familia_final)
        Me.pnl_aumento_geral.Controls.Add(Me.txt_familia_inicial)
        Me.pnl_aumento_geral.Controls.Add(Me.Label43)
        Me.pnl_aumento_geral.Controls.Add(Me.Label42)
        Me.pnl_aumento_geral.Controls.Add(Me.Label41)
        Me.pnl_aumento_geral.Location = New System.Drawing.Point(800, 800)
        Me.pnl_aumento_geral.Name = "pnl_aumento_geral"
        Me.pnl_aumento_geral.Size = New System.Drawing.Size(706, 553)
        Me.pnl_aumento_geral.TabIndex = 28
        Me.pnl_aumento_geral.Visible = False
        '
        'chk_valores_inteiros
        '
        Me.chk_valores_inteiros.AutoSize = True
        Me.chk_valores_inteiros.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_valores_inteiros.Location = New System.Drawing.Point(343, 332)
        Me.chk_valores_inteiros.Name = "chk_valores_inteiros"
        Me.chk_valores_inteiros.Size = New System.Drawing.Size(136, 19)
        Me.chk_valores_inteiros.TabIndex = 6
        Me.chk_valores_inteiros.Text = "Valores inteiros?"
        Me.chk_valores_inteiros.UseVisualStyleBackColor = True
        '
        'txt_percentual_aumento
        '
        Me.txt_percentual_aumento.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_percentual_aumento.Location = New System.Drawing.Point(346, 288)
        Me.txt_percentual_aumento.Name = "txt_percentual_aumento"
        Me.txt_percentual_aumento.Size = New System.Drawing.Size(100, 23)
        Me.txt_percentual_aumento.TabIndex = 5
        '
        'txt_familia_final
        '
        Me.txt_familia_final.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_familia_final.Location = New System.Drawing.Point(346, 242)
        Me.txt_familia_final.Name = "txt_familia_final"
        Me.txt_familia_final.Size = New System.Drawing.Size(100, 23)
        Me.txt_familia_final.TabIndex = 4
        '
        'txt_familia_inicial
        '
        Me.txt_familia_inicial.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_familia_inicial.Location = New System.Drawing.Point(345, 194)
        Me.txt_familia_inicial.Name = "txt_familia_inicial"
        Me.txt_familia_inicial.Size = New System.Drawing.Size(100, 23)
        Me.txt_familia_inicial.TabIndex = 3
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(264, 291)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(79, 15)
        Me.Label43.TabIndex = 2
        Me.Label43.Text = "Percentual"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(254, 245)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(90, 15)
        Me.Label42.TabIndex = 1
        Me.Label42.Text = "Familia Final"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(243, 197)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(98, 15)
        Me.Label41.TabIndex = 0
        Me.Label41.Text = "Familia Inicial"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.Controls.Add(Me.TabControl1)
        Me.Panel1.Location = New System.Drawing.Point(158, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(731, 481)
        Me.Panel1.TabIndex = 31
        '
        'bt_adicionais_de_produto
        '
        Me.bt_adicionais_de_produto.BackColor = System.Drawing.Color.White
        Me.bt_adicionais_de_produto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_adicionais_de_produto.FlatAppearance.BorderSize = 0
        Me.bt_adicionais_de_produto.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_adicionais_de_produto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_adicionais_de_produto.Image = My.Resources.Resources.bt_aumento_geral
        Me.bt_adicionais_de_produto.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_adicionais_de_produto.Location = New System.Drawing.Point(9, 274)
        Me.bt_adicionais_de_produto.Name = "bt_adicionais_de_produto"
        Me.bt_adicionais_de_produto.Size = New System.Drawing.Size(138, 50)
        Me.bt_adicionais_de_produto.TabIndex = 30
        Me.bt_adicionais_de_produto.Text = "Adiconais de Produto"
        Me.bt_adicionais_de_produto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_adicionais_de_produto.UseVisualStyleBackColor = False
        '
        'bt_grupo_adicionais
        '
        Me.bt_grupo_adicionais.BackColor = System.Drawing.Color.White
        Me.bt_grupo_adicionais.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_grupo_adicionais.FlatAppearance.BorderSize = 0
        Me.bt_grupo_adicionais.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_grupo_adicionais.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_grupo_adicionais.Image = My.Resources.Resources.bt_atualizar
        Me.bt_grupo_adicionais.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_grupo_adicionais.Location = New System.Drawing.Point(9, 221)
        Me.bt_grupo_adicionais.Name = "bt_grupo_adicionais"
        Me.bt_grupo_adicionais.Size = New System.Drawing.Size(138, 50)
        Me.bt_grupo_adicionais.TabIndex = 29
        Me.bt_grupo_adicionais.Text = "Grupo de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Adicionais"
        Me.bt_grupo_adicionais.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_grupo_adicionais.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.White
        Me.Button11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button11.FlatAppearance.BorderSize = 0
        Me.Button11.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button11.Image = My.Resources.Resources.bt_adicionar_cinza
        Me.Button11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button11.Location = New System.Drawing.Point(9, 326)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(138, 50)
        Me.Button11.TabIndex = 27
        Me.Button11.Text = "Duplicar " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Familia"
        Me.Button11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.White
        Me.Button10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button10.FlatAppearance.BorderSize = 0
        Me.Button10.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button10.Image = My.Resources.Resources.nbtver
        Me.Button10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button10.Location = New System.Drawing.Point(9, 379)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(138, 50)
        Me.Button10.TabIndex = 26
        Me.Button10.Text = "Verificar NCM x Produto"
        Me.Button10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button10.UseVisualStyleBackColor = False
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
        Me.bt_salvar.Location = New System.Drawing.Point(9, 9)
        Me.bt_salvar.Name = "bt_salvar"
        Me.bt_salvar.Size = New System.Drawing.Size(138, 50)
        Me.bt_salvar.TabIndex = 20
        Me.bt_salvar.Text = "Salvar [F2]"
        Me.bt_salvar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_salvar.UseVisualStyleBackColor = False
        '
        'bt_limpar
        '
        Me.bt_limpar.BackColor = System.Drawing.Color.White
        Me.bt_limpar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_limpar.FlatAppearance.BorderSize = 0
        Me.bt_limpar.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_limpar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_limpar.Image = My.Resources.Resources.nbtlimpar
        Me.bt_limpar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_limpar.Location = New System.Drawing.Point(9, 168)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(138, 50)
        Me.bt_limpar.TabIndex = 23
        Me.bt_limpar.Text = "Limpar [F5]"
        Me.bt_limpar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_limpar.UseVisualStyleBackColor = False
        '
        'bt_excluir
        '
        Me.bt_excluir.BackColor = System.Drawing.Color.White
        Me.bt_excluir.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_excluir.FlatAppearance.BorderSize = 0
        Me.bt_excluir.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_excluir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_excluir.Image = My.Resources.Resources.nbtexcluir
        Me.bt_excluir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_excluir.Location = New System.Drawing.Point(9, 62)
        Me.bt_excluir.Name = "bt_excluir"
        Me.bt_excluir.Size = New System.Drawing.Size(138, 50)
        Me.bt_excluir.TabIndex = 21
        Me.bt_excluir.Text = "Excluir [F3]"
        Me.bt_excluir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_excluir.UseVisualStyleBackColor = False
        '
        'bt_pesquisar
        '
        Me.bt_pesquisar.BackColor = System.Drawing.Color.White
        Me.bt_pesquisar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_pesquisar.FlatAppearance.BorderSize = 0
        Me.bt_pesquisar.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesquisar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_pesquisar.Image = My.Resources.Resources.nbtfiltrar
        Me.bt_pesquisar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_pesquisar.Location = New System.Drawing.Point(9, 115)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(138, 50)
        Me.bt_pesquisar.TabIndex = 22
        Me.bt_pesquisar.Text = "Pesquisar [F4]"
        Me.bt_pesquisar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_pesquisar.UseVisualStyleBackColor = False
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.White
        Me.bt_sair.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_sair.FlatAppearance.BorderSize = 0
        Me.bt_sair.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_sair.Image = My.Resources.Resources.nbtsair
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(9, 433)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(138, 50)
        Me.bt_sair.TabIndex = 24
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'frm_cad_produto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(901, 506)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.bt_adicionais_de_produto)
        Me.Controls.Add(Me.bt_grupo_adicionais)
        Me.Controls.Add(Me.pnl_aumento_geral)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.bt_salvar)
        Me.Controls.Add(Me.bt_limpar)
        Me.Controls.Add(Me.bt_excluir)
        Me.Controls.Add(Me.bt_pesquisar)
        Me.Controls.Add(Me.bt_sair)
        Me.KeyPreview = True
        Me.Name = "frm_cad_produto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro e Manutenção de Produto"
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.tbl_impostos.ResumeLayout(False)
        Me.tbl_impostos.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.dbg_produto_composicao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.dbg_categorias, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.pct_imagem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.pnl_aumento_geral.ResumeLayout(False)
        Me.pnl_aumento_geral.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
