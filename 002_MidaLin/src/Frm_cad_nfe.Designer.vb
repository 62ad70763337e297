Partial Class Frm_cad_nfe
    Inherits System.Windows.Forms.Form

    'Observação: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_nr_nota = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dt_data_emissao = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dt_data_saida = New System.Windows.Forms.DateTimePicker()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.txt_consumidor_final = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmb_tipo_emissao = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cmb_finalidade = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cmb_forma_emissao = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txt_serie = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txt_modelo = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txt_justificativa = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txt_referencia = New System.Windows.Forms.TextBox()
        Me.txt_observacao_nota = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txt_email_cliente = New System.Windows.Forms.TextBox()
        Me.txt_inscricao_cliente = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txt_cnpj_cliente = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txt_telefone_cliente = New System.Windows.Forms.TextBox()
        Me.txt_cep_cliente = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmb_uf_cliente = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt_municipio_cliente = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_bairro_cliente = New System.Windows.Forms.TextBox()
        Me.txt_numero = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_endereco_cliente = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmb_cliente = New System.Windows.Forms.ComboBox()
        Me.txt_cliente = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.bt_adicionar_produto = New System.Windows.Forms.Button()
        Me.dbg_produto = New System.Windows.Forms.DataGridView()
        Me.Codigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescricaoProduto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Quantidade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VlrUnitario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VlrTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NCM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CFOP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Origem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CST = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmb_cofins = New System.Windows.Forms.ComboBox()
        Me.txt_cofins = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.cmb_pis = New System.Windows.Forms.ComboBox()
        Me.txt_pis = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.cmb_cst = New System.Windows.Forms.ComboBox()
        Me.txt_cst = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.cmb_origem = New System.Windows.Forms.ComboBox()
        Me.txt_origem = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.cmb_cfop = New System.Windows.Forms.ComboBox()
        Me.txt_cfop = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txt_ncm = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txt_um = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txt_vlr_total = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txt_vlr_unitario = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txt_quantidade = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.cmb_produto = New System.Windows.Forms.ComboBox()
        Me.txt_produto = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.dbg_condicao_pagamento = New System.Windows.Forms.DataGridView()
        Me.cmb_forma_pagamento = New System.Windows.Forms.ComboBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.txt_peso_liquido = New System.Windows.Forms.TextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.txt_peso_bruto = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.txt_nr_carga_volume = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.txt_marca_volume = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.txt_especie_volume = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.txt_quantidade_volume = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.txt_inscricao_transportadora = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.txt_cnpj_transportadora = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.cmb_uf_veiculo = New System.Windows.Forms.ComboBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.txt_placa_veiculo = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.cmb_uf_transportadora = New System.Windows.Forms.ComboBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.txt_municipio_transportadora = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.txt_complemento_transportadora = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.txt_endereco_transportadora = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.txt_transportadora = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.cmb_frete = New System.Windows.Forms.ComboBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txt_vlr_frete = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txt_valor_ipi = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txt_outras_despesas = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txt_seguro = New System.Windows.Forms.TextBox()
        Me.txt_vlr_icms_subst = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txt_bc_icms_subst = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txt_vlr_icms = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txt_bc_icms = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.txt_valor_total_nota = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txt_valor_total_produtos = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txt_natureza_operacao = New System.Windows.Forms.TextBox()
        Me.bt_emitir = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.dbg_produto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.dbg_condicao_pagamento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Nr. Nota"
        '
        'txt_nr_nota
        '
        Me.txt_nr_nota.BackColor = System.Drawing.Color.Green
        Me.txt_nr_nota.ForeColor = System.Drawing.Color.White
        Me.txt_nr_nota.Location = New System.Drawing.Point(72, 10)
        Me.txt_nr_nota.Name = "txt_nr_nota"
        Me.txt_nr_nota.Size = New System.Drawing.Size(100, 20)
        Me.txt_nr_nota.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(174, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(102, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Data de Emissão"
        '
        'dt_data_emissao
        '
        Me.dt_data_emissao.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_emissao.Location = New System.Drawing.Point(280, 10)
        Me.dt_data_emissao.Name = "dt_data_emissao"
        Me.dt_data_emissao.Size = New System.Drawing.Size(95, 20)
        Me.dt_data_emissao.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(379, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Data de Saída"
        '
        'dt_data_saida
        '
        Me.dt_data_saida.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_saida.Location = New System.Drawing.Point(475, 10)
        Me.dt_data_saida.Name = "dt_data_saida"
        Me.dt_data_saida.Size = New System.Drawing.Size(95, 20)
        Me.dt_data_saida.TabIndex = 5
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(16, 32)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(983, 384)
        Me.TabControl1.TabIndex = 6
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txt_consumidor_final)
        Me.TabPage1.Controls.Add(Me.Label34)
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.txt_email_cliente)
        Me.TabPage1.Controls.Add(Me.txt_inscricao_cliente)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.txt_cnpj_cliente)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.txt_telefone_cliente)
        Me.TabPage1.Controls.Add(Me.txt_cep_cliente)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.cmb_uf_cliente)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.txt_municipio_cliente)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.txt_bairro_cliente)
        Me.TabPage1.Controls.Add(Me.txt_numero)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.txt_endereco_cliente)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.cmb_cliente)
        Me.TabPage1.Controls.Add(Me.txt_cliente)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(975, 358)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Dados Gerais"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'txt_consumidor_final
        '
        Me.txt_consumidor_final.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_consumidor_final.Location = New System.Drawing.Point(95, 193)
        Me.txt_consumidor_final.Name = "txt_consumidor_final"
        Me.txt_consumidor_final.Size = New System.Drawing.Size(100, 20)
        Me.txt_consumidor_final.TabIndex = 25
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(7, 196)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(66, 13)
        Me.Label34.TabIndex = 24
        Me.Label34.Text = "Cons Final"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.Controls.Add(Me.cmb_finalidade)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.cmb_forma_emissao)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.txt_serie)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.txt_modelo)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.txt_justificativa)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.txt_referencia)
        Me.Panel1.Controls.Add(Me.txt_observacao_nota)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Location = New System.Drawing.Point(-3, 239)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1251, 123)
        Me.Panel1.TabIndex = 23
        '
        'cmb_tipo_emissao
        '
        Me.cmb_tipo_emissao.FormattingEnabled = True
        Me.cmb_tipo_emissao.Items.AddRange(New Object() {"0 - Entrada", "1 - Saída"})
        Me.cmb_tipo_emissao.Location = New System.Drawing.Point(634, 10)
        Me.cmb_tipo_emissao.Name = "cmb_tipo_emissao"
        Me.cmb_tipo_emissao.Size = New System.Drawing.Size(121, 21)
        Me.cmb_tipo_emissao.TabIndex = 15
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(574, 13)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(57, 13)
        Me.Label22.TabIndex = 14
        Me.Label22.Text = "Tipo Em."
        '
        'cmb_finalidade
        '
        Me.cmb_finalidade.FormattingEnabled = True
        Me.cmb_finalidade.Items.AddRange(New Object() {"1 - NFe Normal", "2 - NFe Complementar", "3 - NFe Ajuste", "4 - Devolução de Mercadoria"})
        Me.cmb_finalidade.Location = New System.Drawing.Point(627, 91)
        Me.cmb_finalidade.Name = "cmb_finalidade"
        Me.cmb_finalidade.Size = New System.Drawing.Size(121, 21)
        Me.cmb_finalidade.TabIndex = 13
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(561, 95)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(65, 13)
        Me.Label21.TabIndex = 12
        Me.Label21.Text = "Finalidade"
        '
        'cmb_forma_emissao
        '
        Me.cmb_forma_emissao.FormattingEnabled = True
        Me.cmb_forma_emissao.Items.AddRange(New Object() {"1 - Normal", "2 - Contigência FS", "3 - Contigência Scan"})
        Me.cmb_forma_emissao.Location = New System.Drawing.Point(426, 91)
        Me.cmb_forma_emissao.Name = "cmb_forma_emissao"
        Me.cmb_forma_emissao.Size = New System.Drawing.Size(121, 21)
        Me.cmb_forma_emissao.TabIndex = 11
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(317, 94)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(108, 13)
        Me.Label20.TabIndex = 10
        Me.Label20.Text = "Forma de emissão"
        '
        'txt_serie
        '
        Me.txt_serie.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_serie.Location = New System.Drawing.Point(233, 91)
        Me.txt_serie.Name = "txt_serie"
        Me.txt_serie.Size = New System.Drawing.Size(77, 20)
        Me.txt_serie.TabIndex = 9
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(191, 94)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(36, 13)
        Me.Label19.TabIndex = 8
        Me.Label19.Text = "Série"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(11, 94)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(48, 13)
        Me.Label18.TabIndex = 7
        Me.Label18.Text = "Modelo"
        '
        'txt_modelo
        '
        Me.txt_modelo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_modelo.Location = New System.Drawing.Point(98, 91)
        Me.txt_modelo.Name = "txt_modelo"
        Me.txt_modelo.Size = New System.Drawing.Size(71, 20)
        Me.txt_modelo.TabIndex = 6
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(10, 67)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(75, 13)
        Me.Label17.TabIndex = 5
        Me.Label17.Text = "Justificativa"
        '
        'txt_justificativa
        '
        Me.txt_justificativa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_justificativa.Location = New System.Drawing.Point(98, 64)
        Me.txt_justificativa.Name = "txt_justificativa"
        Me.txt_justificativa.Size = New System.Drawing.Size(863, 20)
        Me.txt_justificativa.TabIndex = 4
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(10, 40)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(58, 13)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "NFe Ref."
        '
        'txt_referencia
        '
        Me.txt_referencia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_referencia.Location = New System.Drawing.Point(98, 37)
        Me.txt_referencia.Name = "txt_referencia"
        Me.txt_referencia.Size = New System.Drawing.Size(863, 20)
        Me.txt_referencia.TabIndex = 2
        '
        'txt_observacao_nota
        '
        Me.txt_observacao_nota.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_observacao_nota.Location = New System.Drawing.Point(98, 11)
        Me.txt_observacao_nota.Name = "txt_observacao_nota"
        Me.txt_observacao_nota.Size = New System.Drawing.Size(863, 20)
        Me.txt_observacao_nota.TabIndex = 1
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(10, 14)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(75, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Observação"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(5, 169)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(37, 13)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = "Email"
        '
        'txt_email_cliente
        '
        Me.txt_email_cliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_email_cliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_email_cliente.Location = New System.Drawing.Point(95, 166)
        Me.txt_email_cliente.Name = "txt_email_cliente"
        Me.txt_email_cliente.Size = New System.Drawing.Size(609, 20)
        Me.txt_email_cliente.TabIndex = 21
        '
        'txt_inscricao_cliente
        '
        Me.txt_inscricao_cliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_inscricao_cliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_inscricao_cliente.Location = New System.Drawing.Point(353, 139)
        Me.txt_inscricao_cliente.Name = "txt_inscricao_cliente"
        Me.txt_inscricao_cliente.Size = New System.Drawing.Size(133, 20)
        Me.txt_inscricao_cliente.TabIndex = 20
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(243, 142)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(112, 13)
        Me.Label13.TabIndex = 19
        Me.Label13.Text = "Inscrição Estadual"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 142)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(38, 13)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "CNPJ"
        '
        'txt_cnpj_cliente
        '
        Me.txt_cnpj_cliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cnpj_cliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cnpj_cliente.Location = New System.Drawing.Point(95, 139)
        Me.txt_cnpj_cliente.Name = "txt_cnpj_cliente"
        Me.txt_cnpj_cliente.Size = New System.Drawing.Size(146, 20)
        Me.txt_cnpj_cliente.TabIndex = 17
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(5, 116)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(57, 13)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "Telefone"
        '
        'txt_telefone_cliente
        '
        Me.txt_telefone_cliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_telefone_cliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_telefone_cliente.Location = New System.Drawing.Point(95, 113)
        Me.txt_telefone_cliente.Name = "txt_telefone_cliente"
        Me.txt_telefone_cliente.Size = New System.Drawing.Size(146, 20)
        Me.txt_telefone_cliente.TabIndex = 15
        '
        'txt_cep_cliente
        '
        Me.txt_cep_cliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cep_cliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cep_cliente.Location = New System.Drawing.Point(604, 85)
        Me.txt_cep_cliente.Name = "txt_cep_cliente"
        Me.txt_cep_cliente.Size = New System.Drawing.Size(100, 20)
        Me.txt_cep_cliente.TabIndex = 14
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(569, 89)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(31, 13)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "CEP"
        '
        'cmb_uf_cliente
        '
        Me.cmb_uf_cliente.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_uf_cliente.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmb_uf_cliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_uf_cliente.FormattingEnabled = True
        Me.cmb_uf_cliente.Location = New System.Drawing.Point(513, 86)
        Me.cmb_uf_cliente.Name = "cmb_uf_cliente"
        Me.cmb_uf_cliente.Size = New System.Drawing.Size(52, 21)
        Me.cmb_uf_cliente.TabIndex = 12
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(489, 89)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(23, 13)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "UF"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(4, 89)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(61, 13)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Municipio"
        '
        'txt_municipio_cliente
        '
        Me.txt_municipio_cliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_municipio_cliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_municipio_cliente.Location = New System.Drawing.Point(95, 86)
        Me.txt_municipio_cliente.Name = "txt_municipio_cliente"
        Me.txt_municipio_cliente.Size = New System.Drawing.Size(391, 20)
        Me.txt_municipio_cliente.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(4, 63)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 13)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Bairro"
        '
        'txt_bairro_cliente
        '
        Me.txt_bairro_cliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_bairro_cliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_bairro_cliente.Location = New System.Drawing.Point(95, 60)
        Me.txt_bairro_cliente.Name = "txt_bairro_cliente"
        Me.txt_bairro_cliente.Size = New System.Drawing.Size(391, 20)
        Me.txt_bairro_cliente.TabIndex = 7
        '
        'txt_numero
        '
        Me.txt_numero.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_numero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_numero.Location = New System.Drawing.Point(871, 34)
        Me.txt_numero.Name = "txt_numero"
        Me.txt_numero.Size = New System.Drawing.Size(87, 20)
        Me.txt_numero.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(820, 37)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(50, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Número"
        '
        'txt_endereco_cliente
        '
        Me.txt_endereco_cliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_endereco_cliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_endereco_cliente.Location = New System.Drawing.Point(95, 34)
        Me.txt_endereco_cliente.Name = "txt_endereco_cliente"
        Me.txt_endereco_cliente.Size = New System.Drawing.Size(718, 20)
        Me.txt_endereco_cliente.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(4, 37)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(61, 13)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Endereço"
        '
        'cmb_cliente
        '
        Me.cmb_cliente.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_cliente.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmb_cliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_cliente.FormattingEnabled = True
        Me.cmb_cliente.Location = New System.Drawing.Point(202, 7)
        Me.cmb_cliente.Name = "cmb_cliente"
        Me.cmb_cliente.Size = New System.Drawing.Size(756, 21)
        Me.cmb_cliente.TabIndex = 2
        '
        'txt_cliente
        '
        Me.txt_cliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cliente.Enabled = False
        Me.txt_cliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cliente.Location = New System.Drawing.Point(95, 7)
        Me.txt_cliente.Name = "txt_cliente"
        Me.txt_cliente.Size = New System.Drawing.Size(100, 20)
        Me.txt_cliente.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(4, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Cliente"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.bt_adicionar_produto)
        Me.TabPage2.Controls.Add(Me.dbg_produto)
        Me.TabPage2.Controls.Add(Me.cmb_cofins)
        Me.TabPage2.Controls.Add(Me.txt_cofins)
        Me.TabPage2.Controls.Add(Me.Label45)
        Me.TabPage2.Controls.Add(Me.cmb_pis)
        Me.TabPage2.Controls.Add(Me.txt_pis)
        Me.TabPage2.Controls.Add(Me.Label44)
        Me.TabPage2.Controls.Add(Me.cmb_cst)
        Me.TabPage2.Controls.Add(Me.txt_cst)
        Me.TabPage2.Controls.Add(Me.Label43)
        Me.TabPage2.Controls.Add(Me.cmb_origem)
        Me.TabPage2.Controls.Add(Me.txt_origem)
        Me.TabPage2.Controls.Add(Me.Label42)
        Me.TabPage2.Controls.Add(Me.cmb_cfop)
        Me.TabPage2.Controls.Add(Me.txt_cfop)
        Me.TabPage2.Controls.Add(Me.Label41)
        Me.TabPage2.Controls.Add(Me.txt_ncm)
        Me.TabPage2.Controls.Add(Me.Label40)
        Me.TabPage2.Controls.Add(Me.txt_um)
        Me.TabPage2.Controls.Add(Me.Label39)
        Me.TabPage2.Controls.Add(Me.txt_vlr_total)
        Me.TabPage2.Controls.Add(Me.Label38)
        Me.TabPage2.Controls.Add(Me.txt_vlr_unitario)
        Me.TabPage2.Controls.Add(Me.Label37)
        Me.TabPage2.Controls.Add(Me.txt_quantidade)
        Me.TabPage2.Controls.Add(Me.Label36)
        Me.TabPage2.Controls.Add(Me.cmb_produto)
        Me.TabPage2.Controls.Add(Me.txt_produto)
        Me.TabPage2.Controls.Add(Me.Label35)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(975, 358)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Produtos"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'bt_adicionar_produto
        '
        Me.bt_adicionar_produto.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_adicionar_produto.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_adicionar_produto.ForeColor = System.Drawing.Color.White
        Me.bt_adicionar_produto.Location = New System.Drawing.Point(13, 89)
        Me.bt_adicionar_produto.Name = "bt_adicionar_produto"
        Me.bt_adicionar_produto.Size = New System.Drawing.Size(184, 23)
        Me.bt_adicionar_produto.TabIndex = 29
        Me.bt_adicionar_produto.Text = "Adicionar Produto [Insert]"
        Me.bt_adicionar_produto.UseVisualStyleBackColor = False
        '
        'dbg_produto
        '
        Me.dbg_produto.BackgroundColor = System.Drawing.Color.White
        Me.dbg_produto.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_produto.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Codigo, Me.DescricaoProduto, Me.UM, Me.Quantidade, Me.VlrUnitario, Me.VlrTotal, Me.NCM, Me.CFOP, Me.Origem, Me.CST})
        Me.dbg_produto.Location = New System.Drawing.Point(13, 118)
        Me.dbg_produto.Name = "dbg_produto"
        Me.dbg_produto.Size = New System.Drawing.Size(927, 234)
        Me.dbg_produto.TabIndex = 28
        '
        'Codigo
        '
        Me.Codigo.FillWeight = 75.0!
        Me.Codigo.HeaderText = "Codigo"
        Me.Codigo.Name = "Codigo"
        Me.Codigo.Width = 75
        '
        'DescricaoProduto
        '
        Me.DescricaoProduto.FillWeight = 315.0!
        Me.DescricaoProduto.HeaderText = "Descrição do Produto"
        Me.DescricaoProduto.Name = "DescricaoProduto"
        Me.DescricaoProduto.Width = 315
        '
        'UM
        '
        Me.UM.FillWeight = 35.0!
        Me.UM.HeaderText = "UM"
        Me.UM.Name = "UM"
        Me.UM.Width = 39
        '
        'Quantidade
        '
        Me.Quantidade.FillWeight = 55.0!
        Me.Quantidade.HeaderText = "Qtde"
        Me.Quantidade.Name = "Quantidade"
        Me.Quantidade.Width = 55
        '
        'VlrUnitario
        '
        Me.VlrUnitario.FillWeight = 75.0!
        Me.VlrUnitario.HeaderText = "Vlr.Unitário"
        Me.VlrUnitario.Name = "VlrUnitario"
        Me.VlrUnitario.Width = 75
        '
        'VlrTotal
        '
        Me.VlrTotal.FillWeight = 75.0!
        Me.VlrTotal.HeaderText = "Vlr.Total"
        Me.VlrTotal.Name = "VlrTotal"
        Me.VlrTotal.Width = 75
        '
        'NCM
        '
        Me.NCM.HeaderText = "NCM"
        Me.NCM.Name = "NCM"
        '
        'CFOP
        '
        Me.CFOP.FillWeight = 65.0!
        Me.CFOP.HeaderText = "CFOP"
        Me.CFOP.Name = "CFOP"
        Me.CFOP.Width = 60
        '
        'Origem
        '
        Me.Origem.FillWeight = 35.0!
        Me.Origem.HeaderText = "Origem"
        Me.Origem.Name = "Origem"
        Me.Origem.Width = 45
        '
        'CST
        '
        Me.CST.FillWeight = 35.0!
        Me.CST.HeaderText = "CST"
        Me.CST.Name = "CST"
        Me.CST.Width = 45
        '
        'cmb_cofins
        '
        Me.cmb_cofins.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_cofins.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmb_cofins.FormattingEnabled = True
        Me.cmb_cofins.Location = New System.Drawing.Point(636, 193)
        Me.cmb_cofins.Name = "cmb_cofins"
        Me.cmb_cofins.Size = New System.Drawing.Size(304, 21)
        Me.cmb_cofins.TabIndex = 27
        '
        'txt_cofins
        '
        Me.txt_cofins.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cofins.Enabled = False
        Me.txt_cofins.Location = New System.Drawing.Point(541, 193)
        Me.txt_cofins.Name = "txt_cofins"
        Me.txt_cofins.Size = New System.Drawing.Size(90, 20)
        Me.txt_cofins.TabIndex = 26
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(495, 197)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(42, 13)
        Me.Label45.TabIndex = 25
        Me.Label45.Text = "Cofins"
        '
        'cmb_pis
        '
        Me.cmb_pis.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_pis.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmb_pis.FormattingEnabled = True
        Me.cmb_pis.Location = New System.Drawing.Point(166, 193)
        Me.cmb_pis.Name = "cmb_pis"
        Me.cmb_pis.Size = New System.Drawing.Size(327, 21)
        Me.cmb_pis.TabIndex = 24
        '
        'txt_pis
        '
        Me.txt_pis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_pis.Enabled = False
        Me.txt_pis.Location = New System.Drawing.Point(60, 194)
        Me.txt_pis.Name = "txt_pis"
        Me.txt_pis.Size = New System.Drawing.Size(100, 20)
        Me.txt_pis.TabIndex = 23
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(10, 197)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(27, 13)
        Me.Label44.TabIndex = 22
        Me.Label44.Text = "PIS"
        '
        'cmb_cst
        '
        Me.cmb_cst.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_cst.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmb_cst.FormattingEnabled = True
        Me.cmb_cst.Location = New System.Drawing.Point(636, 62)
        Me.cmb_cst.Name = "cmb_cst"
        Me.cmb_cst.Size = New System.Drawing.Size(304, 21)
        Me.cmb_cst.TabIndex = 21
        '
        'txt_cst
        '
        Me.txt_cst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cst.Enabled = False
        Me.txt_cst.Location = New System.Drawing.Point(541, 63)
        Me.txt_cst.Name = "txt_cst"
        Me.txt_cst.Size = New System.Drawing.Size(90, 20)
        Me.txt_cst.TabIndex = 20
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(505, 66)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(31, 13)
        Me.Label43.TabIndex = 19
        Me.Label43.Text = "CST"
        '
        'cmb_origem
        '
        Me.cmb_origem.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_origem.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmb_origem.FormattingEnabled = True
        Me.cmb_origem.Location = New System.Drawing.Point(166, 63)
        Me.cmb_origem.Name = "cmb_origem"
        Me.cmb_origem.Size = New System.Drawing.Size(327, 21)
        Me.cmb_origem.TabIndex = 18
        '
        'txt_origem
        '
        Me.txt_origem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_origem.Enabled = False
        Me.txt_origem.Location = New System.Drawing.Point(60, 63)
        Me.txt_origem.Name = "txt_origem"
        Me.txt_origem.Size = New System.Drawing.Size(100, 20)
        Me.txt_origem.TabIndex = 17
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(10, 66)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(46, 13)
        Me.Label42.TabIndex = 16
        Me.Label42.Text = "Origem"
        '
        'cmb_cfop
        '
        Me.cmb_cfop.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_cfop.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmb_cfop.FormattingEnabled = True
        Me.cmb_cfop.Location = New System.Drawing.Point(286, 35)
        Me.cmb_cfop.Name = "cmb_cfop"
        Me.cmb_cfop.Size = New System.Drawing.Size(207, 21)
        Me.cmb_cfop.TabIndex = 15
        '
        'txt_cfop
        '
        Me.txt_cfop.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cfop.Enabled = False
        Me.txt_cfop.Location = New System.Drawing.Point(219, 36)
        Me.txt_cfop.Name = "txt_cfop"
        Me.txt_cfop.Size = New System.Drawing.Size(60, 20)
        Me.txt_cfop.TabIndex = 14
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(178, 39)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(39, 13)
        Me.Label41.TabIndex = 13
        Me.Label41.Text = "CFOP"
        '
        'txt_ncm
        '
        Me.txt_ncm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_ncm.Location = New System.Drawing.Point(60, 36)
        Me.txt_ncm.Name = "txt_ncm"
        Me.txt_ncm.Size = New System.Drawing.Size(100, 20)
        Me.txt_ncm.TabIndex = 12
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(9, 39)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(34, 13)
        Me.Label40.TabIndex = 11
        Me.Label40.Text = "NCM"
        '
        'txt_um
        '
        Me.txt_um.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_um.Location = New System.Drawing.Point(527, 8)
        Me.txt_um.Name = "txt_um"
        Me.txt_um.Size = New System.Drawing.Size(36, 20)
        Me.txt_um.TabIndex = 10
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(494, 12)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(26, 13)
        Me.Label39.TabIndex = 9
        Me.Label39.Text = "UM"
        '
        'txt_vlr_total
        '
        Me.txt_vlr_total.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_vlr_total.Location = New System.Drawing.Point(857, 8)
        Me.txt_vlr_total.Name = "txt_vlr_total"
        Me.txt_vlr_total.Size = New System.Drawing.Size(83, 20)
        Me.txt_vlr_total.TabIndex = 8
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(803, 11)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(55, 13)
        Me.Label38.TabIndex = 7
        Me.Label38.Text = "Vlr.Total"
        '
        'txt_vlr_unitario
        '
        Me.txt_vlr_unitario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_vlr_unitario.Location = New System.Drawing.Point(717, 8)
        Me.txt_vlr_unitario.Name = "txt_vlr_unitario"
        Me.txt_vlr_unitario.Size = New System.Drawing.Size(83, 20)
        Me.txt_vlr_unitario.TabIndex = 6
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(666, 11)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(53, 13)
        Me.Label37.TabIndex = 5
        Me.Label37.Text = "Vlr.Unit."
        '
        'txt_quantidade
        '
        Me.txt_quantidade.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_quantidade.Location = New System.Drawing.Point(606, 8)
        Me.txt_quantidade.Name = "txt_quantidade"
        Me.txt_quantidade.Size = New System.Drawing.Size(57, 20)
        Me.txt_quantidade.TabIndex = 4
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(569, 11)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(38, 13)
        Me.Label36.TabIndex = 3
        Me.Label36.Text = "Qtde."
        '
        'cmb_produto
        '
        Me.cmb_produto.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_produto.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmb_produto.FormattingEnabled = True
        Me.cmb_produto.Location = New System.Drawing.Point(137, 8)
        Me.cmb_produto.Name = "cmb_produto"
        Me.cmb_produto.Size = New System.Drawing.Size(356, 21)
        Me.cmb_produto.TabIndex = 2
        '
        'txt_produto
        '
        Me.txt_produto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_produto.Location = New System.Drawing.Point(60, 8)
        Me.txt_produto.Name = "txt_produto"
        Me.txt_produto.Size = New System.Drawing.Size(70, 20)
        Me.txt_produto.TabIndex = 1
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(9, 11)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(51, 13)
        Me.Label35.TabIndex = 0
        Me.Label35.Text = "Produto"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Panel4)
        Me.TabPage3.Controls.Add(Me.dbg_condicao_pagamento)
        Me.TabPage3.Controls.Add(Me.cmb_forma_pagamento)
        Me.TabPage3.Controls.Add(Me.Label46)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(975, 358)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Pagamentos"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Gray
        Me.Panel4.Controls.Add(Me.Label47)
        Me.Panel4.Location = New System.Drawing.Point(14, 38)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(329, 23)
        Me.Panel4.TabIndex = 4
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.White
        Me.Label47.Location = New System.Drawing.Point(89, 3)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(148, 15)
        Me.Label47.TabIndex = 3
        Me.Label47.Text = "Prazos de Pagamento"
        '
        'dbg_condicao_pagamento
        '
        Me.dbg_condicao_pagamento.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_condicao_pagamento.Location = New System.Drawing.Point(14, 61)
        Me.dbg_condicao_pagamento.Name = "dbg_condicao_pagamento"
        Me.dbg_condicao_pagamento.Size = New System.Drawing.Size(329, 292)
        Me.dbg_condicao_pagamento.TabIndex = 2
        '
        'cmb_forma_pagamento
        '
        Me.cmb_forma_pagamento.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_forma_pagamento.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmb_forma_pagamento.FormattingEnabled = True
        Me.cmb_forma_pagamento.Items.AddRange(New Object() {"0 - A Vista", "1 - A Prazo", "2 - Outros"})
        Me.cmb_forma_pagamento.Location = New System.Drawing.Point(142, 9)
        Me.cmb_forma_pagamento.Name = "cmb_forma_pagamento"
        Me.cmb_forma_pagamento.Size = New System.Drawing.Size(201, 21)
        Me.cmb_forma_pagamento.TabIndex = 1
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(11, 12)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(125, 13)
        Me.Label46.TabIndex = 0
        Me.Label46.Text = "Forma de pagamento"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.txt_peso_liquido)
        Me.TabPage4.Controls.Add(Me.Label63)
        Me.TabPage4.Controls.Add(Me.txt_peso_bruto)
        Me.TabPage4.Controls.Add(Me.Label62)
        Me.TabPage4.Controls.Add(Me.txt_nr_carga_volume)
        Me.TabPage4.Controls.Add(Me.Label61)
        Me.TabPage4.Controls.Add(Me.txt_marca_volume)
        Me.TabPage4.Controls.Add(Me.Label60)
        Me.TabPage4.Controls.Add(Me.txt_especie_volume)
        Me.TabPage4.Controls.Add(Me.Label59)
        Me.TabPage4.Controls.Add(Me.txt_quantidade_volume)
        Me.TabPage4.Controls.Add(Me.Label58)
        Me.TabPage4.Controls.Add(Me.txt_inscricao_transportadora)
        Me.TabPage4.Controls.Add(Me.Label57)
        Me.TabPage4.Controls.Add(Me.txt_cnpj_transportadora)
        Me.TabPage4.Controls.Add(Me.Label56)
        Me.TabPage4.Controls.Add(Me.cmb_uf_veiculo)
        Me.TabPage4.Controls.Add(Me.Label55)
        Me.TabPage4.Controls.Add(Me.txt_placa_veiculo)
        Me.TabPage4.Controls.Add(Me.Label54)
        Me.TabPage4.Controls.Add(Me.cmb_uf_transportadora)
        Me.TabPage4.Controls.Add(Me.Label53)
        Me.TabPage4.Controls.Add(Me.txt_municipio_transportadora)
        Me.TabPage4.Controls.Add(Me.Label52)
        Me.TabPage4.Controls.Add(Me.txt_complemento_transportadora)
        Me.TabPage4.Controls.Add(Me.Label51)
        Me.TabPage4.Controls.Add(Me.txt_endereco_transportadora)
        Me.TabPage4.Controls.Add(Me.Label50)
        Me.TabPage4.Controls.Add(Me.txt_transportadora)
        Me.TabPage4.Controls.Add(Me.Label49)
        Me.TabPage4.Controls.Add(Me.cmb_frete)
        Me.TabPage4.Controls.Add(Me.Label48)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(975, 358)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Transporte"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'txt_peso_liquido
        '
        Me.txt_peso_liquido.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_peso_liquido.Location = New System.Drawing.Point(299, 264)
        Me.txt_peso_liquido.Name = "txt_peso_liquido"
        Me.txt_peso_liquido.Size = New System.Drawing.Size(100, 20)
        Me.txt_peso_liquido.TabIndex = 31
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(215, 267)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(80, 13)
        Me.Label63.TabIndex = 30
        Me.Label63.Text = "Peso Liquido"
        '
        'txt_peso_bruto
        '
        Me.txt_peso_bruto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_peso_bruto.Location = New System.Drawing.Point(103, 264)
        Me.txt_peso_bruto.Name = "txt_peso_bruto"
        Me.txt_peso_bruto.Size = New System.Drawing.Size(100, 20)
        Me.txt_peso_bruto.TabIndex = 29
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(10, 267)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(69, 13)
        Me.Label62.TabIndex = 28
        Me.Label62.Text = "Peso Bruto"
        '
        'txt_nr_carga_volume
        '
        Me.txt_nr_carga_volume.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_nr_carga_volume.Location = New System.Drawing.Point(299, 236)
        Me.txt_nr_carga_volume.Name = "txt_nr_carga_volume"
        Me.txt_nr_carga_volume.Size = New System.Drawing.Size(100, 20)
        Me.txt_nr_carga_volume.TabIndex = 27
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(216, 239)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(61, 13)
        Me.Label61.TabIndex = 26
        Me.Label61.Text = "Nr. Carga"
        '
        'txt_marca_volume
        '
        Me.txt_marca_volume.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_marca_volume.Location = New System.Drawing.Point(103, 236)
        Me.txt_marca_volume.Name = "txt_marca_volume"
        Me.txt_marca_volume.Size = New System.Drawing.Size(100, 20)
        Me.txt_marca_volume.TabIndex = 25
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(9, 238)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(42, 13)
        Me.Label60.TabIndex = 24
        Me.Label60.Text = "Marca"
        '
        'txt_especie_volume
        '
        Me.txt_especie_volume.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_especie_volume.Location = New System.Drawing.Point(299, 208)
        Me.txt_especie_volume.Name = "txt_especie_volume"
        Me.txt_especie_volume.Size = New System.Drawing.Size(100, 20)
        Me.txt_especie_volume.TabIndex = 23
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(216, 211)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(52, 13)
        Me.Label59.TabIndex = 22
        Me.Label59.Text = "Espécie"
        '
        'txt_quantidade_volume
        '
        Me.txt_quantidade_volume.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_quantidade_volume.Location = New System.Drawing.Point(103, 208)
        Me.txt_quantidade_volume.Name = "txt_quantidade_volume"
        Me.txt_quantidade_volume.Size = New System.Drawing.Size(100, 20)
        Me.txt_quantidade_volume.TabIndex = 21
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(9, 211)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(72, 13)
        Me.Label58.TabIndex = 20
        Me.Label58.Text = "Quantidade"
        '
        'txt_inscricao_transportadora
        '
        Me.txt_inscricao_transportadora.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_inscricao_transportadora.Location = New System.Drawing.Point(353, 180)
        Me.txt_inscricao_transportadora.Name = "txt_inscricao_transportadora"
        Me.txt_inscricao_transportadora.Size = New System.Drawing.Size(178, 20)
        Me.txt_inscricao_transportadora.TabIndex = 19
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(295, 183)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(59, 13)
        Me.Label57.TabIndex = 18
        Me.Label57.Text = "Inscrição"
        '
        'txt_cnpj_transportadora
        '
        Me.txt_cnpj_transportadora.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_cnpj_transportadora.Location = New System.Drawing.Point(103, 180)
        Me.txt_cnpj_transportadora.Name = "txt_cnpj_transportadora"
        Me.txt_cnpj_transportadora.Size = New System.Drawing.Size(178, 20)
        Me.txt_cnpj_transportadora.TabIndex = 17
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(9, 183)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(38, 13)
        Me.Label56.TabIndex = 16
        Me.Label56.Text = "CNPJ"
        '
        'cmb_uf_veiculo
        '
        Me.cmb_uf_veiculo.FormattingEnabled = True
        Me.cmb_uf_veiculo.Location = New System.Drawing.Point(238, 150)
        Me.cmb_uf_veiculo.Name = "cmb_uf_veiculo"
        Me.cmb_uf_veiculo.Size = New System.Drawing.Size(43, 21)
        Me.cmb_uf_veiculo.TabIndex = 15
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(210, 153)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(23, 13)
        Me.Label55.TabIndex = 14
        Me.Label55.Text = "UF"
        '
        'txt_placa_veiculo
        '
        Me.txt_placa_veiculo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_placa_veiculo.Location = New System.Drawing.Point(103, 151)
        Me.txt_placa_veiculo.Name = "txt_placa_veiculo"
        Me.txt_placa_veiculo.Size = New System.Drawing.Size(100, 20)
        Me.txt_placa_veiculo.TabIndex = 13
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(9, 155)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(87, 13)
        Me.Label54.TabIndex = 12
        Me.Label54.Text = "Placa Veículo"
        '
        'cmb_uf_transportadora
        '
        Me.cmb_uf_transportadora.FormattingEnabled = True
        Me.cmb_uf_transportadora.Location = New System.Drawing.Point(639, 122)
        Me.cmb_uf_transportadora.Name = "cmb_uf_transportadora"
        Me.cmb_uf_transportadora.Size = New System.Drawing.Size(43, 21)
        Me.cmb_uf_transportadora.TabIndex = 11
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(611, 125)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(23, 13)
        Me.Label53.TabIndex = 10
        Me.Label53.Text = "UF"
        '
        'txt_municipio_transportadora
        '
        Me.txt_municipio_transportadora.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_municipio_transportadora.Location = New System.Drawing.Point(103, 123)
        Me.txt_municipio_transportadora.Name = "txt_municipio_transportadora"
        Me.txt_municipio_transportadora.Size = New System.Drawing.Size(502, 20)
        Me.txt_municipio_transportadora.TabIndex = 9
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(9, 126)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(61, 13)
        Me.Label52.TabIndex = 8
        Me.Label52.Text = "Municipio"
        '
        'txt_complemento_transportadora
        '
        Me.txt_complemento_transportadora.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_complemento_transportadora.Location = New System.Drawing.Point(103, 95)
        Me.txt_complemento_transportadora.Name = "txt_complemento_transportadora"
        Me.txt_complemento_transportadora.Size = New System.Drawing.Size(581, 20)
        Me.txt_complemento_transportadora.TabIndex = 7
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(9, 97)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(82, 13)
        Me.Label51.TabIndex = 6
        Me.Label51.Text = "Complemento"
        '
        'txt_endereco_transportadora
        '
        Me.txt_endereco_transportadora.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_endereco_transportadora.Location = New System.Drawing.Point(101, 70)
        Me.txt_endereco_transportadora.Name = "txt_endereco_transportadora"
        Me.txt_endereco_transportadora.Size = New System.Drawing.Size(581, 20)
        Me.txt_endereco_transportadora.TabIndex = 5
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(9, 70)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(61, 13)
        Me.Label50.TabIndex = 4
        Me.Label50.Text = "Endereço"
        '
        'txt_transportadora
        '
        Me.txt_transportadora.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_transportadora.Location = New System.Drawing.Point(103, 38)
        Me.txt_transportadora.Name = "txt_transportadora"
        Me.txt_transportadora.Size = New System.Drawing.Size(581, 20)
        Me.txt_transportadora.TabIndex = 3
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(8, 41)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(93, 13)
        Me.Label49.TabIndex = 2
        Me.Label49.Text = "Transportadora"
        '
        'cmb_frete
        '
        Me.cmb_frete.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_frete.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmb_frete.FormattingEnabled = True
        Me.cmb_frete.Items.AddRange(New Object() {"0 - Emitente", "1 - Destinatário"})
        Me.cmb_frete.Location = New System.Drawing.Point(103, 9)
        Me.cmb_frete.Name = "cmb_frete"
        Me.cmb_frete.Size = New System.Drawing.Size(170, 21)
        Me.cmb_frete.TabIndex = 1
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(8, 13)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(94, 13)
        Me.Label48.TabIndex = 0
        Me.Label48.Text = "Frete por conta"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Controls.Add(Me.txt_vlr_frete)
        Me.Panel2.Controls.Add(Me.Label30)
        Me.Panel2.Controls.Add(Me.txt_valor_ipi)
        Me.Panel2.Controls.Add(Me.Label29)
        Me.Panel2.Controls.Add(Me.txt_outras_despesas)
        Me.Panel2.Controls.Add(Me.Label28)
        Me.Panel2.Controls.Add(Me.Label27)
        Me.Panel2.Controls.Add(Me.txt_seguro)
        Me.Panel2.Controls.Add(Me.txt_vlr_icms_subst)
        Me.Panel2.Controls.Add(Me.Label26)
        Me.Panel2.Controls.Add(Me.txt_bc_icms_subst)
        Me.Panel2.Controls.Add(Me.Label25)
        Me.Panel2.Controls.Add(Me.txt_vlr_icms)
        Me.Panel2.Controls.Add(Me.Label24)
        Me.Panel2.Controls.Add(Me.Label23)
        Me.Panel2.Controls.Add(Me.txt_bc_icms)
        Me.Panel2.Location = New System.Drawing.Point(16, 415)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(983, 72)
        Me.Panel2.TabIndex = 7
        '
        'txt_vlr_frete
        '
        Me.txt_vlr_frete.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_vlr_frete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_vlr_frete.Location = New System.Drawing.Point(858, 39)
        Me.txt_vlr_frete.Name = "txt_vlr_frete"
        Me.txt_vlr_frete.Size = New System.Drawing.Size(100, 20)
        Me.txt_vlr_frete.TabIndex = 15
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(738, 43)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(87, 13)
        Me.Label30.TabIndex = 14
        Me.Label30.Text = "Valor do Frete"
        '
        'txt_valor_ipi
        '
        Me.txt_valor_ipi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_ipi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_ipi.Location = New System.Drawing.Point(613, 39)
        Me.txt_valor_ipi.Name = "txt_valor_ipi"
        Me.txt_valor_ipi.Size = New System.Drawing.Size(100, 20)
        Me.txt_valor_ipi.TabIndex = 13
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(468, 42)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(74, 13)
        Me.Label29.TabIndex = 12
        Me.Label29.Text = "Valor do IPI"
        '
        'txt_outras_despesas
        '
        Me.txt_outras_despesas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_outras_despesas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_outras_despesas.Location = New System.Drawing.Point(350, 38)
        Me.txt_outras_despesas.Name = "txt_outras_despesas"
        Me.txt_outras_despesas.Size = New System.Drawing.Size(100, 20)
        Me.txt_outras_despesas.TabIndex = 11
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(235, 42)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(103, 13)
        Me.Label28.TabIndex = 10
        Me.Label28.Text = "Outras Despesas"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(10, 42)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(98, 13)
        Me.Label27.TabIndex = 9
        Me.Label27.Text = "Valor do Seguro"
        '
        'txt_seguro
        '
        Me.txt_seguro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_seguro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_seguro.Location = New System.Drawing.Point(124, 38)
        Me.txt_seguro.Name = "txt_seguro"
        Me.txt_seguro.Size = New System.Drawing.Size(100, 20)
        Me.txt_seguro.TabIndex = 8
        '
        'txt_vlr_icms_subst
        '
        Me.txt_vlr_icms_subst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_vlr_icms_subst.Enabled = False
        Me.txt_vlr_icms_subst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_vlr_icms_subst.Location = New System.Drawing.Point(858, 12)
        Me.txt_vlr_icms_subst.Name = "txt_vlr_icms_subst"
        Me.txt_vlr_icms_subst.Size = New System.Drawing.Size(100, 20)
        Me.txt_vlr_icms_subst.TabIndex = 7
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(738, 16)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(110, 13)
        Me.Label26.TabIndex = 6
        Me.Label26.Text = "Valor ICMS Subst."
        '
        'txt_bc_icms_subst
        '
        Me.txt_bc_icms_subst.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_bc_icms_subst.Enabled = False
        Me.txt_bc_icms_subst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_bc_icms_subst.Location = New System.Drawing.Point(613, 12)
        Me.txt_bc_icms_subst.Name = "txt_bc_icms_subst"
        Me.txt_bc_icms_subst.Size = New System.Drawing.Size(100, 20)
        Me.txt_bc_icms_subst.TabIndex = 5
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(467, 16)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(142, 13)
        Me.Label25.TabIndex = 4
        Me.Label25.Text = "Base Calc. ICMS Subst."
        '
        'txt_vlr_icms
        '
        Me.txt_vlr_icms.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_vlr_icms.Enabled = False
        Me.txt_vlr_icms.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_vlr_icms.Location = New System.Drawing.Point(350, 12)
        Me.txt_vlr_icms.Name = "txt_vlr_icms"
        Me.txt_vlr_icms.Size = New System.Drawing.Size(100, 20)
        Me.txt_vlr_icms.TabIndex = 3
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(236, 15)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(88, 13)
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "Valor do ICMS"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(10, 14)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(102, 13)
        Me.Label23.TabIndex = 1
        Me.Label23.Text = "Base Calc. ICMS"
        '
        'txt_bc_icms
        '
        Me.txt_bc_icms.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_bc_icms.Enabled = False
        Me.txt_bc_icms.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_bc_icms.Location = New System.Drawing.Point(124, 11)
        Me.txt_bc_icms.Name = "txt_bc_icms"
        Me.txt_bc_icms.Size = New System.Drawing.Size(100, 20)
        Me.txt_bc_icms.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel3.Controls.Add(Me.txt_valor_total_nota)
        Me.Panel3.Controls.Add(Me.Label33)
        Me.Panel3.Controls.Add(Me.txt_valor_total_produtos)
        Me.Panel3.Controls.Add(Me.Label31)
        Me.Panel3.ForeColor = System.Drawing.Color.White
        Me.Panel3.Location = New System.Drawing.Point(15, 486)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(984, 35)
        Me.Panel3.TabIndex = 8
        '
        'txt_valor_total_nota
        '
        Me.txt_valor_total_nota.AutoSize = True
        Me.txt_valor_total_nota.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_total_nota.Location = New System.Drawing.Point(895, 10)
        Me.txt_valor_total_nota.Name = "txt_valor_total_nota"
        Me.txt_valor_total_nota.Size = New System.Drawing.Size(36, 16)
        Me.txt_valor_total_nota.TabIndex = 3
        Me.txt_valor_total_nota.Text = "0,00"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(745, 9)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(144, 16)
        Me.Label33.TabIndex = 2
        Me.Label33.Text = "Valor Total da Nota"
        '
        'txt_valor_total_produtos
        '
        Me.txt_valor_total_produtos.AutoSize = True
        Me.txt_valor_total_produtos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_total_produtos.Location = New System.Drawing.Point(682, 9)
        Me.txt_valor_total_produtos.Name = "txt_valor_total_produtos"
        Me.txt_valor_total_produtos.Size = New System.Drawing.Size(36, 16)
        Me.txt_valor_total_produtos.TabIndex = 1
        Me.txt_valor_total_produtos.Text = "0,00"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(484, 8)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(181, 16)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "Valor Total dos Produtos"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(759, 13)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(51, 13)
        Me.Label32.TabIndex = 9
        Me.Label32.Text = "Nat.Op."
        '
        'txt_natureza_operacao
        '
        Me.txt_natureza_operacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_natureza_operacao.Location = New System.Drawing.Point(813, 10)
        Me.txt_natureza_operacao.Name = "txt_natureza_operacao"
        Me.txt_natureza_operacao.Size = New System.Drawing.Size(182, 20)
        Me.txt_natureza_operacao.TabIndex = 10
        '
        'bt_emitir
        '
        Me.bt_emitir.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.bt_emitir.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_emitir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_emitir.Location = New System.Drawing.Point(15, 527)
        Me.bt_emitir.Name = "bt_emitir"
        Me.bt_emitir.Size = New System.Drawing.Size(130, 36)
        Me.bt_emitir.TabIndex = 11
        Me.bt_emitir.Text = "Emitir Nota"
        Me.bt_emitir.UseVisualStyleBackColor = False
        '
        'Frm_cad_nfe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1012, 588)
        Me.Controls.Add(Me.cmb_tipo_emissao)
        Me.Controls.Add(Me.bt_emitir)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.txt_natureza_operacao)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.dt_data_saida)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dt_data_emissao)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt_nr_nota)
        Me.Controls.Add(Me.Label1)
        Me.KeyPreview = True
        Me.Name = "Frm_cad_nfe"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "NFe - Nota Fiscal eletrônica"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.dbg_produto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.dbg_condicao_pagamento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
