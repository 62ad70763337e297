<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_cad_caixa_informa_produto
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
		Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Me.bt_salvar = New System.Windows.Forms.Button()
		Me.lbl_name_produto = New System.Windows.Forms.Label()
		Me.Button1 = New System.Windows.Forms.Button()
		Me.txt_observacao = New System.Windows.Forms.TextBox()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.txt_valor_total = New System.Windows.Forms.TextBox()
		Me.txt_valor_unitario = New System.Windows.Forms.TextBox()
		Me.txt_quantidade = New System.Windows.Forms.TextBox()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.Button10 = New System.Windows.Forms.Button()
		Me.txt_id_produto = New System.Windows.Forms.TextBox()
		Me.Button14 = New System.Windows.Forms.Button()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.Button13 = New System.Windows.Forms.Button()
		Me.dbg_itens = New System.Windows.Forms.DataGridView()
		Me.Quantidade = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.CodigoProduto = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.DescricaoProduto = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.VlrUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.VlrTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Observacao = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Mesa = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Garcom = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.UM = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.CodigoBarras = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.PortaSaida = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.ValorTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.IDMesa = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.CodFamilia = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Imp_Compl = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.id_fornecedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.RazaoFornecedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.TaxaServico = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Viagem = New System.Windows.Forms.DataGridViewComboBoxColumn()
		CType(Me.dbg_itens, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'bt_salvar
		'
		Me.bt_salvar.BackColor = System.Drawing.Color.White
		Me.bt_salvar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
		Me.bt_salvar.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.bt_salvar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.bt_salvar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me.bt_salvar.Image = My.Resources.Resources.nbtsalvar
		Me.bt_salvar.Location = New System.Drawing.Point(1012, 530)
		Me.bt_salvar.Name = "bt_salvar"
		Me.bt_salvar.Size = New System.Drawing.Size(92, 84)
		Me.bt_salvar.TabIndex = 215
		Me.bt_salvar.Text = "Salvar  [F2]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
		Me.bt_salvar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.bt_salvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.bt_salvar.UseVisualStyleBackColor = False
		'
		'lbl_name_produto
		'
		Me.lbl_name_produto.AutoSize = True
		Me.lbl_name_produto.BackColor = System.Drawing.Color.Transparent
		Me.lbl_name_produto.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl_name_produto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me.lbl_name_produto.Location = New System.Drawing.Point(581, 22)
		Me.lbl_name_produto.Name = "lbl_name_produto"
		Me.lbl_name_produto.Size = New System.Drawing.Size(72, 18)
		Me.lbl_name_produto.TabIndex = 203
		Me.lbl_name_produto.Text = "Produto"
		'
		'Button1
		'
		Me.Button1.BackColor = System.Drawing.Color.White
		Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
		Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me.Button1.Image = My.Resources.Resources.nbtsair
		Me.Button1.Location = New System.Drawing.Point(1110, 530)
		Me.Button1.Name = "Button1"
		Me.Button1.Size = New System.Drawing.Size(92, 84)
		Me.Button1.TabIndex = 216
		Me.Button1.Text = "Sair" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
		Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		Me.Button1.UseVisualStyleBackColor = False
		'
		'txt_observacao
		'
		Me.txt_observacao.BackColor = System.Drawing.Color.White
		Me.txt_observacao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txt_observacao.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_observacao.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me.txt_observacao.Location = New System.Drawing.Point(655, 92)
		Me.txt_observacao.MaxLength = 254
		Me.txt_observacao.Name = "txt_observacao"
		Me.txt_observacao.Size = New System.Drawing.Size(547, 26)
		Me.txt_observacao.TabIndex = 213
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.BackColor = System.Drawing.Color.Transparent
		Me.Label5.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me.Label5.Location = New System.Drawing.Point(806, 59)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(71, 18)
		Me.Label5.TabIndex = 206
		Me.Label5.Text = "Vlr Unit."
		'
		'txt_valor_total
		'
		Me.txt_valor_total.BackColor = System.Drawing.Color.White
		Me.txt_valor_total.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txt_valor_total.Enabled = False
		Me.txt_valor_total.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_valor_total.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me.txt_valor_total.Location = New System.Drawing.Point(1076, 56)
		Me.txt_valor_total.Name = "txt_valor_total"
		Me.txt_valor_total.Size = New System.Drawing.Size(126, 26)
		Me.txt_valor_total.TabIndex = 212
		'
		'txt_valor_unitario
		'
		Me.txt_valor_unitario.BackColor = System.Drawing.Color.White
		Me.txt_valor_unitario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txt_valor_unitario.Enabled = False
		Me.txt_valor_unitario.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_valor_unitario.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me.txt_valor_unitario.Location = New System.Drawing.Point(878, 56)
		Me.txt_valor_unitario.Name = "txt_valor_unitario"
		Me.txt_valor_unitario.Size = New System.Drawing.Size(128, 26)
		Me.txt_valor_unitario.TabIndex = 209
		'
		'txt_quantidade
		'
		Me.txt_quantidade.BackColor = System.Drawing.Color.White
		Me.txt_quantidade.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txt_quantidade.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_quantidade.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me.txt_quantidade.Location = New System.Drawing.Point(689, 55)
		Me.txt_quantidade.Name = "txt_quantidade"
		Me.txt_quantidade.Size = New System.Drawing.Size(64, 26)
		Me.txt_quantidade.TabIndex = 207
		Me.txt_quantidade.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label7
		'
		Me.Label7.AutoSize = True
		Me.Label7.BackColor = System.Drawing.Color.Transparent
		Me.Label7.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me.Label7.Location = New System.Drawing.Point(607, 95)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(45, 18)
		Me.Label7.TabIndex = 211
		Me.Label7.Text = "Obs."
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.BackColor = System.Drawing.Color.Transparent
		Me.Label4.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me.Label4.Location = New System.Drawing.Point(590, 58)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(62, 18)
		Me.Label4.TabIndex = 204
		Me.Label4.Text = "Quant."
		'
		'Button10
		'
		Me.Button10.BackColor = System.Drawing.Color.White
		Me.Button10.FlatAppearance.BorderColor = System.Drawing.Color.Black
		Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.Button10.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Button10.ForeColor = System.Drawing.Color.White
		Me.Button10.Location = New System.Drawing.Point(773, 19)
		Me.Button10.Name = "Button10"
		Me.Button10.Size = New System.Drawing.Size(35, 26)
		Me.Button10.TabIndex = 217
		Me.Button10.Text = "..."
		Me.Button10.UseVisualStyleBackColor = False
		'
		'txt_id_produto
		'
		Me.txt_id_produto.BackColor = System.Drawing.Color.White
		Me.txt_id_produto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txt_id_produto.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txt_id_produto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me.txt_id_produto.Location = New System.Drawing.Point(655, 19)
		Me.txt_id_produto.Name = "txt_id_produto"
		Me.txt_id_produto.Size = New System.Drawing.Size(119, 26)
		Me.txt_id_produto.TabIndex = 205
		Me.txt_id_produto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Button14
		'
		Me.Button14.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.Button14.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Button14.ForeColor = System.Drawing.Color.White
		Me.Button14.Location = New System.Drawing.Point(749, 54)
		Me.Button14.Name = "Button14"
		Me.Button14.Size = New System.Drawing.Size(35, 28)
		Me.Button14.TabIndex = 208
		Me.Button14.Text = "+"
		Me.Button14.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Button14.UseVisualStyleBackColor = False
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.BackColor = System.Drawing.Color.Transparent
		Me.Label6.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me.Label6.Location = New System.Drawing.Point(1021, 60)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(48, 18)
		Me.Label6.TabIndex = 210
		Me.Label6.Text = "Total"
		'
		'Button13
		'
		Me.Button13.BackColor = System.Drawing.Color.Maroon
		Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.Button13.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Button13.ForeColor = System.Drawing.Color.White
		Me.Button13.Location = New System.Drawing.Point(655, 54)
		Me.Button13.Name = "Button13"
		Me.Button13.Size = New System.Drawing.Size(35, 28)
		Me.Button13.TabIndex = 218
		Me.Button13.Text = "-"
		Me.Button13.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Button13.UseVisualStyleBackColor = False
		'
		'dbg_itens
		'
		Me.dbg_itens.AllowUserToOrderColumns = True
		Me.dbg_itens.BackgroundColor = System.Drawing.Color.White
		Me.dbg_itens.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.dbg_itens.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
		Me.dbg_itens.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.dbg_itens.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Quantidade, Me.CodigoProduto, Me.DescricaoProduto, Me.VlrUnit, Me.VlrTotal, Me.Observacao, Me.Mesa, Me.Garcom, Me.UM, Me.CodigoBarras, Me.PortaSaida, Me.ValorTotal, Me.IDMesa, Me.CodFamilia, Me.Imp_Compl, Me.id_fornecedor, Me.RazaoFornecedor, Me.TaxaServico, Me.Viagem})
		DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
		DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.dbg_itens.DefaultCellStyle = DataGridViewCellStyle5
		Me.dbg_itens.EnableHeadersVisualStyles = False
		Me.dbg_itens.GridColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.dbg_itens.Location = New System.Drawing.Point(575, 141)
		Me.dbg_itens.Name = "dbg_itens"
		Me.dbg_itens.Size = New System.Drawing.Size(627, 383)
		Me.dbg_itens.TabIndex = 219
		'
		'Quantidade
		'
		DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
		DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Quantidade.DefaultCellStyle = DataGridViewCellStyle6
		Me.Quantidade.HeaderText = "Qtd"
		Me.Quantidade.Name = "Quantidade"
		Me.Quantidade.Width = 35
		'
		'CodigoProduto
		'
		DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
		DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CodigoProduto.DefaultCellStyle = DataGridViewCellStyle7
		Me.CodigoProduto.HeaderText = "Cód.Prod"
		Me.CodigoProduto.Name = "CodigoProduto"
		Me.CodigoProduto.Width = 60
		'
		'DescricaoProduto
		'
		DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
		DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.DescricaoProduto.DefaultCellStyle = DataGridViewCellStyle1
		Me.DescricaoProduto.HeaderText = "Descrição do Produto"
		Me.DescricaoProduto.Name = "DescricaoProduto"
		Me.DescricaoProduto.Width = 190
		'
		'VlrUnit
		'
		DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
		DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.VlrUnit.DefaultCellStyle = DataGridViewCellStyle2
		Me.VlrUnit.HeaderText = "Vlr.Unit."
		Me.VlrUnit.Name = "VlrUnit"
		Me.VlrUnit.Width = 75
		'
		'VlrTotal
		'
		DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
		DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.VlrTotal.DefaultCellStyle = DataGridViewCellStyle3
		Me.VlrTotal.HeaderText = "Vlr.Total"
		Me.VlrTotal.Name = "VlrTotal"
		Me.VlrTotal.Width = 75
		'
		'Observacao
		'
		DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
		DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Observacao.DefaultCellStyle = DataGridViewCellStyle4
		Me.Observacao.HeaderText = "Observação"
		Me.Observacao.Name = "Observacao"
		Me.Observacao.Width = 150
		'
		'Mesa
		'
		DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Mesa.DefaultCellStyle = DataGridViewCellStyle8
		Me.Mesa.HeaderText = "Mesa"
		Me.Mesa.Name = "Mesa"
		Me.Mesa.Visible = False
		'
		'Garcom
		'
		DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Garcom.DefaultCellStyle = DataGridViewCellStyle9
		Me.Garcom.HeaderText = "Garçom"
		Me.Garcom.Name = "Garcom"
		Me.Garcom.Visible = False
		'
		'UM
		'
		DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.UM.DefaultCellStyle = DataGridViewCellStyle10
		Me.UM.HeaderText = "UM"
		Me.UM.Name = "UM"
		Me.UM.Visible = False
		'
		'CodigoBarras
		'
		DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CodigoBarras.DefaultCellStyle = DataGridViewCellStyle11
		Me.CodigoBarras.HeaderText = "Cod.Barras"
		Me.CodigoBarras.Name = "CodigoBarras"
		Me.CodigoBarras.Visible = False
		'
		'PortaSaida
		'
		DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PortaSaida.DefaultCellStyle = DataGridViewCellStyle12
		Me.PortaSaida.HeaderText = "PortaSaida"
		Me.PortaSaida.Name = "PortaSaida"
		Me.PortaSaida.Visible = False
		'
		'ValorTotal
		'
		Me.ValorTotal.HeaderText = "Valortotal"
		Me.ValorTotal.Name = "ValorTotal"
		Me.ValorTotal.Visible = False
		'
		'IDMesa
		'
		Me.IDMesa.HeaderText = "IDMesa"
		Me.IDMesa.Name = "IDMesa"
		Me.IDMesa.Visible = False
		'
		'CodFamilia
		'
		Me.CodFamilia.HeaderText = "CodFamilia"
		Me.CodFamilia.Name = "CodFamilia"
		Me.CodFamilia.Visible = False
		'
		'Imp_Compl
		'
		Me.Imp_Compl.HeaderText = "Imp_Compl"
		Me.Imp_Compl.Name = "Imp_Compl"
		'
		'id_fornecedor
		'
		Me.id_fornecedor.HeaderText = "IDFornecedor"
		Me.id_fornecedor.Name = "id_fornecedor"
		Me.id_fornecedor.Visible = False
		'
		'RazaoFornecedor
		'
		Me.RazaoFornecedor.HeaderText = "RazaoFornecedor"
		Me.RazaoFornecedor.Name = "RazaoFornecedor"
		Me.RazaoFornecedor.Visible = False
		'
		'TaxaServico
		'
		Me.TaxaServico.HeaderText = "TaxaSErvico"
		Me.TaxaServico.Name = "TaxaServico"
		Me.TaxaServico.Visible = False
		'
		'Viagem
		'
		Me.Viagem.HeaderText = "Viagem"
		Me.Viagem.Items.AddRange(New Object() {"Nao", "Sim"})
		Me.Viagem.Name = "Viagem"
		'
		'frm_cad_caixa_informa_produto
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(1214, 626)
		Me.Controls.Add(Me.bt_salvar)
		Me.Controls.Add(Me.lbl_name_produto)
		Me.Controls.Add(Me.Button1)
		Me.Controls.Add(Me.txt_observacao)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.txt_valor_total)
		Me.Controls.Add(Me.txt_valor_unitario)
		Me.Controls.Add(Me.txt_quantidade)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Button10)
		Me.Controls.Add(Me.txt_id_produto)
		Me.Controls.Add(Me.Button14)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.Button13)
		Me.Controls.Add(Me.dbg_itens)
		Me.Name = "frm_cad_caixa_informa_produto"
		Me.Text = "frm_cad_caixa_informa_produto"
		CType(Me.dbg_itens, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub

	Friend WithEvents bt_salvar As Button
	Friend WithEvents lbl_name_produto As Label
	Friend WithEvents Button1 As Button
	Friend WithEvents txt_observacao As TextBox
	Friend WithEvents Label5 As Label
	Friend WithEvents txt_valor_total As TextBox
	Friend WithEvents txt_valor_unitario As TextBox
	Friend WithEvents txt_quantidade As TextBox
	Friend WithEvents Label7 As Label
	Friend WithEvents Label4 As Label
	Friend WithEvents Button10 As Button
	Friend WithEvents txt_id_produto As TextBox
	Friend WithEvents Button14 As Button
	Friend WithEvents Label6 As Label
	Friend WithEvents Button13 As Button
	Friend WithEvents dbg_itens As DataGridView
	Friend WithEvents Quantidade As DataGridViewTextBoxColumn
	Friend WithEvents CodigoProduto As DataGridViewTextBoxColumn
	Friend WithEvents DescricaoProduto As DataGridViewTextBoxColumn
	Friend WithEvents VlrUnit As DataGridViewTextBoxColumn
	Friend WithEvents VlrTotal As DataGridViewTextBoxColumn
	Friend WithEvents Observacao As DataGridViewTextBoxColumn
	Friend WithEvents Mesa As DataGridViewTextBoxColumn
	Friend WithEvents Garcom As DataGridViewTextBoxColumn
	Friend WithEvents UM As DataGridViewTextBoxColumn
	Friend WithEvents CodigoBarras As DataGridViewTextBoxColumn
	Friend WithEvents PortaSaida As DataGridViewTextBoxColumn
	Friend WithEvents ValorTotal As DataGridViewTextBoxColumn
	Friend WithEvents IDMesa As DataGridViewTextBoxColumn
	Friend WithEvents CodFamilia As DataGridViewTextBoxColumn
	Friend WithEvents Imp_Compl As DataGridViewTextBoxColumn
	Friend WithEvents id_fornecedor As DataGridViewTextBoxColumn
	Friend WithEvents RazaoFornecedor As DataGridViewTextBoxColumn
	Friend WithEvents TaxaServico As DataGridViewTextBoxColumn
	Friend WithEvents Viagem As DataGridViewComboBoxColumn
End Class
