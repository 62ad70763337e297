Partial Class frm_pesq_gerencia
    Inherits System.Windows.Forms.Form

    'OBSERVAÇÃO: os procedimentos a seguir são exigidos pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea4 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend4 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea5 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend5 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_pesq_gerencia))
        Dim ChartArea7 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend7 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series7 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.dbg_contas_pagar = New System.Windows.Forms.DataGridView()
        Me.vencimento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.fornecedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Valor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lbl_valor_realizado = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.lbl_valor_recebido = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.lbl_valor_despesas = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.lbl_valor_faturado = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lbl_valor_receber = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lbl_quantidade_produtos_vendidos = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lbl_quantidade_atendimento = New System.Windows.Forms.Label()
        Me.lbl_quantidade_pessoas = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lbl_ticket_delivery = New System.Windows.Forms.Label()
        Me.lbl_ticket_mesa = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lbl_valor_pagar = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.CHT_VALORES_MESA_DELIVERY = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.CHA_Mesa_Delivery = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.lbl_valor_appd = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lbl_total = New System.Windows.Forms.Label()
        Me.lbl_valor_dinheiro = New System.Windows.Forms.Label()
        Me.lbl_valor_cheque = New System.Windows.Forms.Label()
        Me.lbl_valor_debito = New System.Windows.Forms.Label()
        Me.lbl_valor_credito = New System.Windows.Forms.Label()
        Me.lbl_valor_ticket = New System.Windows.Forms.Label()
        Me.lbl_valor_fiado = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbl_valor_servicos = New System.Windows.Forms.Label()
        Me.lbl_valor_entrada = New System.Windows.Forms.Label()
        Me.lbl_valor_sangria = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Cht_Ap_Periodo = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.cht_cupom = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.cht_turno = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.dbg_pesquisa = New System.Windows.Forms.DataGridView()
        Me.Codigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescProduto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QtdEstoque = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EstMin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EstMinFalta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImgMinimo = New System.Windows.Forms.DataGridViewImageColumn()
        Me.EstMax = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EstMaxFalta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImgMax = New System.Windows.Forms.DataGridViewImageColumn()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.lbl_valor_domingo = New System.Windows.Forms.Label()
        Me.lbl_valor_sabado = New System.Windows.Forms.Label()
        Me.lbl_valor_sexta = New System.Windows.Forms.Label()
        Me.lbl_valor_quinta = New System.Windows.Forms.Label()
        Me.lbl_valor_quarta = New System.Windows.Forms.Label()
        Me.lbl_valor_terca = New System.Windows.Forms.Label()
        Me.lbl_valor_segunda = New System.Windows.Forms.Label()
        Me.lbl_domingo = New System.Windows.Forms.Label()
        Me.lbl_sabado = New System.Windows.Forms.Label()
        Me.lbl_sexta = New System.Windows.Forms.Label()
        Me.lbl_quinta = New System.Windows.Forms.Label()
        Me.lbl_quarta = New System.Windows.Forms.Label()
        Me.lbl_terca = New System.Windows.Forms.Label()
        Me.lbl_segunda = New System.Windows.Forms.Label()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.bt_pesquisar_horario = New System.Windows.Forms.Button()
        Me.cht_por_hora = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dt_data_inicial = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dt_data_final = New System.Windows.Forms.DateTimePicker()
        Me.cmb_impressora_caixa = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.bt_pesquisar = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.dbg_contas_pagar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.CHT_VALORES_MESA_DELIVERY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CHA_Mesa_Delivery, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.Cht_Ap_Periodo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.cht_cupom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cht_turno, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.dbg_pesquisa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        CType(Me.cht_por_hora, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(81, 63)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1077, 536)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label21)
        Me.TabPage4.Controls.Add(Me.dbg_contas_pagar)
        Me.TabPage4.Controls.Add(Me.Panel3)
        Me.TabPage4.Controls.Add(Me.Label14)
        Me.TabPage4.Controls.Add(Me.lbl_quantidade_produtos_vendidos)
        Me.TabPage4.Controls.Add(Me.Label19)
        Me.TabPage4.Controls.Add(Me.lbl_quantidade_atendimento)
        Me.TabPage4.Controls.Add(Me.lbl_quantidade_pessoas)
        Me.TabPage4.Controls.Add(Me.Label17)
        Me.TabPage4.Controls.Add(Me.Label16)
        Me.TabPage4.Controls.Add(Me.GroupBox1)
        Me.TabPage4.Controls.Add(Me.lbl_valor_pagar)
        Me.TabPage4.Controls.Add(Me.Label20)
        Me.TabPage4.Controls.Add(Me.CHT_VALORES_MESA_DELIVERY)
        Me.TabPage4.Controls.Add(Me.CHA_Mesa_Delivery)
        Me.TabPage4.Controls.Add(Me.PictureBox1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 24)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(1069, 508)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Apuração"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Red
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(648, 249)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(412, 31)
        Me.Label21.TabIndex = 33
        Me.Label21.Text = "Títulos à pagar vencendo hoje"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dbg_contas_pagar
        '
        Me.dbg_contas_pagar.BackgroundColor = System.Drawing.Color.White
        Me.dbg_contas_pagar.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_contas_pagar.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.vencimento, Me.fornecedor, Me.Valor})
        Me.dbg_contas_pagar.Location = New System.Drawing.Point(648, 283)
        Me.dbg_contas_pagar.Name = "dbg_contas_pagar"
        Me.dbg_contas_pagar.RowHeadersVisible = False
        Me.dbg_contas_pagar.Size = New System.Drawing.Size(412, 189)
        Me.dbg_contas_pagar.TabIndex = 32
        '
        'vencimento
        '
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vencimento.DefaultCellStyle = DataGridViewCellStyle1
        Me.vencimento.HeaderText = "Vcto."
        Me.vencimento.Name = "vencimento"
        Me.vencimento.ReadOnly = True
        Me.vencimento.Width = 85
        '
        'fornecedor
        '
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fornecedor.DefaultCellStyle = DataGridViewCellStyle2
        Me.fornecedor.HeaderText = "Fornecedor"
        Me.fornecedor.Name = "fornecedor"
        Me.fornecedor.ReadOnly = True
        Me.fornecedor.Width = 235
        '
        'Valor
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Valor.DefaultCellStyle = DataGridViewCellStyle3
        Me.Valor.HeaderText = "Valor"
        Me.Valor.Name = "Valor"
        Me.Valor.ReadOnly = True
        Me.Valor.Width = 85
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.lbl_valor_realizado)
        Me.Panel3.Controls.Add(Me.Label27)
        Me.Panel3.Controls.Add(Me.PictureBox7)
        Me.Panel3.Controls.Add(Me.lbl_valor_recebido)
        Me.Panel3.Controls.Add(Me.Label26)
        Me.Panel3.Controls.Add(Me.PictureBox6)
        Me.Panel3.Controls.Add(Me.lbl_valor_despesas)
        Me.Panel3.Controls.Add(Me.Label25)
        Me.Panel3.Controls.Add(Me.PictureBox5)
        Me.Panel3.Controls.Add(Me.lbl_valor_faturado)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Controls.Add(Me.lbl_valor_receber)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.PictureBox2)
        Me.Panel3.Controls.Add(Me.PictureBox4)
        Me.Panel3.Location = New System.Drawing.Point(15, 10)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(268, 497)
        Me.Panel3.TabIndex = 31
        '
        'lbl_valor_realizado
        '
        Me.lbl_valor_realizado.BackColor = System.Drawing.Color.BlueViolet
        Me.lbl_valor_realizado.Font = New System.Drawing.Font("Arial Rounded MT Bold", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_realizado.ForeColor = System.Drawing.Color.White
        Me.lbl_valor_realizado.Location = New System.Drawing.Point(23, 347)
        Me.lbl_valor_realizado.Name = "lbl_valor_realizado"
        Me.lbl_valor_realizado.Size = New System.Drawing.Size(219, 29)
        Me.lbl_valor_realizado.TabIndex = 19
        Me.lbl_valor_realizado.Text = "0,00"
        Me.lbl_valor_realizado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.BlueViolet
        Me.Label27.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(54, 313)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(151, 18)
        Me.Label27.TabIndex = 18
        Me.Label27.Text = "Valor REALIZADO"
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = My.Resources.Resources.fundo_violeta_new_1
        Me.PictureBox7.Location = New System.Drawing.Point(9, 299)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(250, 90)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 17
        Me.PictureBox7.TabStop = False
        '
        'lbl_valor_recebido
        '
        Me.lbl_valor_recebido.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_valor_recebido.Font = New System.Drawing.Font("Arial Rounded MT Bold", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_recebido.ForeColor = System.Drawing.Color.White
        Me.lbl_valor_recebido.Location = New System.Drawing.Point(23, 150)
        Me.lbl_valor_recebido.Name = "lbl_valor_recebido"
        Me.lbl_valor_recebido.Size = New System.Drawing.Size(219, 35)
        Me.lbl_valor_recebido.TabIndex = 16
        Me.lbl_valor_recebido.Text = "0,00"
        Me.lbl_valor_recebido.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label26.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(56, 121)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(142, 18)
        Me.Label26.TabIndex = 15
        Me.Label26.Text = "Valor RECEBIDO"
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = My.Resources.Resources.fundo_vermelho_marron_png
        Me.PictureBox6.Location = New System.Drawing.Point(9, 108)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(250, 90)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 14
        Me.PictureBox6.TabStop = False
        '
        'lbl_valor_despesas
        '
        Me.lbl_valor_despesas.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_valor_despesas.Font = New System.Drawing.Font("Arial Rounded MT Bold", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_despesas.ForeColor = System.Drawing.Color.White
        Me.lbl_valor_despesas.Location = New System.Drawing.Point(23, 253)
        Me.lbl_valor_despesas.Name = "lbl_valor_despesas"
        Me.lbl_valor_despesas.Size = New System.Drawing.Size(219, 27)
        Me.lbl_valor_despesas.TabIndex = 13
        Me.lbl_valor_despesas.Text = "0,00"
        Me.lbl_valor_despesas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label25.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(43, 216)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(177, 18)
        Me.Label25.TabIndex = 12
        Me.Label25.Text = "Valor das DESPESAS"
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = My.Resources.Resources.fundo_laranja_new_1
        Me.PictureBox5.Location = New System.Drawing.Point(9, 204)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(250, 90)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 11
        Me.PictureBox5.TabStop = False
        '
        'lbl_valor_faturado
        '
        Me.lbl_valor_faturado.BackColor = System.Drawing.Color.Teal
        Me.lbl_valor_faturado.Font = New System.Drawing.Font("Arial Rounded MT Bold", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_faturado.ForeColor = System.Drawing.Color.White
        Me.lbl_valor_faturado.Location = New System.Drawing.Point(19, 53)
        Me.lbl_valor_faturado.Name = "lbl_valor_faturado"
        Me.lbl_valor_faturado.Size = New System.Drawing.Size(223, 37)
        Me.lbl_valor_faturado.TabIndex = 9
        Me.lbl_valor_faturado.Text = "0,00"
        Me.lbl_valor_faturado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Teal
        Me.Label24.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(55, 25)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(147, 18)
        Me.Label24.TabIndex = 8
        Me.Label24.Text = "Valor FATURADO"
        '
        'lbl_valor_receber
        '
        Me.lbl_valor_receber.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.lbl_valor_receber.Font = New System.Drawing.Font("Arial Rounded MT Bold", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_receber.ForeColor = System.Drawing.Color.White
        Me.lbl_valor_receber.Location = New System.Drawing.Point(23, 431)
        Me.lbl_valor_receber.Name = "lbl_valor_receber"
        Me.lbl_valor_receber.Size = New System.Drawing.Size(219, 39)
        Me.lbl_valor_receber.TabIndex = 5
        Me.lbl_valor_receber.Text = "0,00"
        Me.lbl_valor_receber.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Label15.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(47, 407)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(164, 18)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Contas a RECEBER"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.fundo_azul_new_png
        Me.PictureBox2.Location = New System.Drawing.Point(9, 394)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(250, 90)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 0
        Me.PictureBox2.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = My.Resources.Resources.fundo_verde_new_1
        Me.PictureBox4.Location = New System.Drawing.Point(9, 13)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(250, 90)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 10
        Me.PictureBox4.TabStop = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(873, 224)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(187, 14)
        Me.Label14.TabIndex = 30
        Me.Label14.Text = "Valores já com taxa de serviço."
        '
        'lbl_quantidade_produtos_vendidos
        '
        Me.lbl_quantidade_produtos_vendidos.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.lbl_quantidade_produtos_vendidos.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_quantidade_produtos_vendidos.ForeColor = System.Drawing.Color.White
        Me.lbl_quantidade_produtos_vendidos.Location = New System.Drawing.Point(937, 176)
        Me.lbl_quantidade_produtos_vendidos.Name = "lbl_quantidade_produtos_vendidos"
        Me.lbl_quantidade_produtos_vendidos.Size = New System.Drawing.Size(88, 16)
        Me.lbl_quantidade_produtos_vendidos.TabIndex = 28
        Me.lbl_quantidade_produtos_vendidos.Text = "0,00"
        Me.lbl_quantidade_produtos_vendidos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Label19.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(685, 176)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(223, 15)
        Me.Label19.TabIndex = 27
        Me.Label19.Text = "Quantidade de produtos vendidos"
        '
        'lbl_quantidade_atendimento
        '
        Me.lbl_quantidade_atendimento.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.lbl_quantidade_atendimento.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_quantidade_atendimento.ForeColor = System.Drawing.Color.White
        Me.lbl_quantidade_atendimento.Location = New System.Drawing.Point(937, 120)
        Me.lbl_quantidade_atendimento.Name = "lbl_quantidade_atendimento"
        Me.lbl_quantidade_atendimento.Size = New System.Drawing.Size(88, 16)
        Me.lbl_quantidade_atendimento.TabIndex = 24
        Me.lbl_quantidade_atendimento.Text = "0,00"
        Me.lbl_quantidade_atendimento.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_quantidade_pessoas
        '
        Me.lbl_quantidade_pessoas.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.lbl_quantidade_pessoas.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_quantidade_pessoas.ForeColor = System.Drawing.Color.White
        Me.lbl_quantidade_pessoas.Location = New System.Drawing.Point(937, 148)
        Me.lbl_quantidade_pessoas.Name = "lbl_quantidade_pessoas"
        Me.lbl_quantidade_pessoas.Size = New System.Drawing.Size(88, 16)
        Me.lbl_quantidade_pessoas.TabIndex = 26
        Me.lbl_quantidade_pessoas.Text = "0,00"
        Me.lbl_quantidade_pessoas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Label17.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(685, 120)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(194, 15)
        Me.Label17.TabIndex = 20
        Me.Label17.Text = "Quantidade de recebimentos"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Label16.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(685, 148)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(205, 15)
        Me.Label16.TabIndex = 22
        Me.Label16.Text = "Quantidade pessoas atendidas"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbl_ticket_delivery)
        Me.GroupBox1.Controls.Add(Me.lbl_ticket_mesa)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.SteelBlue
        Me.GroupBox1.Location = New System.Drawing.Point(648, 11)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(412, 76)
        Me.GroupBox1.TabIndex = 25
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ticket Médio"
        '
        'lbl_ticket_delivery
        '
        Me.lbl_ticket_delivery.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ticket_delivery.Location = New System.Drawing.Point(304, 30)
        Me.lbl_ticket_delivery.Name = "lbl_ticket_delivery"
        Me.lbl_ticket_delivery.Size = New System.Drawing.Size(88, 16)
        Me.lbl_ticket_delivery.TabIndex = 3
        Me.lbl_ticket_delivery.Text = "0,00"
        Me.lbl_ticket_delivery.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_ticket_mesa
        '
        Me.lbl_ticket_mesa.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_ticket_mesa.Location = New System.Drawing.Point(75, 30)
        Me.lbl_ticket_mesa.Name = "lbl_ticket_mesa"
        Me.lbl_ticket_mesa.Size = New System.Drawing.Size(88, 16)
        Me.lbl_ticket_mesa.TabIndex = 2
        Me.lbl_ticket_mesa.Text = "0,00"
        Me.lbl_ticket_mesa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(214, 30)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(73, 18)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Delivery"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(14, 28)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(50, 18)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Mesa"
        '
        'lbl_valor_pagar
        '
        Me.lbl_valor_pagar.BackColor = System.Drawing.Color.White
        Me.lbl_valor_pagar.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_pagar.ForeColor = System.Drawing.Color.Red
        Me.lbl_valor_pagar.Location = New System.Drawing.Point(930, 468)
        Me.lbl_valor_pagar.Name = "lbl_valor_pagar"
        Me.lbl_valor_pagar.Size = New System.Drawing.Size(129, 37)
        Me.lbl_valor_pagar.TabIndex = 7
        Me.lbl_valor_pagar.Text = "0,00"
        Me.lbl_valor_pagar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.White
        Me.Label20.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Red
        Me.Label20.Location = New System.Drawing.Point(728, 475)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(198, 29)
        Me.Label20.TabIndex = 3
        Me.Label20.Text = "Total do contas a pagar"
        '
        'CHT_VALORES_MESA_DELIVERY
        '
        ChartArea1.Name = "ChartArea1"
        Me.CHT_VALORES_MESA_DELIVERY.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.CHT_VALORES_MESA_DELIVERY.Legends.Add(Legend1)
        Me.CHT_VALORES_MESA_DELIVERY.Location = New System.Drawing.Point(289, 267)
        Me.CHT_VALORES_MESA_DELIVERY.Name = "CHT_VALORES_MESA_DELIVERY"
        Series1.ChartArea = "ChartArea1"
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Me.CHT_VALORES_MESA_DELIVERY.Series.Add(Series1)
        Me.CHT_VALORES_MESA_DELIVERY.Size = New System.Drawing.Size(350, 230)
        Me.CHT_VALORES_MESA_DELIVERY.TabIndex = 23
        Me.CHT_VALORES_MESA_DELIVERY.Text = "Chart1"
        '
        'CHA_Mesa_Delivery
        '
        ChartArea2.Name = "ChartArea1"
        Me.CHA_Mesa_Delivery.ChartAreas.Add(ChartArea2)
        Legend2.Name = "Legend1"
        Me.CHA_Mesa_Delivery.Legends.Add(Legend2)
        Me.CHA_Mesa_Delivery.Location = New System.Drawing.Point(289, 18)
        Me.CHA_Mesa_Delivery.Name = "CHA_Mesa_Delivery"
        Series2.ChartArea = "ChartArea1"
        Series2.Legend = "Legend1"
        Series2.Name = "Series1"
        Me.CHA_Mesa_Delivery.Series.Add(Series2)
        Me.CHA_Mesa_Delivery.Size = New System.Drawing.Size(350, 230)
        Me.CHA_Mesa_Delivery.TabIndex = 21
        Me.CHA_Mesa_Delivery.Text = "Chart1"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.fundo_azul_new_png
        Me.PictureBox1.Location = New System.Drawing.Point(648, 100)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(412, 115)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 29
        Me.PictureBox1.TabStop = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lbl_valor_appd)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Controls.Add(Me.lbl_total)
        Me.TabPage2.Controls.Add(Me.lbl_valor_dinheiro)
        Me.TabPage2.Controls.Add(Me.lbl_valor_cheque)
        Me.TabPage2.Controls.Add(Me.lbl_valor_debito)
        Me.TabPage2.Controls.Add(Me.lbl_valor_credito)
        Me.TabPage2.Controls.Add(Me.lbl_valor_ticket)
        Me.TabPage2.Controls.Add(Me.lbl_valor_fiado)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.lbl_valor_servicos)
        Me.TabPage2.Controls.Add(Me.lbl_valor_entrada)
        Me.TabPage2.Controls.Add(Me.lbl_valor_sangria)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.Cht_Ap_Periodo)
        Me.TabPage2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1069, 508)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Forma de pagamento"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'lbl_valor_appd
        '
        Me.lbl_valor_appd.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_appd.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_valor_appd.Location = New System.Drawing.Point(698, 211)
        Me.lbl_valor_appd.Name = "lbl_valor_appd"
        Me.lbl_valor_appd.Size = New System.Drawing.Size(100, 23)
        Me.lbl_valor_appd.TabIndex = 21
        Me.lbl_valor_appd.Text = "0,00"
        Me.lbl_valor_appd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label18.Location = New System.Drawing.Point(603, 211)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(91, 15)
        Me.Label18.TabIndex = 20
        Me.Label18.Text = "APP Delivery"
        '
        'lbl_total
        '
        Me.lbl_total.Font = New System.Drawing.Font("Arial Rounded MT Bold", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_total.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_total.Location = New System.Drawing.Point(604, 322)
        Me.lbl_total.Name = "lbl_total"
        Me.lbl_total.Size = New System.Drawing.Size(200, 27)
        Me.lbl_total.TabIndex = 19
        Me.lbl_total.Text = "0,00"
        Me.lbl_total.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_valor_dinheiro
        '
        Me.lbl_valor_dinheiro.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_dinheiro.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_valor_dinheiro.Location = New System.Drawing.Point(698, 26)
        Me.lbl_valor_dinheiro.Name = "lbl_valor_dinheiro"
        Me.lbl_valor_dinheiro.Size = New System.Drawing.Size(100, 23)
        Me.lbl_valor_dinheiro.TabIndex = 18
        Me.lbl_valor_dinheiro.Text = "0,00"
        Me.lbl_valor_dinheiro.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_valor_cheque
        '
        Me.lbl_valor_cheque.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_cheque.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_valor_cheque.Location = New System.Drawing.Point(698, 65)
        Me.lbl_valor_cheque.Name = "lbl_valor_cheque"
        Me.lbl_valor_cheque.Size = New System.Drawing.Size(100, 23)
        Me.lbl_valor_cheque.TabIndex = 17
        Me.lbl_valor_cheque.Text = "0,00"
        Me.lbl_valor_cheque.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_valor_debito
        '
        Me.lbl_valor_debito.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_debito.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_valor_debito.Location = New System.Drawing.Point(698, 102)
        Me.lbl_valor_debito.Name = "lbl_valor_debito"
        Me.lbl_valor_debito.Size = New System.Drawing.Size(100, 23)
        Me.lbl_valor_debito.TabIndex = 16
        Me.lbl_valor_debito.Text = "0,00"
        Me.lbl_valor_debito.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_valor_credito
        '
        Me.lbl_valor_credito.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_credito.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_valor_credito.Location = New System.Drawing.Point(698, 139)
        Me.lbl_valor_credito.Name = "lbl_valor_credito"
        Me.lbl_valor_credito.Size = New System.Drawing.Size(100, 23)
        Me.lbl_valor_credito.TabIndex = 15
        Me.lbl_valor_credito.Text = "0,00"
        Me.lbl_valor_credito.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_valor_ticket
        '
        Me.lbl_valor_ticket.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_ticket.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_valor_ticket.Location = New System.Drawing.Point(698, 175)
        Me.lbl_valor_ticket.Name = "lbl_valor_ticket"
        Me.lbl_valor_ticket.Size = New System.Drawing.Size(100, 23)
        Me.lbl_valor_ticket.TabIndex = 14
        Me.lbl_valor_ticket.Text = "0,00"
        Me.lbl_valor_ticket.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_valor_fiado
        '
        Me.lbl_valor_fiado.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_fiado.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_valor_fiado.Location = New System.Drawing.Point(698, 249)
        Me.lbl_valor_fiado.Name = "lbl_valor_fiado"
        Me.lbl_valor_fiado.Size = New System.Drawing.Size(100, 23)
        Me.lbl_valor_fiado.TabIndex = 13
        Me.lbl_valor_fiado.Text = "0,00"
        Me.lbl_valor_fiado.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label11.Location = New System.Drawing.Point(605, 249)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(43, 15)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "Fiado"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label10.Location = New System.Drawing.Point(603, 175)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(47, 15)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "Ticket"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label9.Location = New System.Drawing.Point(604, 139)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 15)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "Crédito"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label8.Location = New System.Drawing.Point(604, 102)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(50, 15)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "Débito"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label7.Location = New System.Drawing.Point(604, 65)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(28, 15)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "PIX"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label6.Location = New System.Drawing.Point(604, 26)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(63, 15)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Dinheiro"
        '
        'lbl_valor_servicos
        '
        Me.lbl_valor_servicos.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_servicos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_valor_servicos.Location = New System.Drawing.Point(698, 375)
        Me.lbl_valor_servicos.Name = "lbl_valor_servicos"
        Me.lbl_valor_servicos.Size = New System.Drawing.Size(100, 23)
        Me.lbl_valor_servicos.TabIndex = 6
        Me.lbl_valor_servicos.Text = "0,00"
        Me.lbl_valor_servicos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_valor_entrada
        '
        Me.lbl_valor_entrada.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_entrada.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_valor_entrada.Location = New System.Drawing.Point(698, 283)
        Me.lbl_valor_entrada.Name = "lbl_valor_entrada"
        Me.lbl_valor_entrada.Size = New System.Drawing.Size(100, 23)
        Me.lbl_valor_entrada.TabIndex = 5
        Me.lbl_valor_entrada.Text = "0,00"
        Me.lbl_valor_entrada.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_valor_sangria
        '
        Me.lbl_valor_sangria.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_sangria.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_valor_sangria.Location = New System.Drawing.Point(699, 399)
        Me.lbl_valor_sangria.Name = "lbl_valor_sangria"
        Me.lbl_valor_sangria.Size = New System.Drawing.Size(100, 23)
        Me.lbl_valor_sangria.TabIndex = 4
        Me.lbl_valor_sangria.Text = "0,00"
        Me.lbl_valor_sangria.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(603, 377)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 15)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Tx. Serviço"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label4.Location = New System.Drawing.Point(604, 283)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 15)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Entrada"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(603, 403)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 15)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Sangria"
        '
        'Cht_Ap_Periodo
        '
        ChartArea3.Name = "ChartArea1"
        Me.Cht_Ap_Periodo.ChartAreas.Add(ChartArea3)
        Legend3.Name = "Legend1"
        Me.Cht_Ap_Periodo.Legends.Add(Legend3)
        Me.Cht_Ap_Periodo.Location = New System.Drawing.Point(17, 7)
        Me.Cht_Ap_Periodo.Name = "Cht_Ap_Periodo"
        Series3.ChartArea = "ChartArea1"
        Series3.Legend = "Legend1"
        Series3.Name = "Series1"
        Me.Cht_Ap_Periodo.Series.Add(Series3)
        Me.Cht_Ap_Periodo.Size = New System.Drawing.Size(581, 443)
        Me.Cht_Ap_Periodo.TabIndex = 0
        Me.Cht_Ap_Periodo.Text = "Chart1"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.cht_cupom)
        Me.TabPage3.Controls.Add(Me.cht_turno)
        Me.TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(1069, 508)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Apurações"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'cht_cupom
        '
        ChartArea4.Name = "ChartArea1"
        Me.cht_cupom.ChartAreas.Add(ChartArea4)
        Legend4.Name = "Legend1"
        Me.cht_cupom.Legends.Add(Legend4)
        Me.cht_cupom.Location = New System.Drawing.Point(641, 23)
        Me.cht_cupom.Name = "cht_cupom"
        Series4.ChartArea = "ChartArea1"
        Series4.Legend = "Legend1"
        Series4.Name = "Series1"
        Me.cht_cupom.Series.Add(Series4)
        Me.cht_cupom.Size = New System.Drawing.Size(390, 340)
        Me.cht_cupom.TabIndex = 1
        Me.cht_cupom.Text = "Chart1"
        '
        'cht_turno
        '
        ChartArea5.Name = "ChartArea1"
        Me.cht_turno.ChartAreas.Add(ChartArea5)
        Legend5.Name = "Legend1"
        Me.cht_turno.Legends.Add(Legend5)
        Me.cht_turno.Location = New System.Drawing.Point(19, 23)
        Me.cht_turno.Name = "cht_turno"
        Series5.ChartArea = "ChartArea1"
        Series5.Legend = "Legend1"
        Series5.Name = "Series1"
        Me.cht_turno.Series.Add(Series5)
        Me.cht_turno.Size = New System.Drawing.Size(390, 340)
        Me.cht_turno.TabIndex = 0
        Me.cht_turno.Text = "Chart1"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.dbg_pesquisa)
        Me.TabPage5.Location = New System.Drawing.Point(4, 24)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(1069, 508)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Estoque"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'dbg_pesquisa
        '
        Me.dbg_pesquisa.BackgroundColor = System.Drawing.Color.White
        Me.dbg_pesquisa.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_pesquisa.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_pesquisa.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Codigo, Me.DescProduto, Me.UM, Me.QtdEstoque, Me.EstMin, Me.EstMinFalta, Me.ImgMinimo, Me.EstMax, Me.EstMaxFalta, Me.ImgMax})
        Me.dbg_pesquisa.Location = New System.Drawing.Point(3, 12)
        Me.dbg_pesquisa.Name = "dbg_pesquisa"
        Me.dbg_pesquisa.RowHeadersVisible = False
        Me.dbg_pesquisa.Size = New System.Drawing.Size(1063, 470)
        Me.dbg_pesquisa.TabIndex = 34
        '
        'Codigo
        '
        Me.Codigo.HeaderText = "Codigo"
        Me.Codigo.Name = "Codigo"
        Me.Codigo.Width = 60
        '
        'DescProduto
        '
        Me.DescProduto.HeaderText = "Descrição do Produto"
        Me.DescProduto.Name = "DescProduto"
        Me.DescProduto.Width = 400
        '
        'UM
        '
        Me.UM.HeaderText = "UM"
        Me.UM.Name = "UM"
        Me.UM.Width = 30
        '
        'QtdEstoque
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.QtdEstoque.DefaultCellStyle = DataGridViewCellStyle4
        Me.QtdEstoque.HeaderText = "Estoque"
        Me.QtdEstoque.Name = "QtdEstoque"
        Me.QtdEstoque.Width = 75
        '
        'EstMin
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.EstMin.DefaultCellStyle = DataGridViewCellStyle5
        Me.EstMin.HeaderText = "Est.Min."
        Me.EstMin.Name = "EstMin"
        '
        'EstMinFalta
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.EstMinFalta.DefaultCellStyle = DataGridViewCellStyle6
        Me.EstMinFalta.HeaderText = "Falta"
        Me.EstMinFalta.Name = "EstMinFalta"
        '
        'ImgMinimo
        '
        Me.ImgMinimo.HeaderText = ""
        Me.ImgMinimo.Name = "ImgMinimo"
        Me.ImgMinimo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ImgMinimo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ImgMinimo.Width = 30
        '
        'EstMax
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.EstMax.DefaultCellStyle = DataGridViewCellStyle7
        Me.EstMax.HeaderText = "Est.Máx."
        Me.EstMax.Name = "EstMax"
        '
        'EstMaxFalta
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.EstMaxFalta.DefaultCellStyle = DataGridViewCellStyle8
        Me.EstMaxFalta.HeaderText = "Falta"
        Me.EstMaxFalta.Name = "EstMaxFalta"
        '
        'ImgMax
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.NullValue = resources.GetObject("DataGridViewCellStyle18.NullValue")
        Me.ImgMax.DefaultCellStyle = DataGridViewCellStyle9
        Me.ImgMax.HeaderText = ""
        Me.ImgMax.Name = "ImgMax"
        Me.ImgMax.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ImgMax.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ImgMax.Width = 30
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.lbl_valor_domingo)
        Me.TabPage6.Controls.Add(Me.lbl_valor_sabado)
        Me.TabPage6.Controls.Add(Me.lbl_valor_sexta)
        Me.TabPage6.Controls.Add(Me.lbl_valor_quinta)
        Me.TabPage6.Controls.Add(Me.lbl_valor_quarta)
        Me.TabPage6.Controls.Add(Me.lbl_valor_terca)
        Me.TabPage6.Controls.Add(Me.lbl_valor_segunda)
        Me.TabPage6.Controls.Add(Me.lbl_domingo)
        Me.TabPage6.Controls.Add(Me.lbl_sabado)
        Me.TabPage6.Controls.Add(Me.lbl_sexta)
        Me.TabPage6.Controls.Add(Me.lbl_quinta)
        Me.TabPage6.Controls.Add(Me.lbl_quarta)
        Me.TabPage6.Controls.Add(Me.lbl_terca)
        Me.TabPage6.Controls.Add(Me.lbl_segunda)
        Me.TabPage6.Location = New System.Drawing.Point(4, 24)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(1069, 508)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Vendas por dia"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'lbl_valor_domingo
        '
        Me.lbl_valor_domingo.AutoSize = True
        Me.lbl_valor_domingo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_domingo.ForeColor = System.Drawing.Color.Green
        Me.lbl_valor_domingo.Location = New System.Drawing.Point(59, 409)
        Me.lbl_valor_domingo.Name = "lbl_valor_domingo"
        Me.lbl_valor_domingo.Size = New System.Drawing.Size(73, 20)
        Me.lbl_valor_domingo.TabIndex = 13
        Me.lbl_valor_domingo.Text = "Label33"
        '
        'lbl_valor_sabado
        '
        Me.lbl_valor_sabado.AutoSize = True
        Me.lbl_valor_sabado.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_sabado.ForeColor = System.Drawing.Color.Green
        Me.lbl_valor_sabado.Location = New System.Drawing.Point(58, 347)
        Me.lbl_valor_sabado.Name = "lbl_valor_sabado"
        Me.lbl_valor_sabado.Size = New System.Drawing.Size(73, 20)
        Me.lbl_valor_sabado.TabIndex = 12
        Me.lbl_valor_sabado.Text = "Label32"
        '
        'lbl_valor_sexta
        '
        Me.lbl_valor_sexta.AutoSize = True
        Me.lbl_valor_sexta.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_sexta.ForeColor = System.Drawing.Color.Green
        Me.lbl_valor_sexta.Location = New System.Drawing.Point(59, 289)
        Me.lbl_valor_sexta.Name = "lbl_valor_sexta"
        Me.lbl_valor_sexta.Size = New System.Drawing.Size(73, 20)
        Me.lbl_valor_sexta.TabIndex = 11
        Me.lbl_valor_sexta.Text = "Label31"
        '
        'lbl_valor_quinta
        '
        Me.lbl_valor_quinta.AutoSize = True
        Me.lbl_valor_quinta.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_quinta.ForeColor = System.Drawing.Color.Green
        Me.lbl_valor_quinta.Location = New System.Drawing.Point(59, 230)
        Me.lbl_valor_quinta.Name = "lbl_valor_quinta"
        Me.lbl_valor_quinta.Size = New System.Drawing.Size(73, 20)
        Me.lbl_valor_quinta.TabIndex = 10
        Me.lbl_valor_quinta.Text = "Label30"
        '
        'lbl_valor_quarta
        '
        Me.lbl_valor_quarta.AutoSize = True
        Me.lbl_valor_quarta.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_quarta.ForeColor = System.Drawing.Color.Green
        Me.lbl_valor_quarta.Location = New System.Drawing.Point(58, 173)
        Me.lbl_valor_quarta.Name = "lbl_valor_quarta"
        Me.lbl_valor_quarta.Size = New System.Drawing.Size(73, 20)
        Me.lbl_valor_quarta.TabIndex = 9
        Me.lbl_valor_quarta.Text = "Label29"
        '
        'lbl_valor_terca
        '
        Me.lbl_valor_terca.AutoSize = True
        Me.lbl_valor_terca.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_terca.ForeColor = System.Drawing.Color.Green
        Me.lbl_valor_terca.Location = New System.Drawing.Point(59, 113)
        Me.lbl_valor_terca.Name = "lbl_valor_terca"
        Me.lbl_valor_terca.Size = New System.Drawing.Size(73, 20)
        Me.lbl_valor_terca.TabIndex = 8
        Me.lbl_valor_terca.Text = "Label28"
        '
        'lbl_valor_segunda
        '
        Me.lbl_valor_segunda.AutoSize = True
        Me.lbl_valor_segunda.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_segunda.ForeColor = System.Drawing.Color.Green
        Me.lbl_valor_segunda.Location = New System.Drawing.Point(59, 55)
        Me.lbl_valor_segunda.Name = "lbl_valor_segunda"
        Me.lbl_valor_segunda.Size = New System.Drawing.Size(73, 20)
        Me.lbl_valor_segunda.TabIndex = 7
        Me.lbl_valor_segunda.Text = "Label22"
        '
        'lbl_domingo
        '
        Me.lbl_domingo.BackColor = System.Drawing.Color.SteelBlue
        Me.lbl_domingo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_domingo.ForeColor = System.Drawing.Color.White
        Me.lbl_domingo.Location = New System.Drawing.Point(46, 395)
        Me.lbl_domingo.Name = "lbl_domingo"
        Me.lbl_domingo.Size = New System.Drawing.Size(10, 45)
        Me.lbl_domingo.TabIndex = 6
        Me.lbl_domingo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_sabado
        '
        Me.lbl_sabado.BackColor = System.Drawing.Color.SteelBlue
        Me.lbl_sabado.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_sabado.ForeColor = System.Drawing.Color.White
        Me.lbl_sabado.Location = New System.Drawing.Point(46, 335)
        Me.lbl_sabado.Name = "lbl_sabado"
        Me.lbl_sabado.Size = New System.Drawing.Size(10, 45)
        Me.lbl_sabado.TabIndex = 5
        Me.lbl_sabado.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_sexta
        '
        Me.lbl_sexta.BackColor = System.Drawing.Color.SteelBlue
        Me.lbl_sexta.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_sexta.ForeColor = System.Drawing.Color.White
        Me.lbl_sexta.Location = New System.Drawing.Point(46, 276)
        Me.lbl_sexta.Name = "lbl_sexta"
        Me.lbl_sexta.Size = New System.Drawing.Size(10, 45)
        Me.lbl_sexta.TabIndex = 4
        Me.lbl_sexta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_quinta
        '
        Me.lbl_quinta.BackColor = System.Drawing.Color.SteelBlue
        Me.lbl_quinta.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_quinta.ForeColor = System.Drawing.Color.White
        Me.lbl_quinta.Location = New System.Drawing.Point(46, 217)
        Me.lbl_quinta.Name = "lbl_quinta"
        Me.lbl_quinta.Size = New System.Drawing.Size(10, 45)
        Me.lbl_quinta.TabIndex = 3
        Me.lbl_quinta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_quarta
        '
        Me.lbl_quarta.BackColor = System.Drawing.Color.SteelBlue
        Me.lbl_quarta.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_quarta.ForeColor = System.Drawing.Color.White
        Me.lbl_quarta.Location = New System.Drawing.Point(46, 159)
        Me.lbl_quarta.Name = "lbl_quarta"
        Me.lbl_quarta.Size = New System.Drawing.Size(10, 45)
        Me.lbl_quarta.TabIndex = 2
        Me.lbl_quarta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_terca
        '
        Me.lbl_terca.BackColor = System.Drawing.Color.SteelBlue
        Me.lbl_terca.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_terca.ForeColor = System.Drawing.Color.White
        Me.lbl_terca.Location = New System.Drawing.Point(46, 100)
        Me.lbl_terca.Name = "lbl_terca"
        Me.lbl_terca.Size = New System.Drawing.Size(10, 45)
        Me.lbl_terca.TabIndex = 1
        Me.lbl_terca.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_segunda
        '
        Me.lbl_segunda.BackColor = System.Drawing.Color.SteelBlue
        Me.lbl_segunda.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_segunda.ForeColor = System.Drawing.Color.White
        Me.lbl_segunda.Location = New System.Drawing.Point(46, 43)
        Me.lbl_segunda.Name = "lbl_segunda"
        Me.lbl_segunda.Size = New System.Drawing.Size(10, 45)
        Me.lbl_segunda.TabIndex = 0
        Me.lbl_segunda.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.bt_pesquisar_horario)
        Me.TabPage7.Controls.Add(Me.cht_por_hora)
        Me.TabPage7.Location = New System.Drawing.Point(4, 24)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(1069, 508)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Vendas por Hora"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'bt_pesquisar_horario
        '
        Me.bt_pesquisar_horario.BackColor = System.Drawing.Color.Green
        Me.bt_pesquisar_horario.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_pesquisar_horario.ForeColor = System.Drawing.Color.White
        Me.bt_pesquisar_horario.Location = New System.Drawing.Point(904, 395)
        Me.bt_pesquisar_horario.Name = "bt_pesquisar_horario"
        Me.bt_pesquisar_horario.Size = New System.Drawing.Size(146, 30)
        Me.bt_pesquisar_horario.TabIndex = 2
        Me.bt_pesquisar_horario.Text = "Pequisar"
        Me.bt_pesquisar_horario.UseVisualStyleBackColor = False
        '
        'cht_por_hora
        '
        ChartArea7.Name = "ChartArea1"
        Me.cht_por_hora.ChartAreas.Add(ChartArea7)
        Legend7.Name = "Legend1"
        Me.cht_por_hora.Legends.Add(Legend7)
        Me.cht_por_hora.Location = New System.Drawing.Point(18, 18)
        Me.cht_por_hora.Name = "cht_por_hora"
        Series7.ChartArea = "ChartArea1"
        Series7.Legend = "Legend1"
        Series7.Name = "Series1"
        Me.cht_por_hora.Series.Add(Series7)
        Me.cht_por_hora.Size = New System.Drawing.Size(1032, 451)
        Me.cht_por_hora.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(5, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 15)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "Data Inicial"
        '
        'dt_data_inicial
        '
        Me.dt_data_inicial.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_inicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_inicial.Location = New System.Drawing.Point(88, 14)
        Me.dt_data_inicial.Name = "dt_data_inicial"
        Me.dt_data_inicial.Size = New System.Drawing.Size(107, 23)
        Me.dt_data_inicial.TabIndex = 28
        Me.dt_data_inicial.Value = New Date(2022, 1, 24, 0, 0, 0, 0)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(202, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 15)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "Data Final"
        '
        'dt_data_final
        '
        Me.dt_data_final.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_final.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_final.Location = New System.Drawing.Point(278, 14)
        Me.dt_data_final.Name = "dt_data_final"
        Me.dt_data_final.Size = New System.Drawing.Size(107, 23)
        Me.dt_data_final.TabIndex = 30
        Me.dt_data_final.Value = New Date(2022, 1, 24, 0, 0, 0, 0)
        '
        'cmb_impressora_caixa
        '
        Me.cmb_impressora_caixa.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_impressora_caixa.FormattingEnabled = True
        Me.cmb_impressora_caixa.Location = New System.Drawing.Point(395, 14)
        Me.cmb_impressora_caixa.Name = "cmb_impressora_caixa"
        Me.cmb_impressora_caixa.Size = New System.Drawing.Size(166, 23)
        Me.cmb_impressora_caixa.TabIndex = 33
        Me.cmb_impressora_caixa.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel1.Controls.Add(Me.bt_pesquisar)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.bt_sair)
        Me.Panel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(75, 609)
        Me.Panel1.TabIndex = 34
        '
        'bt_pesquisar
        '
        Me.bt_pesquisar.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_pesquisar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_pesquisar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_pesquisar.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesquisar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_pesquisar.Image = My.Resources.Resources.nbtfiltrar
        Me.bt_pesquisar.Location = New System.Drawing.Point(8, 9)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(59, 50)
        Me.bt_pesquisar.TabIndex = 31
        Me.bt_pesquisar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_pesquisar.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1.Image = My.Resources.Resources.nbtimpressora
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(8, 63)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(59, 50)
        Me.Button1.TabIndex = 32
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = False
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_sair.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_sair.Image = My.Resources.Resources.nbtsair1
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(8, 542)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(59, 50)
        Me.bt_sair.TabIndex = 26
        Me.bt_sair.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.dt_data_inicial)
        Me.Panel2.Controls.Add(Me.cmb_impressora_caixa)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.dt_data_final)
        Me.Panel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel2.Location = New System.Drawing.Point(81, 9)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1073, 50)
        Me.Panel2.TabIndex = 35
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "bt_circ_branco.jpg")
        Me.ImageList1.Images.SetKeyName(1, "bt_circ_vermelho.jpg")
        '
        'frm_pesq_gerencia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1159, 598)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm_pesq_gerencia"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pesquisa Gerencial"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.dbg_contas_pagar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.CHT_VALORES_MESA_DELIVERY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CHA_Mesa_Delivery, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.Cht_Ap_Periodo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.cht_cupom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cht_turno, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        CType(Me.dbg_pesquisa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        CType(Me.cht_por_hora, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
