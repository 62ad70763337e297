Partial Class frm_cad_caixa
    Inherits System.Windows.Forms.Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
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
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.txt_senha = New System.Windows.Forms.TextBox()
        Me.lbl_cupom_fiscal_emitido = New System.Windows.Forms.Label()
        Me.txt_recibo = New System.Windows.Forms.TextBox()
        Me.cmb_assinatura_digital = New System.Windows.Forms.ComboBox()
        Me.cmb_turno = New System.Windows.Forms.ComboBox()
        Me.lbl_data = New System.Windows.Forms.DateTimePicker()
        Me.bt_abrir = New System.Windows.Forms.Button()
        Me.lbl_hora = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_usuario = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.bt_fechar_caixa = New System.Windows.Forms.Button()
        Me.lbl_prox_caixa = New System.Windows.Forms.Label()
        Me.CMB_IMPFISCAL = New System.Windows.Forms.ComboBox()
        Me.pnl_controle = New System.Windows.Forms.Panel()
        Me.pnl_entregador = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.lbl_cod_entregador = New System.Windows.Forms.Label()
        Me.cmb_entregador = New System.Windows.Forms.ComboBox()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.flow_mesas = New System.Windows.Forms.FlowLayoutPanel()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.pnl_lancamento = New System.Windows.Forms.Panel()
        Me.txt_valor_total_produto = New System.Windows.Forms.TextBox()
        Me.txt_valor_unitario = New System.Windows.Forms.TextBox()
        Me.txt_quantidade = New System.Windows.Forms.TextBox()
        Me.bt_salvar_item = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txt_observacao_produto = New System.Windows.Forms.TextBox()
        Me.lbl_nome_produto = New System.Windows.Forms.Label()
        Me.txt_id_produto = New System.Windows.Forms.TextBox()
        Me.dbg_itens = New System.Windows.Forms.DataGridView()
        Me.Qtde = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Item = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VlrUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VlrTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.APP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cancela = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodInt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Horario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdGarcom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDProduto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Referencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Observacao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ref_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.data_emissao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.bt_limpar = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.bt_aferir = New System.Windows.Forms.Button()
        Me.bt_sangria = New System.Windows.Forms.Button()
        Me.bt_entrada_avulsa = New System.Windows.Forms.Button()
        Me.bt_cancelar_item = New System.Windows.Forms.Button()
        Me.bt_juncao_mesa = New System.Windows.Forms.Button()
        Me.bt_pagamento_parcial = New System.Windows.Forms.Button()
        Me.CMB_IMPFISCALCODIGOATIVACAO = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txt_id_ncomanda = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cmb_impressora_caixa = New System.Windows.Forms.ComboBox()
        Me.bt_imprimir_conta = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.pnl_conferencia_caixa = New System.Windows.Forms.Panel()
        Me.pnl_cartao = New System.Windows.Forms.Panel()
        Me.bt_outros = New System.Windows.Forms.Button()
        Me.bt_elo = New System.Windows.Forms.Button()
        Me.bt_visa = New System.Windows.Forms.Button()
        Me.bt_mastercard = New System.Windows.Forms.Button()
        Me.lbl_tipo_cartao = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.T5 = New System.Windows.Forms.TextBox()
        Me.T4 = New System.Windows.Forms.TextBox()
        Me.T3 = New System.Windows.Forms.TextBox()
        Me.T2 = New System.Windows.Forms.TextBox()
        Me.T1 = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.txt_valor_app_delivery = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lbl_mesa_aberta = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txt_valor_falta = New System.Windows.Forms.Label()
        Me.bt_fechar_mesa = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txt_comanda1 = New System.Windows.Forms.TextBox()
        Me.txt_comanda = New System.Windows.Forms.TextBox()
        Me.lbl_barra = New System.Windows.Forms.Label()
        Me.txt_valor_total = New System.Windows.Forms.Label()
        Me.txt_valor_pagamento_parcial = New System.Windows.Forms.Label()
        Me.txt_valor_sub_total = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txt_valor_garcom = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_valor_desconto = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_valor_assina = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txt_valor_ticket = New System.Windows.Forms.TextBox()
        Me.txt_valor_cartao_credito = New System.Windows.Forms.TextBox()
        Me.txt_valor_cartao_debito = New System.Windows.Forms.TextBox()
        Me.txt_valor_cheque = New System.Windows.Forms.TextBox()
        Me.txt_valor_dinheiro = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dbg_mesas = New System.Windows.Forms.DataGridView()
        Me.mesa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HdEnt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UltPedido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PEDIDOFECHAMENTO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Garcom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ref_02 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.pnl_cancelar_item = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.txt_id_cancelar_item = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.pnl_reimprimir_caixa = New System.Windows.Forms.Panel()
        Me.br_Sair_reimpressao_caixa = New System.Windows.Forms.Button()
        Me.bt_reimprimir_caixa = New System.Windows.Forms.Button()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.dbg_caixa_af = New System.Windows.Forms.DataGridView()
        Me.NCaixa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataCaixa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CaminhoArquivo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDocument2 = New System.Drawing.Printing.PrintDocument()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Panel1.SuspendLayout()
        Me.pnl_controle.SuspendLayout()
        Me.pnl_entregador.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.flow_mesas.SuspendLayout()
        Me.pnl_lancamento.SuspendLayout()
        CType(Me.dbg_itens, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.pnl_cartao.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.dbg_mesas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl_cancelar_item.SuspendLayout()
        Me.pnl_reimprimir_caixa.SuspendLayout()
        CType(Me.dbg_caixa_af, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.bt_sair)
        Me.Panel1.Controls.Add(Me.txt_senha)
        Me.Panel1.Controls.Add(Me.lbl_cupom_fiscal_emitido)
        Me.Panel1.Controls.Add(Me.txt_recibo)
        Me.Panel1.Controls.Add(Me.cmb_assinatura_digital)
        Me.Panel1.Controls.Add(Me.cmb_turno)
        Me.Panel1.Controls.Add(Me.lbl_data)
        Me.Panel1.Controls.Add(Me.bt_abrir)
        Me.Panel1.Controls.Add(Me.lbl_hora)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txt_usuario)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.bt_fechar_caixa)
        Me.Panel1.Controls.Add(Me.lbl_prox_caixa)
        Me.Panel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel1.Location = New System.Drawing.Point(5, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1302, 45)
        Me.Panel1.TabIndex = 1
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bt_sair.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.Image = My.Resources.Resources.sair
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(1211, -2)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(88, 46)
        Me.bt_sair.TabIndex = 5
        Me.bt_sair.Text = "Sai&R " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.bt_sair.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'txt_senha
        '
        Me.txt_senha.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.FileSystem
        Me.txt_senha.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txt_senha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_senha.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_senha.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_senha.Location = New System.Drawing.Point(243, 5)
        Me.txt_senha.Multiline = False
        Me.txt_senha.Name = "txt_senha"
        Me.txt_senha.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_senha.Size = New System.Drawing.Size(100, 32)
        Me.txt_senha.TabIndex = 1
        '
        'lbl_cupom_fiscal_emitido
        '
        Me.lbl_cupom_fiscal_emitido.AutoSize = True
        Me.lbl_cupom_fiscal_emitido.Location = New System.Drawing.Point(750, 16)
        Me.lbl_cupom_fiscal_emitido.Name = "lbl_cupom_fiscal_emitido"
        Me.lbl_cupom_fiscal_emitido.Size = New System.Drawing.Size(15, 13)
        Me.lbl_cupom_fiscal_emitido.TabIndex = 13
        Me.lbl_cupom_fiscal_emitido.Text = "N"
        Me.lbl_cupom_fiscal_emitido.Visible = False
        '
        'txt_recibo
        '
        Me.txt_recibo.Location = New System.Drawing.Point(805, 40)
        Me.txt_recibo.Name = "txt_recibo"
        Me.txt_recibo.Size = New System.Drawing.Size(100, 20)
        Me.txt_recibo.TabIndex = 12
        Me.txt_recibo.Visible = False
        '
        'cmb_assinatura_digital
        '
        Me.cmb_assinatura_digital.FormattingEnabled = True
        Me.cmb_assinatura_digital.Location = New System.Drawing.Point(908, 4)
        Me.cmb_assinatura_digital.Name = "cmb_assinatura_digital"
        Me.cmb_assinatura_digital.Size = New System.Drawing.Size(121, 21)
        Me.cmb_assinatura_digital.TabIndex = 11
        Me.cmb_assinatura_digital.Visible = False
        '
        'cmb_turno
        '
        Me.cmb_turno.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_turno.Font = New System.Drawing.Font("Arial Rounded MT Bold", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_turno.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmb_turno.FormattingEnabled = True
        Me.cmb_turno.Items.AddRange(New Object() {"Turno", "MANHA", "TARDE", "NOITE"})
        Me.cmb_turno.Location = New System.Drawing.Point(351, 5)
        Me.cmb_turno.Name = "cmb_turno"
        Me.cmb_turno.Size = New System.Drawing.Size(106, 32)
        Me.cmb_turno.TabIndex = 2
        Me.cmb_turno.Text = "Turno"
        '
        'lbl_data
        '
        Me.lbl_data.Enabled = False
        Me.lbl_data.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_data.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.lbl_data.Location = New System.Drawing.Point(1069, 7)
        Me.lbl_data.Name = "lbl_data"
        Me.lbl_data.Size = New System.Drawing.Size(110, 29)
        Me.lbl_data.TabIndex = 9
        '
        'bt_abrir
        '
        Me.bt_abrir.BackColor = System.Drawing.Color.White
        Me.bt_abrir.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_abrir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_abrir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_abrir.Location = New System.Drawing.Point(464, 6)
        Me.bt_abrir.Name = "bt_abrir"
        Me.bt_abrir.Size = New System.Drawing.Size(98, 31)
        Me.bt_abrir.TabIndex = 3
        Me.bt_abrir.Text = "&Abrir"
        Me.bt_abrir.UseVisualStyleBackColor = False
        '
        'lbl_hora
        '
        Me.lbl_hora.AutoSize = True
        Me.lbl_hora.Font = New System.Drawing.Font("Arial Rounded MT Bold", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_hora.ForeColor = System.Drawing.Color.White
        Me.lbl_hora.Location = New System.Drawing.Point(932, 4)
        Me.lbl_hora.Name = "lbl_hora"
        Me.lbl_hora.Size = New System.Drawing.Size(92, 33)
        Me.lbl_hora.TabIndex = 6
        Me.lbl_hora.Text = "13:00"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(179, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 22)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Senha"
        '
        'txt_usuario
        '
        Me.txt_usuario.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.FileSystem
        Me.txt_usuario.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txt_usuario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_usuario.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_usuario.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_usuario.Location = New System.Drawing.Point(78, 5)
        Me.txt_usuario.Multiline = True
        Me.txt_usuario.Name = "txt_usuario"
        Me.txt_usuario.Size = New System.Drawing.Size(100, 32)
        Me.txt_usuario.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(1, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 22)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Usuário"
        '
        'bt_fechar_caixa
        '
        Me.bt_fechar_caixa.BackColor = System.Drawing.Color.Snow
        Me.bt_fechar_caixa.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_fechar_caixa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_fechar_caixa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_fechar_caixa.Location = New System.Drawing.Point(569, 6)
        Me.bt_fechar_caixa.Name = "bt_fechar_caixa"
        Me.bt_fechar_caixa.Size = New System.Drawing.Size(198, 31)
        Me.bt_fechar_caixa.TabIndex = 4
        Me.bt_fechar_caixa.Text = "Fechar Caixa  [F10]"
        Me.bt_fechar_caixa.UseVisualStyleBackColor = False
        '
        'lbl_prox_caixa
        '
        Me.lbl_prox_caixa.AutoSize = True
        Me.lbl_prox_caixa.Font = New System.Drawing.Font("Arial Rounded MT Bold", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_prox_caixa.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_prox_caixa.Location = New System.Drawing.Point(769, 4)
        Me.lbl_prox_caixa.Name = "lbl_prox_caixa"
        Me.lbl_prox_caixa.Size = New System.Drawing.Size(168, 33)
        Me.lbl_prox_caixa.TabIndex = 8
        Me.lbl_prox_caixa.Text = "000000000"
        Me.lbl_prox_caixa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CMB_IMPFISCAL
        '
        Me.CMB_IMPFISCAL.FormattingEnabled = True
        Me.CMB_IMPFISCAL.Location = New System.Drawing.Point(911, 7)
        Me.CMB_IMPFISCAL.Name = "CMB_IMPFISCAL"
        Me.CMB_IMPFISCAL.Size = New System.Drawing.Size(121, 21)
        Me.CMB_IMPFISCAL.TabIndex = 10
        Me.CMB_IMPFISCAL.Visible = False
        '
        'pnl_controle
        '
        Me.pnl_controle.BackColor = System.Drawing.Color.White
        Me.pnl_controle.Controls.Add(Me.pnl_entregador)
        Me.pnl_controle.Controls.Add(Me.flow_mesas)
        Me.pnl_controle.Controls.Add(Me.pnl_lancamento)
        Me.pnl_controle.Controls.Add(Me.dbg_itens)
        Me.pnl_controle.Controls.Add(Me.Panel7)
        Me.pnl_controle.Controls.Add(Me.bt_imprimir_conta)
        Me.pnl_controle.Controls.Add(Me.Button23)
        Me.pnl_controle.Controls.Add(Me.pnl_conferencia_caixa)
        Me.pnl_controle.Controls.Add(Me.pnl_cartao)
        Me.pnl_controle.Controls.Add(Me.Panel5)
        Me.pnl_controle.Controls.Add(Me.Button3)
        Me.pnl_controle.Controls.Add(Me.Panel4)
        Me.pnl_controle.Controls.Add(Me.dbg_mesas)
        Me.pnl_controle.Controls.Add(Me.Button6)
        Me.pnl_controle.Location = New System.Drawing.Point(5, 49)
        Me.pnl_controle.Name = "pnl_controle"
        Me.pnl_controle.Size = New System.Drawing.Size(1302, 554)
        Me.pnl_controle.TabIndex = 3
        Me.pnl_controle.Visible = False
        '
        'pnl_entregador
        '
        Me.pnl_entregador.BackColor = System.Drawing.Color.SteelBlue
        Me.pnl_entregador.Controls.Add(Me.Panel8)
        Me.pnl_entregador.Controls.Add(Me.Button25)
        Me.pnl_entregador.Controls.Add(Me.Label39)
        Me.pnl_entregador.Location = New System.Drawing.Point(800, 800)
        Me.pnl_entregador.Name = "pnl_entregador"
        Me.pnl_entregador.Size = New System.Drawing.Size(404, 349)
        Me.pnl_entregador.TabIndex = 54
        Me.pnl_entregador.Visible = False
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.White
        Me.Panel8.Controls.Add(Me.lbl_cod_entregador)
        Me.Panel8.Controls.Add(Me.cmb_entregador)
        Me.Panel8.Location = New System.Drawing.Point(9, 146)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(391, 42)
        Me.Panel8.TabIndex = 35
        '
        'lbl_cod_entregador
        '
        Me.lbl_cod_entregador.BackColor = System.Drawing.Color.White
        Me.lbl_cod_entregador.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_cod_entregador.Location = New System.Drawing.Point(9, 6)
        Me.lbl_cod_entregador.Name = "lbl_cod_entregador"
        Me.lbl_cod_entregador.Size = New System.Drawing.Size(64, 28)
        Me.lbl_cod_entregador.TabIndex = 34
        '
        'cmb_entregador
        '
        Me.cmb_entregador.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_entregador.FormattingEnabled = True
        Me.cmb_entregador.Location = New System.Drawing.Point(79, 6)
        Me.cmb_entregador.Name = "cmb_entregador"
        Me.cmb_entregador.Size = New System.Drawing.Size(300, 30)
        Me.cmb_entregador.TabIndex = 1
        '
        'Button25
        '
        Me.Button25.BackColor = System.Drawing.Color.White
        Me.Button25.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button25.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button25.ForeColor = System.Drawing.Color.SteelBlue
        Me.Button25.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button25.Location = New System.Drawing.Point(228, 222)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(150, 42)
        Me.Button25.TabIndex = 32
        Me.Button25.Text = "Fechar"
        Me.Button25.UseVisualStyleBackColor = False
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.SteelBlue
        Me.Label39.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.White
        Me.Label39.Location = New System.Drawing.Point(94, 87)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(222, 22)
        Me.Label39.TabIndex = 0
        Me.Label39.Text = "Selecione o entregador"
        '
        'flow_mesas
        '
        Me.flow_mesas.AccessibleRole = System.Windows.Forms.AccessibleRole.ScrollBar
        Me.flow_mesas.AllowDrop = True
        Me.flow_mesas.AutoScroll = True
        Me.flow_mesas.BackColor = System.Drawing.Color.White
        Me.flow_mesas.Controls.Add(Me.Button7)
        Me.flow_mesas.Location = New System.Drawing.Point(838, 3)
        Me.flow_mesas.Name = "flow_mesas"
        Me.flow_mesas.Size = New System.Drawing.Size(456, 496)
        Me.flow_mesas.TabIndex = 37
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(3, 3)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(75, 23)
        Me.Button7.TabIndex = 40
        Me.Button7.Text = "Button7"
        Me.Button7.UseVisualStyleBackColor = True
        Me.Button7.Visible = False
        '
        'pnl_lancamento
        '
        Me.pnl_lancamento.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pnl_lancamento.Controls.Add(Me.txt_valor_total_produto)
        Me.pnl_lancamento.Controls.Add(Me.txt_valor_unitario)
        Me.pnl_lancamento.Controls.Add(Me.txt_quantidade)
        Me.pnl_lancamento.Controls.Add(Me.bt_salvar_item)
        Me.pnl_lancamento.Controls.Add(Me.Button16)
        Me.pnl_lancamento.Controls.Add(Me.Button15)
        Me.pnl_lancamento.Controls.Add(Me.Label38)
        Me.pnl_lancamento.Controls.Add(Me.Label37)
        Me.pnl_lancamento.Controls.Add(Me.Label36)
        Me.pnl_lancamento.Controls.Add(Me.Label35)
        Me.pnl_lancamento.Controls.Add(Me.txt_observacao_produto)
        Me.pnl_lancamento.Controls.Add(Me.lbl_nome_produto)
        Me.pnl_lancamento.Controls.Add(Me.txt_id_produto)
        Me.pnl_lancamento.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pnl_lancamento.Location = New System.Drawing.Point(272, 4)
        Me.pnl_lancamento.Name = "pnl_lancamento"
        Me.pnl_lancamento.Size = New System.Drawing.Size(563, 200)
        Me.pnl_lancamento.TabIndex = 44
        '
        'txt_valor_total_produto
        '
        Me.txt_valor_total_produto.BackColor = System.Drawing.Color.White
        Me.txt_valor_total_produto.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_valor_total_produto.Enabled = False
        Me.txt_valor_total_produto.Font = New System.Drawing.Font("Arial Rounded MT Bold", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_total_produto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_valor_total_produto.Location = New System.Drawing.Point(433, 23)
        Me.txt_valor_total_produto.Multiline = True
        Me.txt_valor_total_produto.Name = "txt_valor_total_produto"
        Me.txt_valor_total_produto.Size = New System.Drawing.Size(118, 37)
        Me.txt_valor_total_produto.TabIndex = 13
        '
        'txt_valor_unitario
        '
        Me.txt_valor_unitario.BackColor = System.Drawing.Color.White
        Me.txt_valor_unitario.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_valor_unitario.Font = New System.Drawing.Font("Arial Rounded MT Bold", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_unitario.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_valor_unitario.Location = New System.Drawing.Point(317, 23)
        Me.txt_valor_unitario.Multiline = True
        Me.txt_valor_unitario.Name = "txt_valor_unitario"
        Me.txt_valor_unitario.Size = New System.Drawing.Size(112, 37)
        Me.txt_valor_unitario.TabIndex = 12
        '
        'txt_quantidade
        '
        Me.txt_quantidade.BackColor = System.Drawing.Color.White
        Me.txt_quantidade.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_quantidade.Font = New System.Drawing.Font("Arial Rounded MT Bold", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_quantidade.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_quantidade.Location = New System.Drawing.Point(216, 23)
        Me.txt_quantidade.Multiline = True
        Me.txt_quantidade.Name = "txt_quantidade"
        Me.txt_quantidade.Size = New System.Drawing.Size(96, 37)
        Me.txt_quantidade.TabIndex = 11
        '
        'bt_salvar_item
        '
        Me.bt_salvar_item.BackColor = System.Drawing.Color.Transparent
        Me.bt_salvar_item.FlatAppearance.BorderSize = 0
        Me.bt_salvar_item.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_salvar_item.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_salvar_item.ForeColor = System.Drawing.Color.Yellow
        Me.bt_salvar_item.Image = My.Resources.Resources.bt_salvar1
        Me.bt_salvar_item.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_salvar_item.Location = New System.Drawing.Point(7, 149)
        Me.bt_salvar_item.Name = "bt_salvar_item"
        Me.bt_salvar_item.Size = New System.Drawing.Size(230, 50)
        Me.bt_salvar_item.TabIndex = 22
        Me.bt_salvar_item.Text = "Lançar Produto"
        Me.bt_salvar_item.UseVisualStyleBackColor = False
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.Silver
        Me.Button16.Image = My.Resources.Resources.bt_pesquisar1_png
        Me.Button16.Location = New System.Drawing.Point(163, 22)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(49, 38)
        Me.Button16.TabIndex = 21
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.Transparent
        Me.Button15.FlatAppearance.BorderSize = 0
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button15.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button15.Image = My.Resources.Resources.nbtexcluir
        Me.Button15.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button15.Location = New System.Drawing.Point(344, 149)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(210, 50)
        Me.Button15.TabIndex = 20
        Me.Button15.Text = "Cancelar Lançamento"
        Me.Button15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(453, 1)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(88, 22)
        Me.Label38.TabIndex = 19
        Me.Label38.Text = "Vlr.Total"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Location = New System.Drawing.Point(318, 1)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(114, 22)
        Me.Label37.TabIndex = 18
        Me.Label37.Text = "Vlr.Unitário"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Location = New System.Drawing.Point(230, 1)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(71, 22)
        Me.Label36.TabIndex = 17
        Me.Label36.Text = "Quant."
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Location = New System.Drawing.Point(17, 1)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(124, 22)
        Me.Label35.TabIndex = 16
        Me.Label35.Text = "Produto [F1]"
        '
        'txt_observacao_produto
        '
        Me.txt_observacao_produto.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_observacao_produto.Font = New System.Drawing.Font("Arial Rounded MT Bold", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_observacao_produto.ForeColor = System.Drawing.Color.White
        Me.txt_observacao_produto.Location = New System.Drawing.Point(9, 109)
        Me.txt_observacao_produto.MaxLength = 254
        Me.txt_observacao_produto.Multiline = True
        Me.txt_observacao_produto.Name = "txt_observacao_produto"
        Me.txt_observacao_produto.Size = New System.Drawing.Size(544, 37)
        Me.txt_observacao_produto.TabIndex = 15
        '
        'lbl_nome_produto
        '
        Me.lbl_nome_produto.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_nome_produto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_nome_produto.Font = New System.Drawing.Font("Arial Rounded MT Bold", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_nome_produto.ForeColor = System.Drawing.Color.White
        Me.lbl_nome_produto.Location = New System.Drawing.Point(9, 65)
        Me.lbl_nome_produto.Name = "lbl_nome_produto"
        Me.lbl_nome_produto.Size = New System.Drawing.Size(542, 37)
        Me.lbl_nome_produto.TabIndex = 14
        Me.lbl_nome_produto.Text = "Label34"
        Me.lbl_nome_produto.Visible = False
        '
        'txt_id_produto
        '
        Me.txt_id_produto.BackColor = System.Drawing.Color.White
        Me.txt_id_produto.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_id_produto.Font = New System.Drawing.Font("Arial Rounded MT Bold", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_produto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_id_produto.Location = New System.Drawing.Point(8, 23)
        Me.txt_id_produto.Multiline = True
        Me.txt_id_produto.Name = "txt_id_produto"
        Me.txt_id_produto.Size = New System.Drawing.Size(152, 37)
        Me.txt_id_produto.TabIndex = 10
        '
        'dbg_itens
        '
        Me.dbg_itens.BackgroundColor = System.Drawing.Color.White
        Me.dbg_itens.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg_itens.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dbg_itens.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_itens.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Qtde, Me.Item, Me.VlrUnit, Me.VlrTotal, Me.APP, Me.Cancela, Me.CodInt, Me.Horario, Me.IdGarcom, Me.IDProduto, Me.Referencia, Me.Observacao, Me.Ref_2, Me.data_emissao})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbg_itens.DefaultCellStyle = DataGridViewCellStyle2
        Me.dbg_itens.EnableHeadersVisualStyles = False
        Me.dbg_itens.GridColor = System.Drawing.Color.Silver
        Me.dbg_itens.Location = New System.Drawing.Point(275, 76)
        Me.dbg_itens.Name = "dbg_itens"
        Me.dbg_itens.ReadOnly = True
        Me.dbg_itens.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg_itens.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dbg_itens.RowHeadersVisible = False
        Me.dbg_itens.Size = New System.Drawing.Size(560, 423)
        Me.dbg_itens.TabIndex = 23
        '
        'Qtde
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Qtde.DefaultCellStyle = DataGridViewCellStyle4
        Me.Qtde.Frozen = True
        Me.Qtde.HeaderText = "Qtde"
        Me.Qtde.Name = "Qtde"
        Me.Qtde.ReadOnly = True
        Me.Qtde.Width = 35
        '
        'Item
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Item.DefaultCellStyle = DataGridViewCellStyle5
        Me.Item.Frozen = True
        Me.Item.HeaderText = "Produto"
        Me.Item.Name = "Item"
        Me.Item.ReadOnly = True
        Me.Item.Width = 150
        '
        'VlrUnit
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VlrUnit.DefaultCellStyle = DataGridViewCellStyle6
        Me.VlrUnit.Frozen = True
        Me.VlrUnit.HeaderText = "Vlr.Unit."
        Me.VlrUnit.Name = "VlrUnit"
        Me.VlrUnit.ReadOnly = True
        Me.VlrUnit.Width = 67
        '
        'VlrTotal
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VlrTotal.DefaultCellStyle = DataGridViewCellStyle7
        Me.VlrTotal.Frozen = True
        Me.VlrTotal.HeaderText = "Vlr Total"
        Me.VlrTotal.Name = "VlrTotal"
        Me.VlrTotal.ReadOnly = True
        Me.VlrTotal.Width = 72
        '
        'APP
        '
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.APP.DefaultCellStyle = DataGridViewCellStyle8
        Me.APP.HeaderText = "APP"
        Me.APP.Name = "APP"
        Me.APP.ReadOnly = True
        Me.APP.Width = 20
        '
        'Cancela
        '
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Cancela.DefaultCellStyle = DataGridViewCellStyle9
        Me.Cancela.HeaderText = "X"
        Me.Cancela.Name = "Cancela"
        Me.Cancela.ReadOnly = True
        Me.Cancela.Visible = False
        Me.Cancela.Width = 25
        '
        'CodInt
        '
        Me.CodInt.HeaderText = "CodInt"
        Me.CodInt.Name = "CodInt"
        Me.CodInt.ReadOnly = True
        Me.CodInt.Visible = False
        '
        'Horario
        '
        Me.Horario.HeaderText = "Horario"
        Me.Horario.Name = "Horario"
        Me.Horario.ReadOnly = True
        Me.Horario.Width = 50
        '
        'IdGarcom
        '
        Me.IdGarcom.HeaderText = "IdGarcom"
        Me.IdGarcom.Name = "IdGarcom"
        Me.IdGarcom.ReadOnly = True
        Me.IdGarcom.Width = 30
        '
        'IDProduto
        '
        Me.IDProduto.HeaderText = "IDProduto"
        Me.IDProduto.Name = "IDProduto"
        Me.IDProduto.ReadOnly = True
        Me.IDProduto.Visible = False
        '
        'Referencia
        '
        Me.Referencia.HeaderText = "Com."
        Me.Referencia.Name = "Referencia"
        Me.Referencia.ReadOnly = True
        Me.Referencia.Width = 47
        '
        'Observacao
        '
        Me.Observacao.HeaderText = "Observacao"
        Me.Observacao.Name = "Observacao"
        Me.Observacao.ReadOnly = True
        Me.Observacao.Width = 60
        '
        'Ref_2
        '
        Me.Ref_2.HeaderText = "Ref 2"
        Me.Ref_2.Name = "Ref_2"
        Me.Ref_2.ReadOnly = True
        Me.Ref_2.Width = 28
        '
        'data_emissao
        '
        Me.data_emissao.HeaderText = "Dt.Emissao"
        Me.data_emissao.Name = "data_emissao"
        Me.data_emissao.ReadOnly = True
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel7.Controls.Add(Me.Button24)
        Me.Panel7.Controls.Add(Me.Button4)
        Me.Panel7.Controls.Add(Me.bt_limpar)
        Me.Panel7.Controls.Add(Me.Button19)
        Me.Panel7.Controls.Add(Me.Button18)
        Me.Panel7.Controls.Add(Me.Button5)
        Me.Panel7.Controls.Add(Me.Button10)
        Me.Panel7.Controls.Add(Me.bt_aferir)
        Me.Panel7.Controls.Add(Me.bt_sangria)
        Me.Panel7.Controls.Add(Me.bt_entrada_avulsa)
        Me.Panel7.Controls.Add(Me.bt_cancelar_item)
        Me.Panel7.Controls.Add(Me.bt_juncao_mesa)
        Me.Panel7.Controls.Add(Me.bt_pagamento_parcial)
        Me.Panel7.Controls.Add(Me.CMB_IMPFISCAL)
        Me.Panel7.Controls.Add(Me.CMB_IMPFISCALCODIGOATIVACAO)
        Me.Panel7.Controls.Add(Me.Label21)
        Me.Panel7.Controls.Add(Me.txt_id_ncomanda)
        Me.Panel7.Controls.Add(Me.Label19)
        Me.Panel7.Controls.Add(Me.cmb_impressora_caixa)
        Me.Panel7.Location = New System.Drawing.Point(1, 499)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(1294, 54)
        Me.Panel7.TabIndex = 53
        '
        'Button24
        '
        Me.Button24.BackColor = System.Drawing.Color.Gainsboro
        Me.Button24.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button24.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button24.Location = New System.Drawing.Point(102, 6)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(100, 42)
        Me.Button24.TabIndex = 52
        Me.Button24.Text = "Desconto %"
        Me.Button24.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Gainsboro
        Me.Button4.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(1090, 6)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(100, 42)
        Me.Button4.TabIndex = 32
        Me.Button4.Text = "Recebidos " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[F12]"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'bt_limpar
        '
        Me.bt_limpar.BackColor = System.Drawing.Color.Gainsboro
        Me.bt_limpar.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_limpar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_limpar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_limpar.Location = New System.Drawing.Point(795, 6)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(100, 42)
        Me.bt_limpar.TabIndex = 31
        Me.bt_limpar.Text = "Limpar " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[F11]"
        Me.bt_limpar.UseVisualStyleBackColor = False
        '
        'Button19
        '
        Me.Button19.BackColor = System.Drawing.Color.Gainsboro
        Me.Button19.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button19.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button19.Location = New System.Drawing.Point(3, 6)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(100, 42)
        Me.Button19.TabIndex = 22
        Me.Button19.Text = "Separar " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Produtos"
        Me.Button19.UseVisualStyleBackColor = False
        '
        'Button18
        '
        Me.Button18.BackColor = System.Drawing.Color.Gainsboro
        Me.Button18.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button18.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button18.Location = New System.Drawing.Point(990, 6)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(100, 42)
        Me.Button18.TabIndex = 30
        Me.Button18.Text = "Cancelar Mesa"
        Me.Button18.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Gainsboro
        Me.Button5.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5.Location = New System.Drawing.Point(1190, 6)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(100, 42)
        Me.Button5.TabIndex = 33
        Me.Button5.Text = "Observação Mesa"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.Gainsboro
        Me.Button10.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button10.Location = New System.Drawing.Point(300, 6)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(100, 42)
        Me.Button10.TabIndex = 24
        Me.Button10.Text = "Im&Primir Cupom"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'bt_aferir
        '
        Me.bt_aferir.BackColor = System.Drawing.Color.Gainsboro
        Me.bt_aferir.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_aferir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_aferir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_aferir.Location = New System.Drawing.Point(891, 6)
        Me.bt_aferir.Name = "bt_aferir"
        Me.bt_aferir.Size = New System.Drawing.Size(100, 42)
        Me.bt_aferir.TabIndex = 29
        Me.bt_aferir.Text = "Conferir " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[F9]"
        Me.bt_aferir.UseVisualStyleBackColor = False
        '
        'bt_sangria
        '
        Me.bt_sangria.BackColor = System.Drawing.Color.Gainsboro
        Me.bt_sangria.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sangria.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_sangria.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sangria.Location = New System.Drawing.Point(696, 6)
        Me.bt_sangria.Name = "bt_sangria"
        Me.bt_sangria.Size = New System.Drawing.Size(100, 42)
        Me.bt_sangria.TabIndex = 28
        Me.bt_sangria.Text = "Saída R$ " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[F8]"
        Me.bt_sangria.UseVisualStyleBackColor = False
        '
        'bt_entrada_avulsa
        '
        Me.bt_entrada_avulsa.BackColor = System.Drawing.Color.Gainsboro
        Me.bt_entrada_avulsa.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_entrada_avulsa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_entrada_avulsa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_entrada_avulsa.Location = New System.Drawing.Point(597, 6)
        Me.bt_entrada_avulsa.Name = "bt_entrada_avulsa"
        Me.bt_entrada_avulsa.Size = New System.Drawing.Size(100, 42)
        Me.bt_entrada_avulsa.TabIndex = 27
        Me.bt_entrada_avulsa.Text = "Entrada R$ [F7]"
        Me.bt_entrada_avulsa.UseVisualStyleBackColor = False
        '
        'bt_cancelar_item
        '
        Me.bt_cancelar_item.BackColor = System.Drawing.Color.Gainsboro
        Me.bt_cancelar_item.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_cancelar_item.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_cancelar_item.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_cancelar_item.Location = New System.Drawing.Point(498, 6)
        Me.bt_cancelar_item.Name = "bt_cancelar_item"
        Me.bt_cancelar_item.Size = New System.Drawing.Size(100, 42)
        Me.bt_cancelar_item.TabIndex = 26
        Me.bt_cancelar_item.Text = "Excluir.Item [F6]"
        Me.bt_cancelar_item.UseVisualStyleBackColor = False
        '
        'bt_juncao_mesa
        '
        Me.bt_juncao_mesa.BackColor = System.Drawing.Color.Gainsboro
        Me.bt_juncao_mesa.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_juncao_mesa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_juncao_mesa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_juncao_mesa.Location = New System.Drawing.Point(399, 6)
        Me.bt_juncao_mesa.Name = "bt_juncao_mesa"
        Me.bt_juncao_mesa.Size = New System.Drawing.Size(100, 42)
        Me.bt_juncao_mesa.TabIndex = 25
        Me.bt_juncao_mesa.Text = "Junção " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[F5]"
        Me.bt_juncao_mesa.UseVisualStyleBackColor = False
        '
        'bt_pagamento_parcial
        '
        Me.bt_pagamento_parcial.BackColor = System.Drawing.Color.Gainsboro
        Me.bt_pagamento_parcial.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pagamento_parcial.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_pagamento_parcial.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_pagamento_parcial.Location = New System.Drawing.Point(201, 6)
        Me.bt_pagamento_parcial.Name = "bt_pagamento_parcial"
        Me.bt_pagamento_parcial.Size = New System.Drawing.Size(100, 42)
        Me.bt_pagamento_parcial.TabIndex = 23
        Me.bt_pagamento_parcial.Text = "Pg. Parcial " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[F4]"
        Me.bt_pagamento_parcial.UseVisualStyleBackColor = False
        '
        'CMB_IMPFISCALCODIGOATIVACAO
        '
        Me.CMB_IMPFISCALCODIGOATIVACAO.FormattingEnabled = True
        Me.CMB_IMPFISCALCODIGOATIVACAO.Location = New System.Drawing.Point(784, 7)
        Me.CMB_IMPFISCALCODIGOATIVACAO.Name = "CMB_IMPFISCALCODIGOATIVACAO"
        Me.CMB_IMPFISCALCODIGOATIVACAO.Size = New System.Drawing.Size(121, 21)
        Me.CMB_IMPFISCALCODIGOATIVACAO.TabIndex = 26
        Me.CMB_IMPFISCALCODIGOATIVACAO.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(298, 12)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(179, 16)
        Me.Label21.TabIndex = 23
        Me.Label21.Text = "Valor em aberto delivery"
        '
        'txt_id_ncomanda
        '
        Me.txt_id_ncomanda.Location = New System.Drawing.Point(610, 8)
        Me.txt_id_ncomanda.Name = "txt_id_ncomanda"
        Me.txt_id_ncomanda.Size = New System.Drawing.Size(81, 20)
        Me.txt_id_ncomanda.TabIndex = 22
        Me.txt_id_ncomanda.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(12, 12)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(199, 16)
        Me.Label19.TabIndex = 19
        Me.Label19.Text = "Valor em aberto das mesas"
        '
        'cmb_impressora_caixa
        '
        Me.cmb_impressora_caixa.FormattingEnabled = True
        Me.cmb_impressora_caixa.Location = New System.Drawing.Point(697, 8)
        Me.cmb_impressora_caixa.Name = "cmb_impressora_caixa"
        Me.cmb_impressora_caixa.Size = New System.Drawing.Size(81, 21)
        Me.cmb_impressora_caixa.TabIndex = 18
        Me.cmb_impressora_caixa.Visible = False
        '
        'bt_imprimir_conta
        '
        Me.bt_imprimir_conta.BackColor = System.Drawing.Color.Silver
        Me.bt_imprimir_conta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_imprimir_conta.ForeColor = System.Drawing.Color.White
        Me.bt_imprimir_conta.Image = My.Resources.Resources.bt_impressora
        Me.bt_imprimir_conta.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_imprimir_conta.Location = New System.Drawing.Point(219, 26)
        Me.bt_imprimir_conta.Name = "bt_imprimir_conta"
        Me.bt_imprimir_conta.Size = New System.Drawing.Size(46, 37)
        Me.bt_imprimir_conta.TabIndex = 21
        Me.bt_imprimir_conta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_imprimir_conta.UseVisualStyleBackColor = False
        '
        'Button23
        '
        Me.Button23.BackColor = System.Drawing.Color.Gray
        Me.Button23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button23.ForeColor = System.Drawing.Color.White
        Me.Button23.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button23.Location = New System.Drawing.Point(1269, 465)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(137, 42)
        Me.Button23.TabIndex = 51
        Me.Button23.Text = "Observação Mesa"
        Me.Button23.UseVisualStyleBackColor = False
        Me.Button23.Visible = False
        '
        'pnl_conferencia_caixa
        '
        Me.pnl_conferencia_caixa.Location = New System.Drawing.Point(800, 800)
        Me.pnl_conferencia_caixa.Name = "pnl_conferencia_caixa"
        Me.pnl_conferencia_caixa.Size = New System.Drawing.Size(475, 497)
        Me.pnl_conferencia_caixa.TabIndex = 5
        Me.pnl_conferencia_caixa.Visible = False
        '
        'pnl_cartao
        '
        Me.pnl_cartao.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pnl_cartao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnl_cartao.Controls.Add(Me.bt_outros)
        Me.pnl_cartao.Controls.Add(Me.bt_elo)
        Me.pnl_cartao.Controls.Add(Me.bt_visa)
        Me.pnl_cartao.Controls.Add(Me.bt_mastercard)
        Me.pnl_cartao.Controls.Add(Me.lbl_tipo_cartao)
        Me.pnl_cartao.Location = New System.Drawing.Point(800, 800)
        Me.pnl_cartao.Name = "pnl_cartao"
        Me.pnl_cartao.Size = New System.Drawing.Size(415, 245)
        Me.pnl_cartao.TabIndex = 45
        Me.pnl_cartao.Visible = False
        '
        'bt_outros
        '
        Me.bt_outros.BackgroundImage = My.Resources.Resources.cartao_america
        Me.bt_outros.Location = New System.Drawing.Point(211, 154)
        Me.bt_outros.Name = "bt_outros"
        Me.bt_outros.Size = New System.Drawing.Size(170, 66)
        Me.bt_outros.TabIndex = 4
        Me.bt_outros.UseVisualStyleBackColor = True
        '
        'bt_elo
        '
        Me.bt_elo.BackgroundImage = My.Resources.Resources.cartao_elo
        Me.bt_elo.Location = New System.Drawing.Point(28, 154)
        Me.bt_elo.Name = "bt_elo"
        Me.bt_elo.Size = New System.Drawing.Size(170, 66)
        Me.bt_elo.TabIndex = 3
        Me.bt_elo.UseVisualStyleBackColor = True
        '
        'bt_visa
        '
        Me.bt_visa.BackgroundImage = My.Resources.Resources.cartao_visa
        Me.bt_visa.Location = New System.Drawing.Point(211, 76)
        Me.bt_visa.Name = "bt_visa"
        Me.bt_visa.Size = New System.Drawing.Size(170, 66)
        Me.bt_visa.TabIndex = 2
        Me.bt_visa.UseVisualStyleBackColor = True
        '
        'bt_mastercard
        '
        Me.bt_mastercard.BackgroundImage = My.Resources.Resources.cartao_mastercard
        Me.bt_mastercard.Location = New System.Drawing.Point(29, 76)
        Me.bt_mastercard.Name = "bt_mastercard"
        Me.bt_mastercard.Size = New System.Drawing.Size(170, 66)
        Me.bt_mastercard.TabIndex = 1
        Me.bt_mastercard.UseVisualStyleBackColor = True
        '
        'lbl_tipo_cartao
        '
        Me.lbl_tipo_cartao.Font = New System.Drawing.Font("Arial Rounded MT Bold", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_tipo_cartao.ForeColor = System.Drawing.Color.White
        Me.lbl_tipo_cartao.Location = New System.Drawing.Point(15, 13)
        Me.lbl_tipo_cartao.Name = "lbl_tipo_cartao"
        Me.lbl_tipo_cartao.Size = New System.Drawing.Size(366, 23)
        Me.lbl_tipo_cartao.TabIndex = 0
        Me.lbl_tipo_cartao.Text = "Label30"
        Me.lbl_tipo_cartao.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.T5)
        Me.Panel5.Controls.Add(Me.T4)
        Me.Panel5.Controls.Add(Me.T3)
        Me.Panel5.Controls.Add(Me.T2)
        Me.Panel5.Controls.Add(Me.T1)
        Me.Panel5.Location = New System.Drawing.Point(1302, 137)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(701, 217)
        Me.Panel5.TabIndex = 10
        Me.Panel5.Visible = False
        '
        'T5
        '
        Me.T5.Location = New System.Drawing.Point(18, 128)
        Me.T5.Name = "T5"
        Me.T5.Size = New System.Drawing.Size(649, 20)
        Me.T5.TabIndex = 4
        '
        'T4
        '
        Me.T4.Location = New System.Drawing.Point(19, 100)
        Me.T4.Name = "T4"
        Me.T4.Size = New System.Drawing.Size(648, 20)
        Me.T4.TabIndex = 3
        '
        'T3
        '
        Me.T3.Location = New System.Drawing.Point(19, 73)
        Me.T3.Name = "T3"
        Me.T3.Size = New System.Drawing.Size(648, 20)
        Me.T3.TabIndex = 2
        '
        'T2
        '
        Me.T2.Location = New System.Drawing.Point(19, 46)
        Me.T2.Name = "T2"
        Me.T2.Size = New System.Drawing.Size(648, 20)
        Me.T2.TabIndex = 1
        '
        'T1
        '
        Me.T1.Location = New System.Drawing.Point(17, 19)
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(650, 20)
        Me.T1.TabIndex = 0
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gray
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(1297, 507)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(124, 42)
        Me.Button3.TabIndex = 33
        Me.Button3.Text = "Ferramenta Cupom Fiscal"
        Me.Button3.UseVisualStyleBackColor = False
        Me.Button3.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel4.Controls.Add(Me.txt_valor_app_delivery)
        Me.Panel4.Controls.Add(Me.Label29)
        Me.Panel4.Controls.Add(Me.Panel3)
        Me.Panel4.Controls.Add(Me.Panel2)
        Me.Panel4.Controls.Add(Me.txt_valor_assina)
        Me.Panel4.Controls.Add(Me.Label20)
        Me.Panel4.Controls.Add(Me.txt_valor_ticket)
        Me.Panel4.Controls.Add(Me.txt_valor_cartao_credito)
        Me.Panel4.Controls.Add(Me.txt_valor_cartao_debito)
        Me.Panel4.Controls.Add(Me.txt_valor_cheque)
        Me.Panel4.Controls.Add(Me.txt_valor_dinheiro)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Location = New System.Drawing.Point(0, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(269, 495)
        Me.Panel4.TabIndex = 11
        '
        'txt_valor_app_delivery
        '
        Me.txt_valor_app_delivery.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_valor_app_delivery.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_app_delivery.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_valor_app_delivery.Location = New System.Drawing.Point(120, 351)
        Me.txt_valor_app_delivery.Name = "txt_valor_app_delivery"
        Me.txt_valor_app_delivery.Size = New System.Drawing.Size(142, 22)
        Me.txt_valor_app_delivery.TabIndex = 17
        Me.txt_valor_app_delivery.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(5, 353)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(101, 17)
        Me.Label29.TabIndex = 24
        Me.Label29.Text = "App Delivery"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel3.Controls.Add(Me.lbl_mesa_aberta)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.txt_valor_falta)
        Me.Panel3.Controls.Add(Me.bt_fechar_mesa)
        Me.Panel3.Location = New System.Drawing.Point(-10, 404)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(279, 98)
        Me.Panel3.TabIndex = 19
        '
        'lbl_mesa_aberta
        '
        Me.lbl_mesa_aberta.AutoSize = True
        Me.lbl_mesa_aberta.Location = New System.Drawing.Point(98, 19)
        Me.lbl_mesa_aberta.Name = "lbl_mesa_aberta"
        Me.lbl_mesa_aberta.Size = New System.Drawing.Size(13, 13)
        Me.lbl_mesa_aberta.TabIndex = 24
        Me.lbl_mesa_aberta.Text = "0"
        Me.lbl_mesa_aberta.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Font = New System.Drawing.Font("Arial Rounded MT Bold", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(10, 7)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(69, 28)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "Falta"
        '
        'txt_valor_falta
        '
        Me.txt_valor_falta.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_valor_falta.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.txt_valor_falta.Font = New System.Drawing.Font("Arial Rounded MT Bold", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_falta.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txt_valor_falta.Location = New System.Drawing.Point(129, 6)
        Me.txt_valor_falta.Name = "txt_valor_falta"
        Me.txt_valor_falta.Size = New System.Drawing.Size(142, 32)
        Me.txt_valor_falta.TabIndex = 23
        Me.txt_valor_falta.Text = "Label23"
        Me.txt_valor_falta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'bt_fechar_mesa
        '
        Me.bt_fechar_mesa.BackColor = System.Drawing.Color.Green
        Me.bt_fechar_mesa.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_fechar_mesa.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_fechar_mesa.ForeColor = System.Drawing.Color.White
        Me.bt_fechar_mesa.Image = My.Resources.Resources.bt_caixa
        Me.bt_fechar_mesa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_fechar_mesa.Location = New System.Drawing.Point(8, 40)
        Me.bt_fechar_mesa.Name = "bt_fechar_mesa"
        Me.bt_fechar_mesa.Size = New System.Drawing.Size(270, 53)
        Me.bt_fechar_mesa.TabIndex = 20
        Me.bt_fechar_mesa.Text = "FECHAR CONTA [F2]"
        Me.bt_fechar_mesa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_fechar_mesa.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel2.Controls.Add(Me.txt_comanda1)
        Me.Panel2.Controls.Add(Me.txt_comanda)
        Me.Panel2.Controls.Add(Me.lbl_barra)
        Me.Panel2.Controls.Add(Me.txt_valor_total)
        Me.Panel2.Controls.Add(Me.txt_valor_pagamento_parcial)
        Me.Panel2.Controls.Add(Me.txt_valor_sub_total)
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.txt_valor_garcom)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.txt_valor_desconto)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel2.Location = New System.Drawing.Point(-11, -11)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(295, 226)
        Me.Panel2.TabIndex = 6
        '
        'txt_comanda1
        '
        Me.txt_comanda1.BackColor = System.Drawing.Color.White
        Me.txt_comanda1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_comanda1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_comanda1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_comanda1.Location = New System.Drawing.Point(169, 34)
        Me.txt_comanda1.Multiline = True
        Me.txt_comanda1.Name = "txt_comanda1"
        Me.txt_comanda1.Size = New System.Drawing.Size(57, 37)
        Me.txt_comanda1.TabIndex = 7
        '
        'txt_comanda
        '
        Me.txt_comanda.BackColor = System.Drawing.Color.White
        Me.txt_comanda.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_comanda.Font = New System.Drawing.Font("Arial Rounded MT Bold", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_comanda.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_comanda.Location = New System.Drawing.Point(17, 34)
        Me.txt_comanda.Multiline = True
        Me.txt_comanda.Name = "txt_comanda"
        Me.txt_comanda.Size = New System.Drawing.Size(137, 37)
        Me.txt_comanda.TabIndex = 6
        '
        'lbl_barra
        '
        Me.lbl_barra.AutoSize = True
        Me.lbl_barra.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl_barra.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_barra.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_barra.Location = New System.Drawing.Point(154, 38)
        Me.lbl_barra.Name = "lbl_barra"
        Me.lbl_barra.Size = New System.Drawing.Size(19, 25)
        Me.lbl_barra.TabIndex = 23
        Me.lbl_barra.Text = "/"
        '
        'txt_valor_total
        '
        Me.txt_valor_total.Font = New System.Drawing.Font("Arial Rounded MT Bold", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_total.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_valor_total.Location = New System.Drawing.Point(136, 194)
        Me.txt_valor_total.Name = "txt_valor_total"
        Me.txt_valor_total.Size = New System.Drawing.Size(142, 26)
        Me.txt_valor_total.TabIndex = 10
        Me.txt_valor_total.Text = "Label30"
        Me.txt_valor_total.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_valor_pagamento_parcial
        '
        Me.txt_valor_pagamento_parcial.Font = New System.Drawing.Font("Arial Rounded MT Bold", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_pagamento_parcial.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_valor_pagamento_parcial.Location = New System.Drawing.Point(136, 134)
        Me.txt_valor_pagamento_parcial.Name = "txt_valor_pagamento_parcial"
        Me.txt_valor_pagamento_parcial.Size = New System.Drawing.Size(142, 26)
        Me.txt_valor_pagamento_parcial.TabIndex = 8
        Me.txt_valor_pagamento_parcial.Text = "Label30"
        Me.txt_valor_pagamento_parcial.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_valor_sub_total
        '
        Me.txt_valor_sub_total.Font = New System.Drawing.Font("Arial Rounded MT Bold", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_sub_total.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_valor_sub_total.Location = New System.Drawing.Point(136, 76)
        Me.txt_valor_sub_total.Name = "txt_valor_sub_total"
        Me.txt_valor_sub_total.Size = New System.Drawing.Size(142, 26)
        Me.txt_valor_sub_total.TabIndex = 24
        Me.txt_valor_sub_total.Text = "Label30"
        Me.txt_valor_sub_total.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(17, 138)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(97, 17)
        Me.Label22.TabIndex = 21
        Me.Label22.Text = "Pgto Parcial"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial Rounded MT Bold", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(15, 197)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(81, 24)
        Me.Label13.TabIndex = 20
        Me.Label13.Text = "TOTAL"
        '
        'txt_valor_garcom
        '
        Me.txt_valor_garcom.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_valor_garcom.Font = New System.Drawing.Font("Arial Rounded MT Bold", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_garcom.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_valor_garcom.Location = New System.Drawing.Point(130, 105)
        Me.txt_valor_garcom.Name = "txt_valor_garcom"
        Me.txt_valor_garcom.Size = New System.Drawing.Size(142, 25)
        Me.txt_valor_garcom.TabIndex = 7
        Me.txt_valor_garcom.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(16, 109)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(103, 17)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Taxa Serviço"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial Rounded MT Bold", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(15, 77)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(101, 24)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "SubTotal"
        '
        'txt_valor_desconto
        '
        Me.txt_valor_desconto.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_valor_desconto.Font = New System.Drawing.Font("Arial Rounded MT Bold", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_desconto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_valor_desconto.Location = New System.Drawing.Point(130, 164)
        Me.txt_valor_desconto.Name = "txt_valor_desconto"
        Me.txt_valor_desconto.Size = New System.Drawing.Size(142, 25)
        Me.txt_valor_desconto.TabIndex = 9
        Me.txt_valor_desconto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(15, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(233, 22)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Mesa/Comanda/Telefone"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(17, 168)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(77, 17)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Desconto"
        '
        'txt_valor_assina
        '
        Me.txt_valor_assina.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_valor_assina.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_assina.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_valor_assina.Location = New System.Drawing.Point(120, 377)
        Me.txt_valor_assina.Name = "txt_valor_assina"
        Me.txt_valor_assina.Size = New System.Drawing.Size(142, 22)
        Me.txt_valor_assina.TabIndex = 18
        Me.txt_valor_assina.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(5, 380)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(57, 17)
        Me.Label20.TabIndex = 22
        Me.Label20.Text = "Assina"
        '
        'txt_valor_ticket
        '
        Me.txt_valor_ticket.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_valor_ticket.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_ticket.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_valor_ticket.Location = New System.Drawing.Point(120, 325)
        Me.txt_valor_ticket.Name = "txt_valor_ticket"
        Me.txt_valor_ticket.Size = New System.Drawing.Size(142, 22)
        Me.txt_valor_ticket.TabIndex = 16
        Me.txt_valor_ticket.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_valor_cartao_credito
        '
        Me.txt_valor_cartao_credito.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_valor_cartao_credito.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_cartao_credito.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_valor_cartao_credito.Location = New System.Drawing.Point(120, 299)
        Me.txt_valor_cartao_credito.Name = "txt_valor_cartao_credito"
        Me.txt_valor_cartao_credito.Size = New System.Drawing.Size(142, 22)
        Me.txt_valor_cartao_credito.TabIndex = 15
        Me.txt_valor_cartao_credito.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_valor_cartao_debito
        '
        Me.txt_valor_cartao_debito.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_valor_cartao_debito.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_cartao_debito.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_valor_cartao_debito.Location = New System.Drawing.Point(120, 273)
        Me.txt_valor_cartao_debito.Name = "txt_valor_cartao_debito"
        Me.txt_valor_cartao_debito.Size = New System.Drawing.Size(142, 22)
        Me.txt_valor_cartao_debito.TabIndex = 14
        Me.txt_valor_cartao_debito.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_valor_cheque
        '
        Me.txt_valor_cheque.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_valor_cheque.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_cheque.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_valor_cheque.Location = New System.Drawing.Point(120, 247)
        Me.txt_valor_cheque.Name = "txt_valor_cheque"
        Me.txt_valor_cheque.Size = New System.Drawing.Size(142, 22)
        Me.txt_valor_cheque.TabIndex = 13
        Me.txt_valor_cheque.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_valor_dinheiro
        '
        Me.txt_valor_dinheiro.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_valor_dinheiro.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_dinheiro.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_valor_dinheiro.Location = New System.Drawing.Point(120, 221)
        Me.txt_valor_dinheiro.Name = "txt_valor_dinheiro"
        Me.txt_valor_dinheiro.Size = New System.Drawing.Size(142, 22)
        Me.txt_valor_dinheiro.TabIndex = 12
        Me.txt_valor_dinheiro.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(5, 328)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 17)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "Ticket"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(5, 302)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(116, 17)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "Cartão Crédito"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(5, 276)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(109, 17)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "Cartão Débito"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(5, 250)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(32, 17)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "PIX"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(5, 224)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 17)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Dinheiro"
        '
        'dbg_mesas
        '
        Me.dbg_mesas.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dbg_mesas.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg_mesas.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dbg_mesas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_mesas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.mesa, Me.HdEnt, Me.UltPedido, Me.PEDIDOFECHAMENTO, Me.Cliente, Me.Garcom, Me.Ref_02})
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbg_mesas.DefaultCellStyle = DataGridViewCellStyle11
        Me.dbg_mesas.Location = New System.Drawing.Point(865, 20)
        Me.dbg_mesas.Name = "dbg_mesas"
        Me.dbg_mesas.ReadOnly = True
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbg_mesas.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.dbg_mesas.Size = New System.Drawing.Size(392, 459)
        Me.dbg_mesas.TabIndex = 35
        Me.dbg_mesas.Visible = False
        '
        'mesa
        '
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mesa.DefaultCellStyle = DataGridViewCellStyle13
        Me.mesa.HeaderText = "Mesa"
        Me.mesa.Name = "mesa"
        Me.mesa.Width = 70
        '
        'HdEnt
        '
        Me.HdEnt.HeaderText = "Hr.Ent."
        Me.HdEnt.Name = "HdEnt"
        Me.HdEnt.Width = 60
        '
        'UltPedido
        '
        Me.UltPedido.HeaderText = "Ult.Ped."
        Me.UltPedido.Name = "UltPedido"
        Me.UltPedido.Width = 60
        '
        'PEDIDOFECHAMENTO
        '
        Me.PEDIDOFECHAMENTO.HeaderText = "Ped.Fech."
        Me.PEDIDOFECHAMENTO.Name = "PEDIDOFECHAMENTO"
        Me.PEDIDOFECHAMENTO.Visible = False
        Me.PEDIDOFECHAMENTO.Width = 50
        '
        'Cliente
        '
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cliente.DefaultCellStyle = DataGridViewCellStyle14
        Me.Cliente.HeaderText = "Cliente"
        Me.Cliente.Name = "Cliente"
        Me.Cliente.Width = 200
        '
        'Garcom
        '
        Me.Garcom.HeaderText = "Garçom"
        Me.Garcom.Name = "Garcom"
        '
        'Ref_02
        '
        Me.Ref_02.HeaderText = "Ref 02"
        Me.Ref_02.Name = "Ref_02"
        Me.Ref_02.ReadOnly = True
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.SteelBlue
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.ForeColor = System.Drawing.Color.White
        Me.Button6.Location = New System.Drawing.Point(1269, 4)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(26, 45)
        Me.Button6.TabIndex = 38
        Me.Button6.Text = ">>"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button6.UseVisualStyleBackColor = False
        Me.Button6.Visible = False
        '
        'pnl_cancelar_item
        '
        Me.pnl_cancelar_item.Controls.Add(Me.Button2)
        Me.pnl_cancelar_item.Controls.Add(Me.txt_id_cancelar_item)
        Me.pnl_cancelar_item.Controls.Add(Me.Button1)
        Me.pnl_cancelar_item.Controls.Add(Me.Label18)
        Me.pnl_cancelar_item.Controls.Add(Me.Label17)
        Me.pnl_cancelar_item.Location = New System.Drawing.Point(1259, 900)
        Me.pnl_cancelar_item.Name = "pnl_cancelar_item"
        Me.pnl_cancelar_item.Size = New System.Drawing.Size(399, 206)
        Me.pnl_cancelar_item.TabIndex = 5
        Me.pnl_cancelar_item.Visible = False
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Image = My.Resources.Resources.bt_cancelar
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(49, 116)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(148, 40)
        Me.Button2.TabIndex = 13
        Me.Button2.Text = "Cancelar Item"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.UseVisualStyleBackColor = True
        '
        'txt_id_cancelar_item
        '
        Me.txt_id_cancelar_item.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_cancelar_item.Location = New System.Drawing.Point(191, 78)
        Me.txt_id_cancelar_item.Name = "txt_id_cancelar_item"
        Me.txt_id_cancelar_item.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_cancelar_item.TabIndex = 12
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gainsboro
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = My.Resources.Resources.bt_sair_25_25
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(203, 116)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(148, 40)
        Me.Button1.TabIndex = 11
        Me.Button1.Text = "Sai&R [Esc]"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(107, 82)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(77, 13)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "Informe o ID"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(141, 28)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(121, 20)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Cancelar Item"
        '
        'pnl_reimprimir_caixa
        '
        Me.pnl_reimprimir_caixa.BackColor = System.Drawing.Color.Gray
        Me.pnl_reimprimir_caixa.Controls.Add(Me.br_Sair_reimpressao_caixa)
        Me.pnl_reimprimir_caixa.Controls.Add(Me.bt_reimprimir_caixa)
        Me.pnl_reimprimir_caixa.Controls.Add(Me.Label23)
        Me.pnl_reimprimir_caixa.Controls.Add(Me.dbg_caixa_af)
        Me.pnl_reimprimir_caixa.Location = New System.Drawing.Point(1137, 652)
        Me.pnl_reimprimir_caixa.Name = "pnl_reimprimir_caixa"
        Me.pnl_reimprimir_caixa.Size = New System.Drawing.Size(549, 500)
        Me.pnl_reimprimir_caixa.TabIndex = 39
        Me.pnl_reimprimir_caixa.Visible = False
        '
        'br_Sair_reimpressao_caixa
        '
        Me.br_Sair_reimpressao_caixa.BackColor = System.Drawing.Color.Gray
        Me.br_Sair_reimpressao_caixa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.br_Sair_reimpressao_caixa.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.br_Sair_reimpressao_caixa.ForeColor = System.Drawing.Color.White
        Me.br_Sair_reimpressao_caixa.Image = My.Resources.Resources.bt_sair
        Me.br_Sair_reimpressao_caixa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.br_Sair_reimpressao_caixa.Location = New System.Drawing.Point(407, 442)
        Me.br_Sair_reimpressao_caixa.Name = "br_Sair_reimpressao_caixa"
        Me.br_Sair_reimpressao_caixa.Size = New System.Drawing.Size(130, 52)
        Me.br_Sair_reimpressao_caixa.TabIndex = 7
        Me.br_Sair_reimpressao_caixa.Text = "Sair"
        Me.br_Sair_reimpressao_caixa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.br_Sair_reimpressao_caixa.UseVisualStyleBackColor = False
        '
        'bt_reimprimir_caixa
        '
        Me.bt_reimprimir_caixa.BackColor = System.Drawing.Color.Gray
        Me.bt_reimprimir_caixa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_reimprimir_caixa.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_reimprimir_caixa.ForeColor = System.Drawing.Color.White
        Me.bt_reimprimir_caixa.Image = My.Resources.Resources.bt_impressora
        Me.bt_reimprimir_caixa.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_reimprimir_caixa.Location = New System.Drawing.Point(273, 443)
        Me.bt_reimprimir_caixa.Name = "bt_reimprimir_caixa"
        Me.bt_reimprimir_caixa.Size = New System.Drawing.Size(130, 52)
        Me.bt_reimprimir_caixa.TabIndex = 8
        Me.bt_reimprimir_caixa.Text = "Imprimir"
        Me.bt_reimprimir_caixa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_reimprimir_caixa.UseVisualStyleBackColor = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(160, 11)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(191, 25)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Reimprimir Caixa"
        Me.Label23.Visible = False
        '
        'dbg_caixa_af
        '
        Me.dbg_caixa_af.BackgroundColor = System.Drawing.Color.White
        Me.dbg_caixa_af.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_caixa_af.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NCaixa, Me.DataCaixa, Me.CaminhoArquivo})
        Me.dbg_caixa_af.Location = New System.Drawing.Point(13, 49)
        Me.dbg_caixa_af.Name = "dbg_caixa_af"
        Me.dbg_caixa_af.ReadOnly = True
        Me.dbg_caixa_af.RowHeadersVisible = False
        Me.dbg_caixa_af.Size = New System.Drawing.Size(525, 390)
        Me.dbg_caixa_af.TabIndex = 1
        '
        'NCaixa
        '
        Me.NCaixa.HeaderText = "Nr.Caixa"
        Me.NCaixa.Name = "NCaixa"
        Me.NCaixa.Width = 75
        '
        'DataCaixa
        '
        Me.DataCaixa.HeaderText = "Dt.Caixa."
        Me.DataCaixa.Name = "DataCaixa"
        Me.DataCaixa.Width = 75
        '
        'CaminhoArquivo
        '
        Me.CaminhoArquivo.HeaderText = "Caminho Arq"
        Me.CaminhoArquivo.Name = "CaminhoArquivo"
        Me.CaminhoArquivo.Width = 372
        '
        'Timer1
        '
        Me.Timer1.Interval = 3000
        '
        'frm_cad_caixa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1313, 613)
        Me.Controls.Add(Me.pnl_controle)
        Me.Controls.Add(Me.pnl_cancelar_item)
        Me.Controls.Add(Me.pnl_reimprimir_caixa)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_cad_caixa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Caixa"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnl_controle.ResumeLayout(False)
        Me.pnl_entregador.ResumeLayout(False)
        Me.pnl_entregador.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.flow_mesas.ResumeLayout(False)
        Me.pnl_lancamento.ResumeLayout(False)
        Me.pnl_lancamento.PerformLayout()
        CType(Me.dbg_itens, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.pnl_cartao.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.dbg_mesas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl_cancelar_item.ResumeLayout(False)
        Me.pnl_cancelar_item.PerformLayout()
        Me.pnl_reimprimir_caixa.ResumeLayout(False)
        Me.pnl_reimprimir_caixa.PerformLayout()
        CType(Me.dbg_caixa_af, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
