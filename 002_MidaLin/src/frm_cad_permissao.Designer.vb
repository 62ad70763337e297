<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_permissao
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_usuario = New System.Windows.Forms.TextBox()
        Me.cmb_usuario = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chk_ferramentas_cupom = New System.Windows.Forms.CheckBox()
        Me.chk_controle_produto = New System.Windows.Forms.CheckBox()
        Me.chk_cadastro_entrega = New System.Windows.Forms.CheckBox()
        Me.chk_cad_usuario = New System.Windows.Forms.CheckBox()
        Me.chk_cad_produto = New System.Windows.Forms.CheckBox()
        Me.chk_cad_mesa = New System.Windows.Forms.CheckBox()
        Me.chk_cad_fornecedor = New System.Windows.Forms.CheckBox()
        Me.chk_cad_familia = New System.Windows.Forms.CheckBox()
        Me.chk_cad_estoque = New System.Windows.Forms.CheckBox()
        Me.chk_cad_empresa = New System.Windows.Forms.CheckBox()
        Me.chk_cad_ct_rec = New System.Windows.Forms.CheckBox()
        Me.chk_cad_ct_pagar = New System.Windows.Forms.CheckBox()
        Me.chk_cad_cliente = New System.Windows.Forms.CheckBox()
        Me.chk_cad_bairro = New System.Windows.Forms.CheckBox()
        Me.chk_lcto_caixa = New System.Windows.Forms.CheckBox()
        Me.chk_configuracao_welriza = New System.Windows.Forms.CheckBox()
        Me.chk_cad_composicao_produto = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.chk_pesq_mov_produto = New System.Windows.Forms.CheckBox()
        Me.chk_pesq_nf_entrada = New System.Windows.Forms.CheckBox()
        Me.chk_produto_cliente = New System.Windows.Forms.CheckBox()
        Me.chk_pesq_movimento_despesa = New System.Windows.Forms.CheckBox()
        Me.chk_pesq_entrega = New System.Windows.Forms.CheckBox()
        Me.chk_compara_periodo = New System.Windows.Forms.CheckBox()
        Me.chk_pesq_kardex = New System.Windows.Forms.CheckBox()
        Me.chk_pesq_cupom = New System.Windows.Forms.CheckBox()
        Me.chk_pesq_log = New System.Windows.Forms.CheckBox()
        Me.chk_pesq_gerencia = New System.Windows.Forms.CheckBox()
        Me.chk_pesq_resumo_produtos_vendidos = New System.Windows.Forms.CheckBox()
        Me.chk_pesq_itens_excluidos = New System.Windows.Forms.CheckBox()
        Me.chk_pesq_apuracao_caixa = New System.Windows.Forms.CheckBox()
        Me.chk_pesq_produto = New System.Windows.Forms.CheckBox()
        Me.chk_pesq_cliente = New System.Windows.Forms.CheckBox()
        Me.chk_carregar_pesquisa_gerencial = New System.Windows.Forms.CheckBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.chk_imp_ficha_tecnica = New System.Windows.Forms.CheckBox()
        Me.chk_pesq_cartao = New System.Windows.Forms.CheckBox()
        Me.chk_rel_atend_garcom = New System.Windows.Forms.CheckBox()
        Me.chk_rel_produtos_vendidos = New System.Windows.Forms.CheckBox()
        Me.chk_rel_vendas = New System.Windows.Forms.CheckBox()
        Me.chk_rel_lista_preco = New System.Windows.Forms.CheckBox()
        Me.chk_rel_lista_estoque = New System.Windows.Forms.CheckBox()
        Me.chk_rel_fornecedor = New System.Windows.Forms.CheckBox()
        Me.chk_rel_estoque_minimo_maximo = New System.Windows.Forms.CheckBox()
        Me.chk_rel_contas_receber = New System.Windows.Forms.CheckBox()
        Me.chk_rel_contas_pagar = New System.Windows.Forms.CheckBox()
        Me.chk_rel_cliente = New System.Windows.Forms.CheckBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.chk_permite_cancelar_mesa = New System.Windows.Forms.CheckBox()
        Me.chk_pesq_avaliacao = New System.Windows.Forms.CheckBox()
        Me.chk_pesq_venda_welriza = New System.Windows.Forms.CheckBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.chk_excluir_venda_finalizada = New System.Windows.Forms.CheckBox()
        Me.chk_cad_nf_entrada = New System.Windows.Forms.CheckBox()
        Me.chk_baixa_contas_receber = New System.Windows.Forms.CheckBox()
        Me.chk_baixa_varios_titulos_cp = New System.Windows.Forms.CheckBox()
        Me.chk_permite_cancelar_item = New System.Windows.Forms.CheckBox()
        Me.chk_diminuir_estoque = New System.Windows.Forms.CheckBox()
        Me.chk_abre_caixa = New System.Windows.Forms.CheckBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.bt_salvar = New System.Windows.Forms.Button()
        Me.bt_limpar = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.chk_pesq_ult_pedido = New System.Windows.Forms.CheckBox()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(12, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Usuário"
        '
        'txt_usuario
        '
        Me.txt_usuario.Enabled = False
        Me.txt_usuario.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_usuario.Location = New System.Drawing.Point(68, 10)
        Me.txt_usuario.Name = "txt_usuario"
        Me.txt_usuario.Size = New System.Drawing.Size(100, 21)
        Me.txt_usuario.TabIndex = 1
        '
        'cmb_usuario
        '
        Me.cmb_usuario.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_usuario.FormattingEnabled = True
        Me.cmb_usuario.Location = New System.Drawing.Point(174, 9)
        Me.cmb_usuario.Name = "cmb_usuario"
        Me.cmb_usuario.Size = New System.Drawing.Size(851, 23)
        Me.cmb_usuario.TabIndex = 2
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.chk_ferramentas_cupom)
        Me.Panel1.Controls.Add(Me.chk_controle_produto)
        Me.Panel1.Controls.Add(Me.chk_cadastro_entrega)
        Me.Panel1.Controls.Add(Me.chk_cad_usuario)
        Me.Panel1.Controls.Add(Me.chk_cad_produto)
        Me.Panel1.Controls.Add(Me.chk_cad_mesa)
        Me.Panel1.Controls.Add(Me.chk_cad_fornecedor)
        Me.Panel1.Controls.Add(Me.chk_cad_familia)
        Me.Panel1.Controls.Add(Me.chk_cad_estoque)
        Me.Panel1.Controls.Add(Me.chk_cad_empresa)
        Me.Panel1.Controls.Add(Me.chk_cad_ct_rec)
        Me.Panel1.Controls.Add(Me.chk_cad_ct_pagar)
        Me.Panel1.Controls.Add(Me.chk_cad_cliente)
        Me.Panel1.Controls.Add(Me.chk_cad_bairro)
        Me.Panel1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(10, 81)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(246, 410)
        Me.Panel1.TabIndex = 3
        '
        'chk_ferramentas_cupom
        '
        Me.chk_ferramentas_cupom.AutoSize = True
        Me.chk_ferramentas_cupom.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_ferramentas_cupom.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_ferramentas_cupom.Location = New System.Drawing.Point(10, 335)
        Me.chk_ferramentas_cupom.Name = "chk_ferramentas_cupom"
        Me.chk_ferramentas_cupom.Size = New System.Drawing.Size(138, 19)
        Me.chk_ferramentas_cupom.TabIndex = 15
        Me.chk_ferramentas_cupom.Text = "Ferramentas Cupom"
        Me.chk_ferramentas_cupom.UseVisualStyleBackColor = True
        '
        'chk_controle_produto
        '
        Me.chk_controle_produto.AutoSize = True
        Me.chk_controle_produto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_controle_produto.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_controle_produto.Location = New System.Drawing.Point(10, 310)
        Me.chk_controle_produto.Name = "chk_controle_produto"
        Me.chk_controle_produto.Size = New System.Drawing.Size(132, 19)
        Me.chk_controle_produto.TabIndex = 14
        Me.chk_controle_produto.Text = "Controle de produto"
        Me.chk_controle_produto.UseVisualStyleBackColor = True
        '
        'chk_cadastro_entrega
        '
        Me.chk_cadastro_entrega.AutoSize = True
        Me.chk_cadastro_entrega.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_cadastro_entrega.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_cadastro_entrega.Location = New System.Drawing.Point(10, 285)
        Me.chk_cadastro_entrega.Name = "chk_cadastro_entrega"
        Me.chk_cadastro_entrega.Size = New System.Drawing.Size(136, 19)
        Me.chk_cadastro_entrega.TabIndex = 13
        Me.chk_cadastro_entrega.Text = "Cadastro de entrega"
        Me.chk_cadastro_entrega.UseVisualStyleBackColor = True
        '
        'chk_cad_usuario
        '
        Me.chk_cad_usuario.AutoSize = True
        Me.chk_cad_usuario.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_cad_usuario.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_cad_usuario.Location = New System.Drawing.Point(10, 260)
        Me.chk_cad_usuario.Name = "chk_cad_usuario"
        Me.chk_cad_usuario.Size = New System.Drawing.Size(136, 19)
        Me.chk_cad_usuario.TabIndex = 11
        Me.chk_cad_usuario.Text = "Cadastro de usuário"
        Me.chk_cad_usuario.UseVisualStyleBackColor = True
        '
        'chk_cad_produto
        '
        Me.chk_cad_produto.AutoSize = True
        Me.chk_cad_produto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_cad_produto.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_cad_produto.Location = New System.Drawing.Point(10, 235)
        Me.chk_cad_produto.Name = "chk_cad_produto"
        Me.chk_cad_produto.Size = New System.Drawing.Size(136, 19)
        Me.chk_cad_produto.TabIndex = 10
        Me.chk_cad_produto.Text = "Cadastro de produto"
        Me.chk_cad_produto.UseVisualStyleBackColor = True
        '
        'chk_cad_mesa
        '
        Me.chk_cad_mesa.AutoSize = True
        Me.chk_cad_mesa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_cad_mesa.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_cad_mesa.Location = New System.Drawing.Point(10, 210)
        Me.chk_cad_mesa.Name = "chk_cad_mesa"
        Me.chk_cad_mesa.Size = New System.Drawing.Size(126, 19)
        Me.chk_cad_mesa.TabIndex = 9
        Me.chk_cad_mesa.Text = "Cadastro de mesa"
        Me.chk_cad_mesa.UseVisualStyleBackColor = True
        '
        'chk_cad_fornecedor
        '
        Me.chk_cad_fornecedor.AutoSize = True
        Me.chk_cad_fornecedor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_cad_fornecedor.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_cad_fornecedor.Location = New System.Drawing.Point(10, 185)
        Me.chk_cad_fornecedor.Name = "chk_cad_fornecedor"
        Me.chk_cad_fornecedor.Size = New System.Drawing.Size(153, 19)
        Me.chk_cad_fornecedor.TabIndex = 8
        Me.chk_cad_fornecedor.Text = "Cadastro de fornecedor"
        Me.chk_cad_fornecedor.UseVisualStyleBackColor = True
        '
        'chk_cad_familia
        '
        Me.chk_cad_familia.AutoSize = True
        Me.chk_cad_familia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_cad_familia.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_cad_familia.Location = New System.Drawing.Point(10, 160)
        Me.chk_cad_familia.Name = "chk_cad_familia"
        Me.chk_cad_familia.Size = New System.Drawing.Size(131, 19)
        Me.chk_cad_familia.TabIndex = 7
        Me.chk_cad_familia.Text = "Cadastro de familia"
        Me.chk_cad_familia.UseVisualStyleBackColor = True
        '
        'chk_cad_estoque
        '
        Me.chk_cad_estoque.AutoSize = True
        Me.chk_cad_estoque.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_cad_estoque.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_cad_estoque.Location = New System.Drawing.Point(10, 135)
        Me.chk_cad_estoque.Name = "chk_cad_estoque"
        Me.chk_cad_estoque.Size = New System.Drawing.Size(139, 19)
        Me.chk_cad_estoque.TabIndex = 6
        Me.chk_cad_estoque.Text = "Cadastro de estoque"
        Me.chk_cad_estoque.UseVisualStyleBackColor = True
        '
        'chk_cad_empresa
        '
        Me.chk_cad_empresa.AutoSize = True
        Me.chk_cad_empresa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_cad_empresa.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_cad_empresa.Location = New System.Drawing.Point(10, 110)
        Me.chk_cad_empresa.Name = "chk_cad_empresa"
        Me.chk_cad_empresa.Size = New System.Drawing.Size(144, 19)
        Me.chk_cad_empresa.TabIndex = 5
        Me.chk_cad_empresa.Text = "Cadastro de empresa"
        Me.chk_cad_empresa.UseVisualStyleBackColor = True
        '
        'chk_cad_ct_rec
        '
        Me.chk_cad_ct_rec.AutoSize = True
        Me.chk_cad_ct_rec.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_cad_ct_rec.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_cad_ct_rec.Location = New System.Drawing.Point(10, 85)
        Me.chk_cad_ct_rec.Name = "chk_cad_ct_rec"
        Me.chk_cad_ct_rec.Size = New System.Drawing.Size(186, 19)
        Me.chk_cad_ct_rec.TabIndex = 4
        Me.chk_cad_ct_rec.Text = "Cadastro de contas a receber"
        Me.chk_cad_ct_rec.UseVisualStyleBackColor = True
        '
        'chk_cad_ct_pagar
        '
        Me.chk_cad_ct_pagar.AutoSize = True
        Me.chk_cad_ct_pagar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_cad_ct_pagar.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_cad_ct_pagar.Location = New System.Drawing.Point(10, 60)
        Me.chk_cad_ct_pagar.Name = "chk_cad_ct_pagar"
        Me.chk_cad_ct_pagar.Size = New System.Drawing.Size(176, 19)
        Me.chk_cad_ct_pagar.TabIndex = 3
        Me.chk_cad_ct_pagar.Text = "Cadastro de contas a pagar"
        Me.chk_cad_ct_pagar.UseVisualStyleBackColor = True
        '
        'chk_cad_cliente
        '
        Me.chk_cad_cliente.AutoSize = True
        Me.chk_cad_cliente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_cad_cliente.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_cad_cliente.Location = New System.Drawing.Point(10, 35)
        Me.chk_cad_cliente.Name = "chk_cad_cliente"
        Me.chk_cad_cliente.Size = New System.Drawing.Size(130, 19)
        Me.chk_cad_cliente.TabIndex = 1
        Me.chk_cad_cliente.Text = "Cadastro de cliente"
        Me.chk_cad_cliente.UseVisualStyleBackColor = True
        '
        'chk_cad_bairro
        '
        Me.chk_cad_bairro.AutoSize = True
        Me.chk_cad_bairro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_cad_bairro.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_cad_bairro.Location = New System.Drawing.Point(10, 10)
        Me.chk_cad_bairro.Name = "chk_cad_bairro"
        Me.chk_cad_bairro.Size = New System.Drawing.Size(126, 19)
        Me.chk_cad_bairro.TabIndex = 0
        Me.chk_cad_bairro.Text = "Cadastro de bairro"
        Me.chk_cad_bairro.UseVisualStyleBackColor = True
        '
        'chk_lcto_caixa
        '
        Me.chk_lcto_caixa.AutoSize = True
        Me.chk_lcto_caixa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_lcto_caixa.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_lcto_caixa.Location = New System.Drawing.Point(10, 35)
        Me.chk_lcto_caixa.Name = "chk_lcto_caixa"
        Me.chk_lcto_caixa.Size = New System.Drawing.Size(140, 19)
        Me.chk_lcto_caixa.TabIndex = 12
        Me.chk_lcto_caixa.Text = "Lançamento de caixa"
        Me.chk_lcto_caixa.UseVisualStyleBackColor = True
        '
        'chk_configuracao_welriza
        '
        Me.chk_configuracao_welriza.AutoSize = True
        Me.chk_configuracao_welriza.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_configuracao_welriza.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_configuracao_welriza.Location = New System.Drawing.Point(10, 285)
        Me.chk_configuracao_welriza.Name = "chk_configuracao_welriza"
        Me.chk_configuracao_welriza.Size = New System.Drawing.Size(144, 19)
        Me.chk_configuracao_welriza.TabIndex = 16
        Me.chk_configuracao_welriza.Text = "Configuração Welriza"
        Me.chk_configuracao_welriza.UseVisualStyleBackColor = True
        '
        'chk_cad_composicao_produto
        '
        Me.chk_cad_composicao_produto.AutoSize = True
        Me.chk_cad_composicao_produto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_cad_composicao_produto.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_cad_composicao_produto.Location = New System.Drawing.Point(10, 360)
        Me.chk_cad_composicao_produto.Name = "chk_cad_composicao_produto"
        Me.chk_cad_composicao_produto.Size = New System.Drawing.Size(224, 19)
        Me.chk_cad_composicao_produto.TabIndex = 2
        Me.chk_cad_composicao_produto.Text = "Cadastro de composição de produto"
        Me.chk_cad_composicao_produto.UseVisualStyleBackColor = True
        Me.chk_cad_composicao_produto.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(10, 44)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(246, 42)
        Me.Panel2.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(7, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Cadastros"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Silver
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel3.Location = New System.Drawing.Point(246, 44)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(277, 42)
        Me.Panel3.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(20, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 16)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Pesquisas"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.Controls.Add(Me.chk_pesq_ult_pedido)
        Me.Panel4.Controls.Add(Me.chk_pesq_mov_produto)
        Me.Panel4.Controls.Add(Me.chk_pesq_nf_entrada)
        Me.Panel4.Controls.Add(Me.chk_produto_cliente)
        Me.Panel4.Controls.Add(Me.chk_pesq_movimento_despesa)
        Me.Panel4.Controls.Add(Me.chk_pesq_entrega)
        Me.Panel4.Controls.Add(Me.chk_compara_periodo)
        Me.Panel4.Controls.Add(Me.chk_pesq_kardex)
        Me.Panel4.Controls.Add(Me.chk_pesq_cupom)
        Me.Panel4.Controls.Add(Me.chk_pesq_log)
        Me.Panel4.Controls.Add(Me.chk_pesq_gerencia)
        Me.Panel4.Controls.Add(Me.chk_pesq_resumo_produtos_vendidos)
        Me.Panel4.Controls.Add(Me.chk_pesq_itens_excluidos)
        Me.Panel4.Controls.Add(Me.chk_pesq_apuracao_caixa)
        Me.Panel4.Controls.Add(Me.chk_pesq_produto)
        Me.Panel4.Controls.Add(Me.chk_pesq_cliente)
        Me.Panel4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel4.Location = New System.Drawing.Point(262, 81)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(258, 410)
        Me.Panel4.TabIndex = 5
        '
        'chk_pesq_mov_produto
        '
        Me.chk_pesq_mov_produto.AutoSize = True
        Me.chk_pesq_mov_produto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_pesq_mov_produto.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_pesq_mov_produto.Location = New System.Drawing.Point(10, 360)
        Me.chk_pesq_mov_produto.Name = "chk_pesq_mov_produto"
        Me.chk_pesq_mov_produto.Size = New System.Drawing.Size(201, 19)
        Me.chk_pesq_mov_produto.TabIndex = 16
        Me.chk_pesq_mov_produto.Text = "Pesquisa Movimento do Produto"
        Me.chk_pesq_mov_produto.UseVisualStyleBackColor = True
        '
        'chk_pesq_nf_entrada
        '
        Me.chk_pesq_nf_entrada.AutoSize = True
        Me.chk_pesq_nf_entrada.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_pesq_nf_entrada.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_pesq_nf_entrada.Location = New System.Drawing.Point(10, 335)
        Me.chk_pesq_nf_entrada.Name = "chk_pesq_nf_entrada"
        Me.chk_pesq_nf_entrada.Size = New System.Drawing.Size(141, 19)
        Me.chk_pesq_nf_entrada.TabIndex = 15
        Me.chk_pesq_nf_entrada.Text = "Pesquisa NF Entrada"
        Me.chk_pesq_nf_entrada.UseVisualStyleBackColor = True
        '
        'chk_produto_cliente
        '
        Me.chk_produto_cliente.AutoSize = True
        Me.chk_produto_cliente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_produto_cliente.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_produto_cliente.Location = New System.Drawing.Point(10, 310)
        Me.chk_produto_cliente.Name = "chk_produto_cliente"
        Me.chk_produto_cliente.Size = New System.Drawing.Size(182, 19)
        Me.chk_produto_cliente.TabIndex = 14
        Me.chk_produto_cliente.Text = "Pesquisa Produto por cliente"
        Me.chk_produto_cliente.UseVisualStyleBackColor = True
        '
        'chk_pesq_movimento_despesa
        '
        Me.chk_pesq_movimento_despesa.AutoSize = True
        Me.chk_pesq_movimento_despesa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_pesq_movimento_despesa.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_pesq_movimento_despesa.Location = New System.Drawing.Point(10, 285)
        Me.chk_pesq_movimento_despesa.Name = "chk_pesq_movimento_despesa"
        Me.chk_pesq_movimento_despesa.Size = New System.Drawing.Size(192, 19)
        Me.chk_pesq_movimento_despesa.TabIndex = 13
        Me.chk_pesq_movimento_despesa.Text = "Pesquisa Movimento Despesa"
        Me.chk_pesq_movimento_despesa.UseVisualStyleBackColor = True
        '
        'chk_pesq_entrega
        '
        Me.chk_pesq_entrega.AutoSize = True
        Me.chk_pesq_entrega.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_pesq_entrega.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_pesq_entrega.Location = New System.Drawing.Point(10, 260)
        Me.chk_pesq_entrega.Name = "chk_pesq_entrega"
        Me.chk_pesq_entrega.Size = New System.Drawing.Size(129, 19)
        Me.chk_pesq_entrega.TabIndex = 12
        Me.chk_pesq_entrega.Text = "Pesquisa Entregas"
        Me.chk_pesq_entrega.UseVisualStyleBackColor = True
        '
        'chk_compara_periodo
        '
        Me.chk_compara_periodo.AutoSize = True
        Me.chk_compara_periodo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_compara_periodo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_compara_periodo.Location = New System.Drawing.Point(10, 235)
        Me.chk_compara_periodo.Name = "chk_compara_periodo"
        Me.chk_compara_periodo.Size = New System.Drawing.Size(221, 19)
        Me.chk_compara_periodo.TabIndex = 11
        Me.chk_compara_periodo.Text = "Pesquisa Comparação de Periodos"
        Me.chk_compara_periodo.UseVisualStyleBackColor = True
        '
        'chk_pesq_kardex
        '
        Me.chk_pesq_kardex.AutoSize = True
        Me.chk_pesq_kardex.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_pesq_kardex.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_pesq_kardex.Location = New System.Drawing.Point(10, 210)
        Me.chk_pesq_kardex.Name = "chk_pesq_kardex"
        Me.chk_pesq_kardex.Size = New System.Drawing.Size(117, 19)
        Me.chk_pesq_kardex.TabIndex = 10
        Me.chk_pesq_kardex.Text = "Pesquisa Kardex"
        Me.chk_pesq_kardex.UseVisualStyleBackColor = True
        '
        'chk_pesq_cupom
        '
        Me.chk_pesq_cupom.AutoSize = True
        Me.chk_pesq_cupom.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_pesq_cupom.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_pesq_cupom.Location = New System.Drawing.Point(10, 185)
        Me.chk_pesq_cupom.Name = "chk_pesq_cupom"
        Me.chk_pesq_cupom.Size = New System.Drawing.Size(156, 19)
        Me.chk_pesq_cupom.TabIndex = 9
        Me.chk_pesq_cupom.Text = "Pesquisa Cupom Fiscal"
        Me.chk_pesq_cupom.UseVisualStyleBackColor = True
        '
        'chk_pesq_log
        '
        Me.chk_pesq_log.AutoSize = True
        Me.chk_pesq_log.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_pesq_log.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_pesq_log.Location = New System.Drawing.Point(10, 160)
        Me.chk_pesq_log.Name = "chk_pesq_log"
        Me.chk_pesq_log.Size = New System.Drawing.Size(104, 19)
        Me.chk_pesq_log.TabIndex = 8
        Me.chk_pesq_log.Text = "Pesquisa LOG"
        Me.chk_pesq_log.UseVisualStyleBackColor = True
        '
        'chk_pesq_gerencia
        '
        Me.chk_pesq_gerencia.AutoSize = True
        Me.chk_pesq_gerencia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_pesq_gerencia.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_pesq_gerencia.Location = New System.Drawing.Point(10, 135)
        Me.chk_pesq_gerencia.Name = "chk_pesq_gerencia"
        Me.chk_pesq_gerencia.Size = New System.Drawing.Size(129, 19)
        Me.chk_pesq_gerencia.TabIndex = 7
        Me.chk_pesq_gerencia.Text = "Pesquisa Gerência"
        Me.chk_pesq_gerencia.UseVisualStyleBackColor = True
        '
        'chk_pesq_resumo_produtos_vendidos
        '
        Me.chk_pesq_resumo_produtos_vendidos.AutoSize = True
        Me.chk_pesq_resumo_produtos_vendidos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_pesq_resumo_produtos_vendidos.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_pesq_resumo_produtos_vendidos.Location = New System.Drawing.Point(10, 110)
        Me.chk_pesq_resumo_produtos_vendidos.Name = "chk_pesq_resumo_produtos_vendidos"
        Me.chk_pesq_resumo_produtos_vendidos.Size = New System.Drawing.Size(200, 19)
        Me.chk_pesq_resumo_produtos_vendidos.TabIndex = 6
        Me.chk_pesq_resumo_produtos_vendidos.Text = "Pesquisa de Produtos Vendidos"
        Me.chk_pesq_resumo_produtos_vendidos.UseVisualStyleBackColor = True
        '
        'chk_pesq_itens_excluidos
        '
        Me.chk_pesq_itens_excluidos.AutoSize = True
        Me.chk_pesq_itens_excluidos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_pesq_itens_excluidos.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_pesq_itens_excluidos.Location = New System.Drawing.Point(10, 85)
        Me.chk_pesq_itens_excluidos.Name = "chk_pesq_itens_excluidos"
        Me.chk_pesq_itens_excluidos.Size = New System.Drawing.Size(105, 19)
        Me.chk_pesq_itens_excluidos.TabIndex = 5
        Me.chk_pesq_itens_excluidos.Text = "Itens excluidos"
        Me.chk_pesq_itens_excluidos.UseVisualStyleBackColor = True
        '
        'chk_pesq_apuracao_caixa
        '
        Me.chk_pesq_apuracao_caixa.AutoSize = True
        Me.chk_pesq_apuracao_caixa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_pesq_apuracao_caixa.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_pesq_apuracao_caixa.Location = New System.Drawing.Point(10, 60)
        Me.chk_pesq_apuracao_caixa.Name = "chk_pesq_apuracao_caixa"
        Me.chk_pesq_apuracao_caixa.Size = New System.Drawing.Size(179, 19)
        Me.chk_pesq_apuracao_caixa.TabIndex = 4
        Me.chk_pesq_apuracao_caixa.Text = "Pesquisa apuração de caixa"
        Me.chk_pesq_apuracao_caixa.UseVisualStyleBackColor = True
        '
        'chk_pesq_produto
        '
        Me.chk_pesq_produto.AutoSize = True
        Me.chk_pesq_produto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_pesq_produto.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_pesq_produto.Location = New System.Drawing.Point(10, 35)
        Me.chk_pesq_produto.Name = "chk_pesq_produto"
        Me.chk_pesq_produto.Size = New System.Drawing.Size(138, 19)
        Me.chk_pesq_produto.TabIndex = 3
        Me.chk_pesq_produto.Text = "Pesquisa de produto"
        Me.chk_pesq_produto.UseVisualStyleBackColor = True
        '
        'chk_pesq_cliente
        '
        Me.chk_pesq_cliente.AutoSize = True
        Me.chk_pesq_cliente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_pesq_cliente.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_pesq_cliente.Location = New System.Drawing.Point(10, 10)
        Me.chk_pesq_cliente.Name = "chk_pesq_cliente"
        Me.chk_pesq_cliente.Size = New System.Drawing.Size(132, 19)
        Me.chk_pesq_cliente.TabIndex = 1
        Me.chk_pesq_cliente.Text = "Pesquisa de cliente"
        Me.chk_pesq_cliente.UseVisualStyleBackColor = True
        '
        'chk_carregar_pesquisa_gerencial
        '
        Me.chk_carregar_pesquisa_gerencial.AutoSize = True
        Me.chk_carregar_pesquisa_gerencial.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_carregar_pesquisa_gerencial.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_carregar_pesquisa_gerencial.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chk_carregar_pesquisa_gerencial.Location = New System.Drawing.Point(9, 360)
        Me.chk_carregar_pesquisa_gerencial.Name = "chk_carregar_pesquisa_gerencial"
        Me.chk_carregar_pesquisa_gerencial.Size = New System.Drawing.Size(195, 19)
        Me.chk_carregar_pesquisa_gerencial.TabIndex = 6
        Me.chk_carregar_pesquisa_gerencial.Text = "Pesquisa Gerencial Automatico"
        Me.chk_carregar_pesquisa_gerencial.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Silver
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel5.Location = New System.Drawing.Point(517, 44)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(509, 42)
        Me.Panel5.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(251, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(109, 16)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Movimentação"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(7, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 16)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Relatórios"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.Controls.Add(Me.chk_imp_ficha_tecnica)
        Me.Panel6.Controls.Add(Me.chk_pesq_cartao)
        Me.Panel6.Controls.Add(Me.chk_rel_atend_garcom)
        Me.Panel6.Controls.Add(Me.chk_carregar_pesquisa_gerencial)
        Me.Panel6.Controls.Add(Me.chk_rel_produtos_vendidos)
        Me.Panel6.Controls.Add(Me.chk_rel_vendas)
        Me.Panel6.Controls.Add(Me.chk_rel_lista_preco)
        Me.Panel6.Controls.Add(Me.chk_rel_lista_estoque)
        Me.Panel6.Controls.Add(Me.chk_rel_fornecedor)
        Me.Panel6.Controls.Add(Me.chk_rel_estoque_minimo_maximo)
        Me.Panel6.Controls.Add(Me.chk_rel_contas_receber)
        Me.Panel6.Controls.Add(Me.chk_rel_contas_pagar)
        Me.Panel6.Controls.Add(Me.chk_rel_cliente)
        Me.Panel6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel6.Location = New System.Drawing.Point(517, 81)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(246, 410)
        Me.Panel6.TabIndex = 5
        '
        'chk_imp_ficha_tecnica
        '
        Me.chk_imp_ficha_tecnica.AutoSize = True
        Me.chk_imp_ficha_tecnica.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_imp_ficha_tecnica.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_imp_ficha_tecnica.Location = New System.Drawing.Point(10, 260)
        Me.chk_imp_ficha_tecnica.Name = "chk_imp_ficha_tecnica"
        Me.chk_imp_ficha_tecnica.Size = New System.Drawing.Size(157, 19)
        Me.chk_imp_ficha_tecnica.TabIndex = 11
        Me.chk_imp_ficha_tecnica.Text = "Relação de ficha técnica"
        Me.chk_imp_ficha_tecnica.UseVisualStyleBackColor = True
        '
        'chk_pesq_cartao
        '
        Me.chk_pesq_cartao.AutoSize = True
        Me.chk_pesq_cartao.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_pesq_cartao.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_pesq_cartao.Location = New System.Drawing.Point(10, 235)
        Me.chk_pesq_cartao.Name = "chk_pesq_cartao"
        Me.chk_pesq_cartao.Size = New System.Drawing.Size(195, 19)
        Me.chk_pesq_cartao.TabIndex = 10
        Me.chk_pesq_cartao.Text = "Pesquisa cartão Débito/Crédito"
        Me.chk_pesq_cartao.UseVisualStyleBackColor = True
        '
        'chk_rel_atend_garcom
        '
        Me.chk_rel_atend_garcom.AutoSize = True
        Me.chk_rel_atend_garcom.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_rel_atend_garcom.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_rel_atend_garcom.Location = New System.Drawing.Point(10, 210)
        Me.chk_rel_atend_garcom.Name = "chk_rel_atend_garcom"
        Me.chk_rel_atend_garcom.Size = New System.Drawing.Size(185, 19)
        Me.chk_rel_atend_garcom.TabIndex = 9
        Me.chk_rel_atend_garcom.Text = "Relação de atend. do garçom"
        Me.chk_rel_atend_garcom.UseVisualStyleBackColor = True
        '
        'chk_rel_produtos_vendidos
        '
        Me.chk_rel_produtos_vendidos.AutoSize = True
        Me.chk_rel_produtos_vendidos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_rel_produtos_vendidos.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_rel_produtos_vendidos.Location = New System.Drawing.Point(11, 322)
        Me.chk_rel_produtos_vendidos.Name = "chk_rel_produtos_vendidos"
        Me.chk_rel_produtos_vendidos.Size = New System.Drawing.Size(191, 19)
        Me.chk_rel_produtos_vendidos.TabIndex = 8
        Me.chk_rel_produtos_vendidos.Text = "Relação de produtos vendidos"
        Me.chk_rel_produtos_vendidos.UseVisualStyleBackColor = True
        Me.chk_rel_produtos_vendidos.Visible = False
        '
        'chk_rel_vendas
        '
        Me.chk_rel_vendas.AutoSize = True
        Me.chk_rel_vendas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_rel_vendas.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_rel_vendas.Location = New System.Drawing.Point(10, 185)
        Me.chk_rel_vendas.Name = "chk_rel_vendas"
        Me.chk_rel_vendas.Size = New System.Drawing.Size(129, 19)
        Me.chk_rel_vendas.TabIndex = 7
        Me.chk_rel_vendas.Text = "Relação de vendas"
        Me.chk_rel_vendas.UseVisualStyleBackColor = True
        '
        'chk_rel_lista_preco
        '
        Me.chk_rel_lista_preco.AutoSize = True
        Me.chk_rel_lista_preco.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_rel_lista_preco.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_rel_lista_preco.Location = New System.Drawing.Point(10, 160)
        Me.chk_rel_lista_preco.Name = "chk_rel_lista_preco"
        Me.chk_rel_lista_preco.Size = New System.Drawing.Size(120, 19)
        Me.chk_rel_lista_preco.TabIndex = 6
        Me.chk_rel_lista_preco.Text = "Relação de preço"
        Me.chk_rel_lista_preco.UseVisualStyleBackColor = True
        '
        'chk_rel_lista_estoque
        '
        Me.chk_rel_lista_estoque.AutoSize = True
        Me.chk_rel_lista_estoque.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_rel_lista_estoque.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_rel_lista_estoque.Location = New System.Drawing.Point(10, 135)
        Me.chk_rel_lista_estoque.Name = "chk_rel_lista_estoque"
        Me.chk_rel_lista_estoque.Size = New System.Drawing.Size(134, 19)
        Me.chk_rel_lista_estoque.TabIndex = 5
        Me.chk_rel_lista_estoque.Text = "Relação de estoque"
        Me.chk_rel_lista_estoque.UseVisualStyleBackColor = True
        '
        'chk_rel_fornecedor
        '
        Me.chk_rel_fornecedor.AutoSize = True
        Me.chk_rel_fornecedor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_rel_fornecedor.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_rel_fornecedor.Location = New System.Drawing.Point(10, 110)
        Me.chk_rel_fornecedor.Name = "chk_rel_fornecedor"
        Me.chk_rel_fornecedor.Size = New System.Drawing.Size(148, 19)
        Me.chk_rel_fornecedor.TabIndex = 4
        Me.chk_rel_fornecedor.Text = "Relação de fornecedor"
        Me.chk_rel_fornecedor.UseVisualStyleBackColor = True
        '
        'chk_rel_estoque_minimo_maximo
        '
        Me.chk_rel_estoque_minimo_maximo.AutoSize = True
        Me.chk_rel_estoque_minimo_maximo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_rel_estoque_minimo_maximo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_rel_estoque_minimo_maximo.Location = New System.Drawing.Point(10, 85)
        Me.chk_rel_estoque_minimo_maximo.Name = "chk_rel_estoque_minimo_maximo"
        Me.chk_rel_estoque_minimo_maximo.Size = New System.Drawing.Size(194, 19)
        Me.chk_rel_estoque_minimo_maximo.TabIndex = 3
        Me.chk_rel_estoque_minimo_maximo.Text = "Relação de estoque min e máx"
        Me.chk_rel_estoque_minimo_maximo.UseVisualStyleBackColor = True
        '
        'chk_rel_contas_receber
        '
        Me.chk_rel_contas_receber.AutoSize = True
        Me.chk_rel_contas_receber.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_rel_contas_receber.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_rel_contas_receber.Location = New System.Drawing.Point(10, 60)
        Me.chk_rel_contas_receber.Name = "chk_rel_contas_receber"
        Me.chk_rel_contas_receber.Size = New System.Drawing.Size(181, 19)
        Me.chk_rel_contas_receber.TabIndex = 2
        Me.chk_rel_contas_receber.Text = "Relação do contas a receber"
        Me.chk_rel_contas_receber.UseVisualStyleBackColor = True
        '
        'chk_rel_contas_pagar
        '
        Me.chk_rel_contas_pagar.AutoSize = True
        Me.chk_rel_contas_pagar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_rel_contas_pagar.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_rel_contas_pagar.Location = New System.Drawing.Point(10, 35)
        Me.chk_rel_contas_pagar.Name = "chk_rel_contas_pagar"
        Me.chk_rel_contas_pagar.Size = New System.Drawing.Size(171, 19)
        Me.chk_rel_contas_pagar.TabIndex = 1
        Me.chk_rel_contas_pagar.Text = "Relação do contas a pagar"
        Me.chk_rel_contas_pagar.UseVisualStyleBackColor = True
        '
        'chk_rel_cliente
        '
        Me.chk_rel_cliente.AutoSize = True
        Me.chk_rel_cliente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_rel_cliente.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_rel_cliente.Location = New System.Drawing.Point(10, 10)
        Me.chk_rel_cliente.Name = "chk_rel_cliente"
        Me.chk_rel_cliente.Size = New System.Drawing.Size(132, 19)
        Me.chk_rel_cliente.TabIndex = 0
        Me.chk_rel_cliente.Text = "Relação de clientes"
        Me.chk_rel_cliente.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.White
        Me.Panel7.Controls.Add(Me.chk_permite_cancelar_mesa)
        Me.Panel7.Controls.Add(Me.chk_pesq_avaliacao)
        Me.Panel7.Controls.Add(Me.chk_pesq_venda_welriza)
        Me.Panel7.Controls.Add(Me.chk_lcto_caixa)
        Me.Panel7.Controls.Add(Me.chk_configuracao_welriza)
        Me.Panel7.Controls.Add(Me.Panel8)
        Me.Panel7.Controls.Add(Me.chk_excluir_venda_finalizada)
        Me.Panel7.Controls.Add(Me.chk_cad_nf_entrada)
        Me.Panel7.Controls.Add(Me.chk_baixa_contas_receber)
        Me.Panel7.Controls.Add(Me.chk_baixa_varios_titulos_cp)
        Me.Panel7.Controls.Add(Me.chk_permite_cancelar_item)
        Me.Panel7.Controls.Add(Me.chk_diminuir_estoque)
        Me.Panel7.Controls.Add(Me.chk_abre_caixa)
        Me.Panel7.Controls.Add(Me.chk_cad_composicao_produto)
        Me.Panel7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel7.Location = New System.Drawing.Point(764, 81)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(262, 410)
        Me.Panel7.TabIndex = 13
        '
        'chk_permite_cancelar_mesa
        '
        Me.chk_permite_cancelar_mesa.AutoSize = True
        Me.chk_permite_cancelar_mesa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_permite_cancelar_mesa.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_permite_cancelar_mesa.Location = New System.Drawing.Point(10, 85)
        Me.chk_permite_cancelar_mesa.Name = "chk_permite_cancelar_mesa"
        Me.chk_permite_cancelar_mesa.Size = New System.Drawing.Size(152, 19)
        Me.chk_permite_cancelar_mesa.TabIndex = 19
        Me.chk_permite_cancelar_mesa.Text = "Permite Cancelar Mesa"
        Me.chk_permite_cancelar_mesa.UseVisualStyleBackColor = True
        '
        'chk_pesq_avaliacao
        '
        Me.chk_pesq_avaliacao.AutoSize = True
        Me.chk_pesq_avaliacao.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_pesq_avaliacao.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_pesq_avaliacao.Location = New System.Drawing.Point(10, 335)
        Me.chk_pesq_avaliacao.Name = "chk_pesq_avaliacao"
        Me.chk_pesq_avaliacao.Size = New System.Drawing.Size(130, 19)
        Me.chk_pesq_avaliacao.TabIndex = 18
        Me.chk_pesq_avaliacao.Text = "Pesquisa Avaliação"
        Me.chk_pesq_avaliacao.UseVisualStyleBackColor = True
        '
        'chk_pesq_venda_welriza
        '
        Me.chk_pesq_venda_welriza.AutoSize = True
        Me.chk_pesq_venda_welriza.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_pesq_venda_welriza.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_pesq_venda_welriza.Location = New System.Drawing.Point(10, 310)
        Me.chk_pesq_venda_welriza.Name = "chk_pesq_venda_welriza"
        Me.chk_pesq_venda_welriza.Size = New System.Drawing.Size(120, 19)
        Me.chk_pesq_venda_welriza.TabIndex = 17
        Me.chk_pesq_venda_welriza.Text = "Pesquisa Vendas"
        Me.chk_pesq_venda_welriza.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Silver
        Me.Panel8.Controls.Add(Me.Label6)
        Me.Panel8.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel8.Location = New System.Drawing.Point(-15, 236)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(277, 42)
        Me.Panel8.TabIndex = 8
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(20, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 16)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Welriza"
        '
        'chk_excluir_venda_finalizada
        '
        Me.chk_excluir_venda_finalizada.AutoSize = True
        Me.chk_excluir_venda_finalizada.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_excluir_venda_finalizada.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_excluir_venda_finalizada.Location = New System.Drawing.Point(10, 185)
        Me.chk_excluir_venda_finalizada.Name = "chk_excluir_venda_finalizada"
        Me.chk_excluir_venda_finalizada.Size = New System.Drawing.Size(155, 19)
        Me.chk_excluir_venda_finalizada.TabIndex = 7
        Me.chk_excluir_venda_finalizada.Text = "Excluir Venda Finalizada"
        Me.chk_excluir_venda_finalizada.UseVisualStyleBackColor = True
        '
        'chk_cad_nf_entrada
        '
        Me.chk_cad_nf_entrada.AutoSize = True
        Me.chk_cad_nf_entrada.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_cad_nf_entrada.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_cad_nf_entrada.Location = New System.Drawing.Point(10, 160)
        Me.chk_cad_nf_entrada.Name = "chk_cad_nf_entrada"
        Me.chk_cad_nf_entrada.Size = New System.Drawing.Size(126, 19)
        Me.chk_cad_nf_entrada.TabIndex = 6
        Me.chk_cad_nf_entrada.Text = "Lançar NF Entrada"
        Me.chk_cad_nf_entrada.UseVisualStyleBackColor = True
        '
        'chk_baixa_contas_receber
        '
        Me.chk_baixa_contas_receber.AutoSize = True
        Me.chk_baixa_contas_receber.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_baixa_contas_receber.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_baixa_contas_receber.Location = New System.Drawing.Point(10, 135)
        Me.chk_baixa_contas_receber.Name = "chk_baixa_contas_receber"
        Me.chk_baixa_contas_receber.Size = New System.Drawing.Size(146, 19)
        Me.chk_baixa_contas_receber.TabIndex = 5
        Me.chk_baixa_contas_receber.Text = "Baixa Contas Receber"
        Me.chk_baixa_contas_receber.UseVisualStyleBackColor = True
        '
        'chk_baixa_varios_titulos_cp
        '
        Me.chk_baixa_varios_titulos_cp.AutoSize = True
        Me.chk_baixa_varios_titulos_cp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_baixa_varios_titulos_cp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_baixa_varios_titulos_cp.Location = New System.Drawing.Point(10, 110)
        Me.chk_baixa_varios_titulos_cp.Name = "chk_baixa_varios_titulos_cp"
        Me.chk_baixa_varios_titulos_cp.Size = New System.Drawing.Size(218, 19)
        Me.chk_baixa_varios_titulos_cp.TabIndex = 4
        Me.chk_baixa_varios_titulos_cp.Text = "Baixar vários titulos Contas a Pagar"
        Me.chk_baixa_varios_titulos_cp.UseVisualStyleBackColor = True
        '
        'chk_permite_cancelar_item
        '
        Me.chk_permite_cancelar_item.AutoSize = True
        Me.chk_permite_cancelar_item.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_permite_cancelar_item.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_permite_cancelar_item.Location = New System.Drawing.Point(10, 60)
        Me.chk_permite_cancelar_item.Name = "chk_permite_cancelar_item"
        Me.chk_permite_cancelar_item.Size = New System.Drawing.Size(146, 19)
        Me.chk_permite_cancelar_item.TabIndex = 3
        Me.chk_permite_cancelar_item.Text = "Permite Cancelar Item"
        Me.chk_permite_cancelar_item.UseVisualStyleBackColor = True
        '
        'chk_diminuir_estoque
        '
        Me.chk_diminuir_estoque.AutoSize = True
        Me.chk_diminuir_estoque.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_diminuir_estoque.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_diminuir_estoque.Location = New System.Drawing.Point(10, 210)
        Me.chk_diminuir_estoque.Name = "chk_diminuir_estoque"
        Me.chk_diminuir_estoque.Size = New System.Drawing.Size(119, 19)
        Me.chk_diminuir_estoque.TabIndex = 1
        Me.chk_diminuir_estoque.Text = "Diminuir Estoque"
        Me.chk_diminuir_estoque.UseVisualStyleBackColor = True
        '
        'chk_abre_caixa
        '
        Me.chk_abre_caixa.AutoSize = True
        Me.chk_abre_caixa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_abre_caixa.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_abre_caixa.Location = New System.Drawing.Point(10, 10)
        Me.chk_abre_caixa.Name = "chk_abre_caixa"
        Me.chk_abre_caixa.Size = New System.Drawing.Size(82, 19)
        Me.chk_abre_caixa.TabIndex = 2
        Me.chk_abre_caixa.Text = "Abre Caixa"
        Me.chk_abre_caixa.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.White
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button2.Image = My.Resources.Resources.nbtbloqueado
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(10, 172)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(138, 50)
        Me.Button2.TabIndex = 14
        Me.Button2.Text = "Desmarcar " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Geral"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1.Image = My.Resources.Resources.nbtdesbloqueado
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(10, 117)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(138, 50)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "Marcar " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Geral"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = False
        '
        'bt_salvar
        '
        Me.bt_salvar.BackColor = System.Drawing.Color.White
        Me.bt_salvar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_salvar.FlatAppearance.BorderSize = 0
        Me.bt_salvar.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_salvar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_salvar.Image = My.Resources.Resources.nbtsair
        Me.bt_salvar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_salvar.Location = New System.Drawing.Point(10, 9)
        Me.bt_salvar.Name = "bt_salvar"
        Me.bt_salvar.Size = New System.Drawing.Size(138, 50)
        Me.bt_salvar.TabIndex = 9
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
        Me.bt_limpar.Location = New System.Drawing.Point(10, 63)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(138, 50)
        Me.bt_limpar.TabIndex = 11
        Me.bt_limpar.Text = "Limpar [F5]"
        Me.bt_limpar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_limpar.UseVisualStyleBackColor = False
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
        Me.bt_sair.Location = New System.Drawing.Point(10, 227)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(138, 50)
        Me.bt_sair.TabIndex = 12
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel9.Controls.Add(Me.Panel5)
        Me.Panel9.Controls.Add(Me.Panel7)
        Me.Panel9.Controls.Add(Me.Panel3)
        Me.Panel9.Controls.Add(Me.Panel6)
        Me.Panel9.Controls.Add(Me.Panel4)
        Me.Panel9.Controls.Add(Me.Panel2)
        Me.Panel9.Controls.Add(Me.Panel1)
        Me.Panel9.Controls.Add(Me.cmb_usuario)
        Me.Panel9.Controls.Add(Me.txt_usuario)
        Me.Panel9.Controls.Add(Me.Label1)
        Me.Panel9.Location = New System.Drawing.Point(156, 9)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(1034, 500)
        Me.Panel9.TabIndex = 15
        '
        'chk_pesq_ult_pedido
        '
        Me.chk_pesq_ult_pedido.AutoSize = True
        Me.chk_pesq_ult_pedido.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_pesq_ult_pedido.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_pesq_ult_pedido.Location = New System.Drawing.Point(9, 385)
        Me.chk_pesq_ult_pedido.Name = "chk_pesq_ult_pedido"
        Me.chk_pesq_ult_pedido.Size = New System.Drawing.Size(220, 19)
        Me.chk_pesq_ult_pedido.TabIndex = 17
        Me.chk_pesq_ult_pedido.Text = "Pesquisa Ultimo Pedido de Delivery"
        Me.chk_pesq_ult_pedido.UseVisualStyleBackColor = True
        '
        'frm_cad_permissao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1202, 512)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.bt_salvar)
        Me.Controls.Add(Me.bt_limpar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "frm_cad_permissao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de permissao"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_usuario As System.Windows.Forms.TextBox
    Friend WithEvents cmb_usuario As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents chk_cad_usuario As System.Windows.Forms.CheckBox
    Friend WithEvents chk_cad_produto As System.Windows.Forms.CheckBox
    Friend WithEvents chk_cad_mesa As System.Windows.Forms.CheckBox
    Friend WithEvents chk_cad_fornecedor As System.Windows.Forms.CheckBox
    Friend WithEvents chk_cad_familia As System.Windows.Forms.CheckBox
    Friend WithEvents chk_cad_estoque As System.Windows.Forms.CheckBox
    Friend WithEvents chk_cad_empresa As System.Windows.Forms.CheckBox
    Friend WithEvents chk_cad_ct_rec As System.Windows.Forms.CheckBox
    Friend WithEvents chk_cad_ct_pagar As System.Windows.Forms.CheckBox
    Friend WithEvents chk_cad_composicao_produto As System.Windows.Forms.CheckBox
    Friend WithEvents chk_cad_cliente As System.Windows.Forms.CheckBox
    Friend WithEvents chk_cad_bairro As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chk_pesq_produto As System.Windows.Forms.CheckBox
    Friend WithEvents chk_pesq_cliente As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chk_rel_lista_preco As System.Windows.Forms.CheckBox
    Friend WithEvents chk_rel_lista_estoque As System.Windows.Forms.CheckBox
    Friend WithEvents chk_rel_fornecedor As System.Windows.Forms.CheckBox
    Friend WithEvents chk_rel_estoque_minimo_maximo As System.Windows.Forms.CheckBox
    Friend WithEvents chk_rel_contas_receber As System.Windows.Forms.CheckBox
    Friend WithEvents chk_rel_contas_pagar As System.Windows.Forms.CheckBox
    Friend WithEvents chk_rel_cliente As System.Windows.Forms.CheckBox
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents bt_limpar As System.Windows.Forms.Button
    Friend WithEvents bt_salvar As System.Windows.Forms.Button
    Friend WithEvents chk_lcto_caixa As System.Windows.Forms.CheckBox
    Friend WithEvents chk_pesq_apuracao_caixa As System.Windows.Forms.CheckBox
    Friend WithEvents chk_rel_atend_garcom As System.Windows.Forms.CheckBox
    Friend WithEvents chk_rel_produtos_vendidos As System.Windows.Forms.CheckBox
    Friend WithEvents chk_rel_vendas As System.Windows.Forms.CheckBox
    Friend WithEvents chk_pesq_itens_excluidos As System.Windows.Forms.CheckBox
    Friend WithEvents chk_pesq_resumo_produtos_vendidos As System.Windows.Forms.CheckBox
    Friend WithEvents chk_cadastro_entrega As System.Windows.Forms.CheckBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents chk_diminuir_estoque As System.Windows.Forms.CheckBox
    Friend WithEvents chk_abre_caixa As System.Windows.Forms.CheckBox
    Friend WithEvents chk_pesq_gerencia As System.Windows.Forms.CheckBox
    Friend WithEvents chk_pesq_log As System.Windows.Forms.CheckBox
    Friend WithEvents chk_pesq_cupom As System.Windows.Forms.CheckBox
    Friend WithEvents chk_pesq_kardex As System.Windows.Forms.CheckBox
    Friend WithEvents chk_controle_produto As System.Windows.Forms.CheckBox
    Friend WithEvents chk_pesq_cartao As System.Windows.Forms.CheckBox
    Friend WithEvents chk_compara_periodo As System.Windows.Forms.CheckBox
    Friend WithEvents chk_pesq_entrega As System.Windows.Forms.CheckBox
    Friend WithEvents chk_ferramentas_cupom As System.Windows.Forms.CheckBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents chk_pesq_movimento_despesa As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents chk_permite_cancelar_item As System.Windows.Forms.CheckBox
    Friend WithEvents chk_baixa_varios_titulos_cp As System.Windows.Forms.CheckBox
    Friend WithEvents chk_baixa_contas_receber As System.Windows.Forms.CheckBox
    Friend WithEvents chk_produto_cliente As System.Windows.Forms.CheckBox
    Friend WithEvents chk_carregar_pesquisa_gerencial As System.Windows.Forms.CheckBox
    Friend WithEvents chk_cad_nf_entrada As System.Windows.Forms.CheckBox
    Friend WithEvents chk_pesq_nf_entrada As System.Windows.Forms.CheckBox
    Friend WithEvents chk_configuracao_welriza As System.Windows.Forms.CheckBox
    Friend WithEvents chk_excluir_venda_finalizada As System.Windows.Forms.CheckBox
    Friend WithEvents chk_pesq_venda_welriza As System.Windows.Forms.CheckBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chk_pesq_avaliacao As System.Windows.Forms.CheckBox
    Friend WithEvents chk_pesq_mov_produto As System.Windows.Forms.CheckBox
    Friend WithEvents chk_permite_cancelar_mesa As System.Windows.Forms.CheckBox
    Friend WithEvents chk_imp_ficha_tecnica As System.Windows.Forms.CheckBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents chk_pesq_ult_pedido As System.Windows.Forms.CheckBox
End Class
