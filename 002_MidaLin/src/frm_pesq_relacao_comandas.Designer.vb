<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_relacao_comandas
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dt_data_final = New System.Windows.Forms.DateTimePicker()
        Me.chk_segunda_via = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chk_comandas = New System.Windows.Forms.RadioButton()
        Me.dt_data_inicial = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.dbg_comandas = New System.Windows.Forms.DataGridView()
        Me.IDCOMANDA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DATAEMISSAO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VALORCOMANDA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDCAIXA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PAGO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodComanda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Turno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataHora = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bt_pesquisar = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_valor_total = New System.Windows.Forms.TextBox()
        Me.dbg_itens_comanda = New System.Windows.Forms.DataGridView()
        Me.QuantIC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescricaoIC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VlrUnitIC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VlrTotalIC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodComandaIC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Atendente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Hora_Lancamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Observacao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bt_imprimir = New System.Windows.Forms.Button()
        Me.cmb_impressora_caixa = New System.Windows.Forms.ComboBox()
        Me.txt_total = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        CType(Me.dbg_comandas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dbg_itens_comanda, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dt_data_final
        '
        Me.dt_data_final.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_final.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_final.Location = New System.Drawing.Point(291, 10)
        Me.dt_data_final.Name = "dt_data_final"
        Me.dt_data_final.Size = New System.Drawing.Size(105, 23)
        Me.dt_data_final.TabIndex = 3
        '
        'chk_segunda_via
        '
        Me.chk_segunda_via.AutoSize = True
        Me.chk_segunda_via.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chk_segunda_via.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_segunda_via.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chk_segunda_via.Location = New System.Drawing.Point(822, 13)
        Me.chk_segunda_via.Name = "chk_segunda_via"
        Me.chk_segunda_via.Size = New System.Drawing.Size(169, 19)
        Me.chk_segunda_via.TabIndex = 1
        Me.chk_segunda_via.TabStop = True
        Me.chk_segunda_via.Text = "Segunda via Comanda"
        Me.chk_segunda_via.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(214, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Data Final"
        '
        'chk_comandas
        '
        Me.chk_comandas.AutoSize = True
        Me.chk_comandas.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.chk_comandas.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_comandas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chk_comandas.Location = New System.Drawing.Point(547, 13)
        Me.chk_comandas.Name = "chk_comandas"
        Me.chk_comandas.Size = New System.Drawing.Size(122, 19)
        Me.chk_comandas.TabIndex = 0
        Me.chk_comandas.TabStop = True
        Me.chk_comandas.Text = "Rel. Comandas"
        Me.chk_comandas.UseVisualStyleBackColor = False
        '
        'dt_data_inicial
        '
        Me.dt_data_inicial.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_inicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_inicial.Location = New System.Drawing.Point(97, 10)
        Me.dt_data_inicial.Name = "dt_data_inicial"
        Me.dt_data_inicial.Size = New System.Drawing.Size(105, 23)
        Me.dt_data_inicial.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(14, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Data Inicial"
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
        Me.bt_sair.Location = New System.Drawing.Point(12, 121)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(138, 50)
        Me.bt_sair.TabIndex = 10
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'dbg_comandas
        '
        Me.dbg_comandas.BackgroundColor = System.Drawing.Color.White
        Me.dbg_comandas.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_comandas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_comandas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDCOMANDA, Me.DATAEMISSAO, Me.VALORCOMANDA, Me.IDCAIXA, Me.PAGO, Me.CodComanda, Me.Turno, Me.DataHora})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbg_comandas.DefaultCellStyle = DataGridViewCellStyle1
        Me.dbg_comandas.Location = New System.Drawing.Point(10, 41)
        Me.dbg_comandas.Name = "dbg_comandas"
        Me.dbg_comandas.ReadOnly = True
        Me.dbg_comandas.RowHeadersVisible = False
        Me.dbg_comandas.Size = New System.Drawing.Size(531, 480)
        Me.dbg_comandas.TabIndex = 11
        '
        'IDCOMANDA
        '
        Me.IDCOMANDA.HeaderText = "Mesa/Tel"
        Me.IDCOMANDA.Name = "IDCOMANDA"
        '
        'DATAEMISSAO
        '
        Me.DATAEMISSAO.HeaderText = "Dt. Emissão"
        Me.DATAEMISSAO.Name = "DATAEMISSAO"
        Me.DATAEMISSAO.Width = 85
        '
        'VALORCOMANDA
        '
        Me.VALORCOMANDA.HeaderText = "Valor"
        Me.VALORCOMANDA.Name = "VALORCOMANDA"
        '
        'IDCAIXA
        '
        Me.IDCAIXA.HeaderText = "Id Caixa"
        Me.IDCAIXA.Name = "IDCAIXA"
        '
        'PAGO
        '
        Me.PAGO.HeaderText = "Pago?"
        Me.PAGO.Name = "PAGO"
        Me.PAGO.Width = 50
        '
        'CodComanda
        '
        Me.CodComanda.HeaderText = "CodComanda"
        Me.CodComanda.Name = "CodComanda"
        Me.CodComanda.Visible = False
        '
        'Turno
        '
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Turno.DefaultCellStyle = DataGridViewCellStyle2
        Me.Turno.HeaderText = "Turno"
        Me.Turno.Name = "Turno"
        Me.Turno.Width = 92
        '
        'DataHora
        '
        Me.DataHora.HeaderText = "DataHora"
        Me.DataHora.Name = "DataHora"
        Me.DataHora.Visible = False
        '
        'bt_pesquisar
        '
        Me.bt_pesquisar.BackColor = System.Drawing.Color.White
        Me.bt_pesquisar.FlatAppearance.BorderSize = 0
        Me.bt_pesquisar.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesquisar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_pesquisar.Image = My.Resources.Resources.nbtfiltrar
        Me.bt_pesquisar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_pesquisar.Location = New System.Drawing.Point(12, 12)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(138, 50)
        Me.bt_pesquisar.TabIndex = 46
        Me.bt_pesquisar.Text = "Pesquisar [F4]"
        Me.bt_pesquisar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_pesquisar.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(29, 414)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 13)
        Me.Label3.TabIndex = 47
        Me.Label3.Text = "Valor Total"
        Me.Label3.Visible = False
        '
        'txt_valor_total
        '
        Me.txt_valor_total.Enabled = False
        Me.txt_valor_total.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_total.Location = New System.Drawing.Point(12, 433)
        Me.txt_valor_total.Name = "txt_valor_total"
        Me.txt_valor_total.Size = New System.Drawing.Size(121, 29)
        Me.txt_valor_total.TabIndex = 48
        Me.txt_valor_total.Visible = False
        '
        'dbg_itens_comanda
        '
        Me.dbg_itens_comanda.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dbg_itens_comanda.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dbg_itens_comanda.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_itens_comanda.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_itens_comanda.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.QuantIC, Me.DescricaoIC, Me.VlrUnitIC, Me.VlrTotalIC, Me.CodComandaIC, Me.Atendente, Me.Hora_Lancamento, Me.Observacao})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dbg_itens_comanda.DefaultCellStyle = DataGridViewCellStyle3
        Me.dbg_itens_comanda.GridColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.dbg_itens_comanda.Location = New System.Drawing.Point(547, 41)
        Me.dbg_itens_comanda.Name = "dbg_itens_comanda"
        Me.dbg_itens_comanda.RowHeadersVisible = False
        Me.dbg_itens_comanda.Size = New System.Drawing.Size(447, 480)
        Me.dbg_itens_comanda.TabIndex = 49
        '
        'QuantIC
        '
        Me.QuantIC.HeaderText = "Quant"
        Me.QuantIC.Name = "QuantIC"
        Me.QuantIC.Width = 45
        '
        'DescricaoIC
        '
        Me.DescricaoIC.HeaderText = "Descrição Produto"
        Me.DescricaoIC.Name = "DescricaoIC"
        Me.DescricaoIC.Width = 175
        '
        'VlrUnitIC
        '
        Me.VlrUnitIC.HeaderText = "Vlr.Unit."
        Me.VlrUnitIC.Name = "VlrUnitIC"
        Me.VlrUnitIC.Width = 65
        '
        'VlrTotalIC
        '
        Me.VlrTotalIC.HeaderText = "Vlr.Total"
        Me.VlrTotalIC.Name = "VlrTotalIC"
        Me.VlrTotalIC.Width = 65
        '
        'CodComandaIC
        '
        Me.CodComandaIC.HeaderText = "Comanda"
        Me.CodComandaIC.Name = "CodComandaIC"
        Me.CodComandaIC.Visible = False
        Me.CodComandaIC.Width = 65
        '
        'Atendente
        '
        Me.Atendente.HeaderText = "Atendente"
        Me.Atendente.Name = "Atendente"
        Me.Atendente.Width = 88
        '
        'Hora_Lancamento
        '
        Me.Hora_Lancamento.HeaderText = "Hr.Lçto."
        Me.Hora_Lancamento.Name = "Hora_Lancamento"
        '
        'Observacao
        '
        Me.Observacao.HeaderText = "Observação"
        Me.Observacao.Name = "Observacao"
        '
        'bt_imprimir
        '
        Me.bt_imprimir.BackColor = System.Drawing.Color.White
        Me.bt_imprimir.FlatAppearance.BorderSize = 0
        Me.bt_imprimir.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_imprimir.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_imprimir.Image = My.Resources.Resources.nbtimpressora
        Me.bt_imprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_imprimir.Location = New System.Drawing.Point(12, 66)
        Me.bt_imprimir.Name = "bt_imprimir"
        Me.bt_imprimir.Size = New System.Drawing.Size(138, 50)
        Me.bt_imprimir.TabIndex = 50
        Me.bt_imprimir.Text = "Imprimir [F5]"
        Me.bt_imprimir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_imprimir.UseVisualStyleBackColor = False
        '
        'cmb_impressora_caixa
        '
        Me.cmb_impressora_caixa.FormattingEnabled = True
        Me.cmb_impressora_caixa.Location = New System.Drawing.Point(128, 457)
        Me.cmb_impressora_caixa.Name = "cmb_impressora_caixa"
        Me.cmb_impressora_caixa.Size = New System.Drawing.Size(121, 21)
        Me.cmb_impressora_caixa.TabIndex = 51
        Me.cmb_impressora_caixa.Visible = False
        '
        'txt_total
        '
        Me.txt_total.BackColor = System.Drawing.Color.White
        Me.txt_total.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txt_total.Font = New System.Drawing.Font("Arial Rounded MT Bold", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_total.ForeColor = System.Drawing.Color.Green
        Me.txt_total.Location = New System.Drawing.Point(9, 222)
        Me.txt_total.Name = "txt_total"
        Me.txt_total.Size = New System.Drawing.Size(130, 32)
        Me.txt_total.TabIndex = 52
        Me.txt_total.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial Rounded MT Bold", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Silver
        Me.Label4.Location = New System.Drawing.Point(34, 195)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 24)
        Me.Label4.TabIndex = 51
        Me.Label4.Text = "Total "
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.Controls.Add(Me.dt_data_final)
        Me.Panel1.Controls.Add(Me.chk_segunda_via)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.chk_comandas)
        Me.Panel1.Controls.Add(Me.dt_data_inicial)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.dbg_comandas)
        Me.Panel1.Controls.Add(Me.dbg_itens_comanda)
        Me.Panel1.Location = New System.Drawing.Point(158, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1005, 530)
        Me.Panel1.TabIndex = 53
        '
        'frm_pesq_relacao_comandas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1170, 552)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txt_total)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.bt_pesquisar)
        Me.Controls.Add(Me.bt_imprimir)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.cmb_impressora_caixa)
        Me.Controls.Add(Me.txt_valor_total)
        Me.Controls.Add(Me.Label3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frm_pesq_relacao_comandas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relação de comandas"
        CType(Me.dbg_comandas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dbg_itens_comanda, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dt_data_final As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dt_data_inicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents dbg_comandas As System.Windows.Forms.DataGridView
    Friend WithEvents bt_pesquisar As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_valor_total As System.Windows.Forms.TextBox
    Friend WithEvents dbg_itens_comanda As System.Windows.Forms.DataGridView
    Friend WithEvents bt_imprimir As System.Windows.Forms.Button
    Friend WithEvents cmb_impressora_caixa As System.Windows.Forms.ComboBox
    Friend WithEvents chk_comandas As System.Windows.Forms.RadioButton
    Friend WithEvents chk_segunda_via As System.Windows.Forms.RadioButton
    Friend WithEvents txt_total As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents IDCOMANDA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DATAEMISSAO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VALORCOMANDA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDCAIXA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PAGO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodComanda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Turno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataHora As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QuantIC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DescricaoIC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VlrUnitIC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VlrTotalIC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CodComandaIC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Atendente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Hora_Lancamento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Observacao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As Panel
End Class
