<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_ct_receber_baixa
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

  'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
  'Pode ser modificado usando o Windows Form Designer.  
  'Não o modifique usando o editor de códigos.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Me.Button3 = New System.Windows.Forms.Button()
    Me.Panel4 = New System.Windows.Forms.Panel()
    Me.lbl_valor_acumulado = New System.Windows.Forms.Label()
    Me.Label17 = New System.Windows.Forms.Label()
    Me.Panel3 = New System.Windows.Forms.Panel()
    Me.lbl_valor_em_aberto = New System.Windows.Forms.Label()
    Me.Label15 = New System.Windows.Forms.Label()
    Me.dbg_conta_cliente = New System.Windows.Forms.DataGridView()
    Me.Titulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.parcela = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Data = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Valor = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Baixa = New System.Windows.Forms.DataGridViewCheckBoxColumn()
    Me.Ver = New System.Windows.Forms.DataGridViewImageColumn()
    Me.id_comanda = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.cmb_conta_nome_cliente = New System.Windows.Forms.ComboBox()
    Me.txt_conta_nome_cliente = New System.Windows.Forms.TextBox()
    Me.Label14 = New System.Windows.Forms.Label()
    Me.Button2 = New System.Windows.Forms.Button()
    Me.bt_sair = New System.Windows.Forms.Button()
    Me.Panel1 = New System.Windows.Forms.Panel()
    Me.cmb_caixa_aberto = New System.Windows.Forms.ComboBox()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.Button1 = New System.Windows.Forms.Button()
    Me.bt_pesquisar = New System.Windows.Forms.Button()
    Me.dbg_produto = New System.Windows.Forms.DataGridView()
    Me.Qtde = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Produto = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.VlrUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.VltTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.txt_valor_cartao_credito = New System.Windows.Forms.TextBox()
    Me.txt_valor_cartao_debito = New System.Windows.Forms.TextBox()
    Me.txt_valor_cheque = New System.Windows.Forms.TextBox()
    Me.txt_valor_dinheiro = New System.Windows.Forms.TextBox()
    Me.Label10 = New System.Windows.Forms.Label()
    Me.Label9 = New System.Windows.Forms.Label()
    Me.Label8 = New System.Windows.Forms.Label()
    Me.Label7 = New System.Windows.Forms.Label()
    Me.Panel4.SuspendLayout()
    Me.Panel3.SuspendLayout()
    CType(Me.dbg_conta_cliente, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.Panel1.SuspendLayout()
    CType(Me.dbg_produto, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'Button3
    '
    Me.Button3.BackColor = System.Drawing.Color.Green
    Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.Button3.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Button3.ForeColor = System.Drawing.Color.White
    Me.Button3.Image = My.Resources.Resources.nbtatualizar
    Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Button3.Location = New System.Drawing.Point(755, 38)
    Me.Button3.Name = "Button3"
    Me.Button3.Size = New System.Drawing.Size(210, 58)
    Me.Button3.TabIndex = 60
    Me.Button3.Text = "Atualizar " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Acumulado"
    Me.Button3.UseVisualStyleBackColor = False
    '
    'Panel4
    '
    Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel4.Controls.Add(Me.lbl_valor_acumulado)
    Me.Panel4.Controls.Add(Me.Label17)
    Me.Panel4.Location = New System.Drawing.Point(755, 102)
    Me.Panel4.Name = "Panel4"
    Me.Panel4.Size = New System.Drawing.Size(210, 85)
    Me.Panel4.TabIndex = 66
    '
    'lbl_valor_acumulado
    '
    Me.lbl_valor_acumulado.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lbl_valor_acumulado.ForeColor = System.Drawing.Color.Green
    Me.lbl_valor_acumulado.Location = New System.Drawing.Point(37, 50)
    Me.lbl_valor_acumulado.Name = "lbl_valor_acumulado"
    Me.lbl_valor_acumulado.Size = New System.Drawing.Size(136, 23)
    Me.lbl_valor_acumulado.TabIndex = 47
    Me.lbl_valor_acumulado.Text = "0,00"
    Me.lbl_valor_acumulado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label17
    '
    Me.Label17.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label17.Location = New System.Drawing.Point(16, 11)
    Me.Label17.Name = "Label17"
    Me.Label17.Size = New System.Drawing.Size(176, 39)
    Me.Label17.TabIndex = 46
    Me.Label17.Text = "Valor acumulado " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "para baixa"
    Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Panel3
    '
    Me.Panel3.BackColor = System.Drawing.Color.White
    Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel3.Controls.Add(Me.lbl_valor_em_aberto)
    Me.Panel3.Controls.Add(Me.Label15)
    Me.Panel3.Location = New System.Drawing.Point(15, 369)
    Me.Panel3.Name = "Panel3"
    Me.Panel3.Size = New System.Drawing.Size(736, 57)
    Me.Panel3.TabIndex = 65
    '
    'lbl_valor_em_aberto
    '
    Me.lbl_valor_em_aberto.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lbl_valor_em_aberto.ForeColor = System.Drawing.Color.Green
    Me.lbl_valor_em_aberto.Location = New System.Drawing.Point(204, 16)
    Me.lbl_valor_em_aberto.Name = "lbl_valor_em_aberto"
    Me.lbl_valor_em_aberto.Size = New System.Drawing.Size(136, 23)
    Me.lbl_valor_em_aberto.TabIndex = 47
    Me.lbl_valor_em_aberto.Text = "0,00"
    Me.lbl_valor_em_aberto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label15
    '
    Me.Label15.AutoSize = True
    Me.Label15.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label15.ForeColor = System.Drawing.Color.Green
    Me.Label15.Location = New System.Drawing.Point(12, 19)
    Me.Label15.Name = "Label15"
    Me.Label15.Size = New System.Drawing.Size(127, 17)
    Me.Label15.TabIndex = 46
    Me.Label15.Text = "Valor em Aberto"
    '
    'dbg_conta_cliente
    '
    Me.dbg_conta_cliente.BackgroundColor = System.Drawing.Color.White
    Me.dbg_conta_cliente.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
    Me.dbg_conta_cliente.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.dbg_conta_cliente.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Titulo, Me.parcela, Me.Data, Me.Valor, Me.Baixa, Me.Ver, Me.id_comanda})
    Me.dbg_conta_cliente.Location = New System.Drawing.Point(15, 38)
    Me.dbg_conta_cliente.Name = "dbg_conta_cliente"
    Me.dbg_conta_cliente.RowHeadersVisible = False
    Me.dbg_conta_cliente.RowTemplate.Height = 41
    Me.dbg_conta_cliente.Size = New System.Drawing.Size(352, 325)
    Me.dbg_conta_cliente.TabIndex = 64
    '
    'Titulo
    '
    DataGridViewCellStyle9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Titulo.DefaultCellStyle = DataGridViewCellStyle9
    Me.Titulo.HeaderText = "Titulo"
    Me.Titulo.Name = "Titulo"
    Me.Titulo.ReadOnly = True
    Me.Titulo.Width = 80
    '
    'parcela
    '
    DataGridViewCellStyle10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.parcela.DefaultCellStyle = DataGridViewCellStyle10
    Me.parcela.HeaderText = "Parc"
    Me.parcela.Name = "parcela"
    Me.parcela.ReadOnly = True
    Me.parcela.Width = 50
    '
    'Data
    '
    DataGridViewCellStyle11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Data.DefaultCellStyle = DataGridViewCellStyle11
    Me.Data.HeaderText = "Data"
    Me.Data.Name = "Data"
    Me.Data.ReadOnly = True
    Me.Data.Width = 60
    '
    'Valor
    '
    DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
    DataGridViewCellStyle12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Valor.DefaultCellStyle = DataGridViewCellStyle12
    Me.Valor.HeaderText = "Valor"
    Me.Valor.Name = "Valor"
    Me.Valor.ReadOnly = True
    Me.Valor.Width = 75
    '
    'Baixa
    '
    DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    DataGridViewCellStyle13.NullValue = False
    Me.Baixa.DefaultCellStyle = DataGridViewCellStyle13
    Me.Baixa.HeaderText = "Baixar"
    Me.Baixa.Name = "Baixa"
    Me.Baixa.Width = 50
    '
    'Ver
    '
    Me.Ver.HeaderText = "Ver"
    Me.Ver.Image = My.Resources.Resources.bt_gerar
    Me.Ver.Name = "Ver"
    Me.Ver.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
    Me.Ver.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
    Me.Ver.Width = 30
    '
    'id_comanda
    '
    Me.id_comanda.HeaderText = "Id_comanda"
    Me.id_comanda.Name = "id_comanda"
    Me.id_comanda.Visible = False
    '
    'cmb_conta_nome_cliente
    '
    Me.cmb_conta_nome_cliente.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmb_conta_nome_cliente.FormattingEnabled = True
    Me.cmb_conta_nome_cliente.Location = New System.Drawing.Point(152, 7)
    Me.cmb_conta_nome_cliente.Name = "cmb_conta_nome_cliente"
    Me.cmb_conta_nome_cliente.Size = New System.Drawing.Size(596, 23)
    Me.cmb_conta_nome_cliente.TabIndex = 63
    '
    'txt_conta_nome_cliente
    '
    Me.txt_conta_nome_cliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.txt_conta_nome_cliente.Enabled = False
    Me.txt_conta_nome_cliente.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txt_conta_nome_cliente.Location = New System.Drawing.Point(66, 8)
    Me.txt_conta_nome_cliente.Name = "txt_conta_nome_cliente"
    Me.txt_conta_nome_cliente.Size = New System.Drawing.Size(81, 21)
    Me.txt_conta_nome_cliente.TabIndex = 62
    '
    'Label14
    '
    Me.Label14.AutoSize = True
    Me.Label14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label14.Location = New System.Drawing.Point(15, 9)
    Me.Label14.Name = "Label14"
    Me.Label14.Size = New System.Drawing.Size(53, 16)
    Me.Label14.TabIndex = 61
    Me.Label14.Text = "Cliente"
    '
    'Button2
    '
    Me.Button2.BackColor = System.Drawing.Color.Green
    Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.Button2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Button2.ForeColor = System.Drawing.Color.White
    Me.Button2.Image = My.Resources.Resources.nbtreceber1
    Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Button2.Location = New System.Drawing.Point(755, 369)
    Me.Button2.Name = "Button2"
    Me.Button2.Size = New System.Drawing.Size(210, 58)
    Me.Button2.TabIndex = 59
    Me.Button2.Text = "Baixar Conta"
    Me.Button2.UseVisualStyleBackColor = False
    '
    'bt_sair
    '
    Me.bt_sair.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.bt_sair.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.bt_sair.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.bt_sair.ForeColor = System.Drawing.Color.White
    Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.bt_sair.Location = New System.Drawing.Point(863, 4)
    Me.bt_sair.Name = "bt_sair"
    Me.bt_sair.Size = New System.Drawing.Size(102, 28)
    Me.bt_sair.TabIndex = 67
    Me.bt_sair.Text = "Sair [Esc]"
    Me.bt_sair.UseVisualStyleBackColor = False
    '
    'Panel1
    '
    Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel1.Controls.Add(Me.cmb_caixa_aberto)
    Me.Panel1.Controls.Add(Me.Label2)
    Me.Panel1.Location = New System.Drawing.Point(755, 193)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(209, 56)
    Me.Panel1.TabIndex = 68
    '
    'cmb_caixa_aberto
    '
    Me.cmb_caixa_aberto.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmb_caixa_aberto.FormattingEnabled = True
    Me.cmb_caixa_aberto.Location = New System.Drawing.Point(43, 24)
    Me.cmb_caixa_aberto.Name = "cmb_caixa_aberto"
    Me.cmb_caixa_aberto.Size = New System.Drawing.Size(121, 23)
    Me.cmb_caixa_aberto.TabIndex = 47
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label2.Location = New System.Drawing.Point(48, 6)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(108, 15)
    Me.Label2.TabIndex = 46
    Me.Label2.Text = "Escolha o caixa"
    '
    'Button1
    '
    Me.Button1.BackColor = System.Drawing.Color.Green
    Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.Button1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Button1.ForeColor = System.Drawing.Color.White
    Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Button1.Location = New System.Drawing.Point(754, 450)
    Me.Button1.Name = "Button1"
    Me.Button1.Size = New System.Drawing.Size(210, 40)
    Me.Button1.TabIndex = 69
    Me.Button1.Text = "Baixar Proporcional"
    Me.Button1.UseVisualStyleBackColor = False
    Me.Button1.Visible = False
    '
    'bt_pesquisar
    '
    Me.bt_pesquisar.BackColor = System.Drawing.Color.DeepSkyBlue
    Me.bt_pesquisar.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.bt_pesquisar.ForeColor = System.Drawing.Color.White
    Me.bt_pesquisar.Location = New System.Drawing.Point(755, 4)
    Me.bt_pesquisar.Name = "bt_pesquisar"
    Me.bt_pesquisar.Size = New System.Drawing.Size(102, 28)
    Me.bt_pesquisar.TabIndex = 71
    Me.bt_pesquisar.Text = "Pesquisar"
    Me.bt_pesquisar.UseVisualStyleBackColor = False
    '
    'dbg_produto
    '
    Me.dbg_produto.BackgroundColor = System.Drawing.Color.White
    Me.dbg_produto.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.dbg_produto.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Qtde, Me.Produto, Me.VlrUnit, Me.VltTotal})
    Me.dbg_produto.Location = New System.Drawing.Point(374, 38)
    Me.dbg_produto.Name = "dbg_produto"
    Me.dbg_produto.RowHeadersVisible = False
    Me.dbg_produto.Size = New System.Drawing.Size(375, 325)
    Me.dbg_produto.TabIndex = 72
    '
    'Qtde
    '
    Me.Qtde.HeaderText = "Qtde"
    Me.Qtde.Name = "Qtde"
    Me.Qtde.Width = 40
    '
    'Produto
    '
    Me.Produto.HeaderText = "Produto"
    Me.Produto.Name = "Produto"
    Me.Produto.Width = 200
    '
    'VlrUnit
    '
    DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
    Me.VlrUnit.DefaultCellStyle = DataGridViewCellStyle14
    Me.VlrUnit.HeaderText = "Vlr.Unit."
    Me.VlrUnit.Name = "VlrUnit"
    Me.VlrUnit.Width = 65
    '
    'VltTotal
    '
    DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
    Me.VltTotal.DefaultCellStyle = DataGridViewCellStyle15
    Me.VltTotal.HeaderText = "Vlt.Total"
    Me.VltTotal.Name = "VltTotal"
    Me.VltTotal.Width = 65
    '
    'txt_valor_cartao_credito
    '
    Me.txt_valor_cartao_credito.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.txt_valor_cartao_credito.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txt_valor_cartao_credito.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.txt_valor_cartao_credito.Location = New System.Drawing.Point(859, 334)
    Me.txt_valor_cartao_credito.Name = "txt_valor_cartao_credito"
    Me.txt_valor_cartao_credito.Size = New System.Drawing.Size(105, 23)
    Me.txt_valor_cartao_credito.TabIndex = 80
    Me.txt_valor_cartao_credito.Text = "0,00"
    Me.txt_valor_cartao_credito.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txt_valor_cartao_debito
    '
    Me.txt_valor_cartao_debito.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.txt_valor_cartao_debito.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txt_valor_cartao_debito.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.txt_valor_cartao_debito.Location = New System.Drawing.Point(859, 308)
    Me.txt_valor_cartao_debito.Name = "txt_valor_cartao_debito"
    Me.txt_valor_cartao_debito.Size = New System.Drawing.Size(105, 23)
    Me.txt_valor_cartao_debito.TabIndex = 79
    Me.txt_valor_cartao_debito.Text = "0,00"
    Me.txt_valor_cartao_debito.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txt_valor_cheque
    '
    Me.txt_valor_cheque.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.txt_valor_cheque.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txt_valor_cheque.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.txt_valor_cheque.Location = New System.Drawing.Point(859, 282)
    Me.txt_valor_cheque.Name = "txt_valor_cheque"
    Me.txt_valor_cheque.Size = New System.Drawing.Size(105, 23)
    Me.txt_valor_cheque.TabIndex = 78
    Me.txt_valor_cheque.Text = "0,00"
    Me.txt_valor_cheque.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txt_valor_dinheiro
    '
    Me.txt_valor_dinheiro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.txt_valor_dinheiro.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txt_valor_dinheiro.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.txt_valor_dinheiro.Location = New System.Drawing.Point(859, 256)
    Me.txt_valor_dinheiro.Name = "txt_valor_dinheiro"
    Me.txt_valor_dinheiro.Size = New System.Drawing.Size(105, 23)
    Me.txt_valor_dinheiro.TabIndex = 77
    Me.txt_valor_dinheiro.Text = "0,00"
    Me.txt_valor_dinheiro.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'Label10
    '
    Me.Label10.AutoSize = True
    Me.Label10.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label10.Location = New System.Drawing.Point(756, 337)
    Me.Label10.Name = "Label10"
    Me.Label10.Size = New System.Drawing.Size(104, 15)
    Me.Label10.TabIndex = 76
    Me.Label10.Text = "Cartão Crédito"
    '
    'Label9
    '
    Me.Label9.AutoSize = True
    Me.Label9.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label9.Location = New System.Drawing.Point(756, 311)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.Size(98, 15)
    Me.Label9.TabIndex = 75
    Me.Label9.Text = "Cartão Débito"
    '
    'Label8
    '
    Me.Label8.AutoSize = True
    Me.Label8.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label8.Location = New System.Drawing.Point(756, 284)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.Size(28, 15)
    Me.Label8.TabIndex = 74
    Me.Label8.Text = "PIX"
    '
    'Label7
    '
    Me.Label7.AutoSize = True
    Me.Label7.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Label7.Location = New System.Drawing.Point(756, 259)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(63, 15)
    Me.Label7.TabIndex = 73
    Me.Label7.Text = "Dinheiro"
    '
    'frm_cad_ct_receber_baixa
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(972, 430)
    Me.Controls.Add(Me.txt_valor_cartao_credito)
    Me.Controls.Add(Me.txt_valor_cartao_debito)
    Me.Controls.Add(Me.txt_valor_cheque)
    Me.Controls.Add(Me.txt_valor_dinheiro)
    Me.Controls.Add(Me.Label10)
    Me.Controls.Add(Me.Label9)
    Me.Controls.Add(Me.Label8)
    Me.Controls.Add(Me.Label7)
    Me.Controls.Add(Me.dbg_produto)
    Me.Controls.Add(Me.bt_pesquisar)
    Me.Controls.Add(Me.Button1)
    Me.Controls.Add(Me.Panel1)
    Me.Controls.Add(Me.bt_sair)
    Me.Controls.Add(Me.Button3)
    Me.Controls.Add(Me.Panel4)
    Me.Controls.Add(Me.Panel3)
    Me.Controls.Add(Me.dbg_conta_cliente)
    Me.Controls.Add(Me.cmb_conta_nome_cliente)
    Me.Controls.Add(Me.txt_conta_nome_cliente)
    Me.Controls.Add(Me.Label14)
    Me.Controls.Add(Me.Button2)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
    Me.Name = "frm_cad_ct_receber_baixa"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Pesquisa e Baixa de Título"
    Me.Panel4.ResumeLayout(False)
    Me.Panel3.ResumeLayout(False)
    Me.Panel3.PerformLayout()
    CType(Me.dbg_conta_cliente, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Panel1.ResumeLayout(False)
    Me.Panel1.PerformLayout()
    CType(Me.dbg_produto, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub

  Friend WithEvents Button3 As Windows.Forms.Button
  Friend WithEvents Panel4 As Windows.Forms.Panel
  Friend WithEvents lbl_valor_acumulado As Windows.Forms.Label
  Friend WithEvents Label17 As Windows.Forms.Label
  Friend WithEvents Panel3 As Windows.Forms.Panel
  Friend WithEvents lbl_valor_em_aberto As Windows.Forms.Label
  Friend WithEvents Label15 As Windows.Forms.Label
  Friend WithEvents dbg_conta_cliente As Windows.Forms.DataGridView
  Friend WithEvents cmb_conta_nome_cliente As Windows.Forms.ComboBox
  Friend WithEvents txt_conta_nome_cliente As Windows.Forms.TextBox
  Friend WithEvents Label14 As Windows.Forms.Label
  Friend WithEvents Button2 As Windows.Forms.Button
  Friend WithEvents bt_sair As Windows.Forms.Button
  Friend WithEvents Panel1 As Windows.Forms.Panel
  Friend WithEvents Label2 As Windows.Forms.Label
  Friend WithEvents cmb_caixa_aberto As Windows.Forms.ComboBox
  Friend WithEvents Button1 As Windows.Forms.Button
  Friend WithEvents bt_pesquisar As Windows.Forms.Button
  Friend WithEvents dbg_produto As Windows.Forms.DataGridView
  Friend WithEvents Qtde As Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents Produto As Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents VlrUnit As Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents VltTotal As Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents Titulo As Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents parcela As Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents Data As Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents Valor As Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents Baixa As Windows.Forms.DataGridViewCheckBoxColumn
  Friend WithEvents Ver As Windows.Forms.DataGridViewImageColumn
  Friend WithEvents id_comanda As Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents txt_valor_cartao_credito As Windows.Forms.TextBox
  Friend WithEvents txt_valor_cartao_debito As Windows.Forms.TextBox
  Friend WithEvents txt_valor_cheque As Windows.Forms.TextBox
  Friend WithEvents txt_valor_dinheiro As Windows.Forms.TextBox
  Friend WithEvents Label10 As Windows.Forms.Label
  Friend WithEvents Label9 As Windows.Forms.Label
  Friend WithEvents Label8 As Windows.Forms.Label
  Friend WithEvents Label7 As Windows.Forms.Label
End Class
