<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_resumo_produtos_vendidos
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chk_imprimir_familia_x_produto = New System.Windows.Forms.CheckBox()
        Me.chk_incluir_inativos = New System.Windows.Forms.CheckBox()
        Me.cmb_nome_familia = New System.Windows.Forms.ComboBox()
        Me.txt_id_familia = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dt_data_final = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dt_data_inicial = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmb_produto_final = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmb_produto_inicial = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dbg_pesquisa = New System.Windows.Forms.DataGridView()
        Me.Codigo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Produto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qtde = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VlrCusto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VlrTtlVenda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CustoMedio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Part = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tmd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Imposto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Vlr_Cartao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TPe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TMesa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Descricao_Familia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmb_impressora = New System.Windows.Forms.ComboBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.bt_pesquisar = New System.Windows.Forms.Button()
        Me.lbl_lucro = New System.Windows.Forms.Label()
        Me.lbl_custo = New System.Windows.Forms.Label()
        Me.lbl_venda = New System.Windows.Forms.Label()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.lbl_total_produto = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lbl_valor_cartao = New System.Windows.Forms.Label()
        Me.lbl_valor_imposto = New System.Windows.Forms.Label()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.lbl_quantidade_atendimento = New System.Windows.Forms.Label()
        Me.lbl_quantidade_pessoas = New System.Windows.Forms.Label()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.lbl_mensagem = New System.Windows.Forms.Label()
        Me.lbl_valor_medio_produto = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        CType(Me.dbg_pesquisa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.chk_imprimir_familia_x_produto)
        Me.Panel1.Controls.Add(Me.chk_incluir_inativos)
        Me.Panel1.Controls.Add(Me.cmb_nome_familia)
        Me.Panel1.Controls.Add(Me.txt_id_familia)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.dt_data_final)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.dt_data_inicial)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.cmb_produto_final)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.cmb_produto_inicial)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel1.Location = New System.Drawing.Point(-1, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1399, 91)
        Me.Panel1.TabIndex = 0
        '
        'chk_imprimir_familia_x_produto
        '
        Me.chk_imprimir_familia_x_produto.AutoSize = True
        Me.chk_imprimir_familia_x_produto.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_imprimir_familia_x_produto.Location = New System.Drawing.Point(244, 69)
        Me.chk_imprimir_familia_x_produto.Name = "chk_imprimir_familia_x_produto"
        Me.chk_imprimir_familia_x_produto.Size = New System.Drawing.Size(178, 18)
        Me.chk_imprimir_familia_x_produto.TabIndex = 13
        Me.chk_imprimir_familia_x_produto.Text = "Imprimir Familia x Produto"
        Me.chk_imprimir_familia_x_produto.UseVisualStyleBackColor = True
        '
        'chk_incluir_inativos
        '
        Me.chk_incluir_inativos.AutoSize = True
        Me.chk_incluir_inativos.BackColor = System.Drawing.Color.White
        Me.chk_incluir_inativos.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_incluir_inativos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chk_incluir_inativos.Location = New System.Drawing.Point(82, 67)
        Me.chk_incluir_inativos.Name = "chk_incluir_inativos"
        Me.chk_incluir_inativos.Size = New System.Drawing.Size(167, 18)
        Me.chk_incluir_inativos.TabIndex = 12
        Me.chk_incluir_inativos.Text = "Incluir Produtos Inativos"
        Me.chk_incluir_inativos.UseVisualStyleBackColor = False
        '
        'cmb_nome_familia
        '
        Me.cmb_nome_familia.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_nome_familia.FormattingEnabled = True
        Me.cmb_nome_familia.Location = New System.Drawing.Point(886, 13)
        Me.cmb_nome_familia.Name = "cmb_nome_familia"
        Me.cmb_nome_familia.Size = New System.Drawing.Size(198, 23)
        Me.cmb_nome_familia.TabIndex = 3
        '
        'txt_id_familia
        '
        Me.txt_id_familia.Enabled = False
        Me.txt_id_familia.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_familia.Location = New System.Drawing.Point(895, 16)
        Me.txt_id_familia.Name = "txt_id_familia"
        Me.txt_id_familia.Size = New System.Drawing.Size(49, 21)
        Me.txt_id_familia.TabIndex = 2
        Me.txt_id_familia.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(834, 17)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 14)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Familia"
        '
        'dt_data_final
        '
        Me.dt_data_final.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_final.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_final.Location = New System.Drawing.Point(307, 41)
        Me.dt_data_final.Name = "dt_data_final"
        Me.dt_data_final.Size = New System.Drawing.Size(108, 21)
        Me.dt_data_final.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(240, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 14)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Data Final"
        '
        'dt_data_inicial
        '
        Me.dt_data_inicial.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_inicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_inicial.Location = New System.Drawing.Point(82, 41)
        Me.dt_data_inicial.Name = "dt_data_inicial"
        Me.dt_data_inicial.Size = New System.Drawing.Size(108, 21)
        Me.dt_data_inicial.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(10, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 14)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Data Inicial"
        '
        'cmb_produto_final
        '
        Me.cmb_produto_final.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_produto_final.FormattingEnabled = True
        Me.cmb_produto_final.Location = New System.Drawing.Point(496, 13)
        Me.cmb_produto_final.Name = "cmb_produto_final"
        Me.cmb_produto_final.Size = New System.Drawing.Size(328, 23)
        Me.cmb_produto_final.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(429, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 14)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Prod Final"
        '
        'cmb_produto_inicial
        '
        Me.cmb_produto_inicial.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_produto_inicial.FormattingEnabled = True
        Me.cmb_produto_inicial.Location = New System.Drawing.Point(83, 13)
        Me.cmb_produto_inicial.Name = "cmb_produto_inicial"
        Me.cmb_produto_inicial.Size = New System.Drawing.Size(332, 23)
        Me.cmb_produto_inicial.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(12, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Prod Inicial"
        '
        'dbg_pesquisa
        '
        Me.dbg_pesquisa.BackgroundColor = System.Drawing.Color.White
        Me.dbg_pesquisa.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_pesquisa.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dbg_pesquisa.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_pesquisa.ColumnHeadersVisible = False
        Me.dbg_pesquisa.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Codigo, Me.Produto, Me.Qtde, Me.VlrCusto, Me.VlrTtlVenda, Me.CustoMedio, Me.Part, Me.Tmd, Me.Imposto, Me.Vlr_Cartao, Me.TPe, Me.TMesa, Me.Descricao_Familia})
        Me.dbg_pesquisa.Location = New System.Drawing.Point(8, 126)
        Me.dbg_pesquisa.Name = "dbg_pesquisa"
        Me.dbg_pesquisa.RowHeadersVisible = False
        Me.dbg_pesquisa.Size = New System.Drawing.Size(1269, 364)
        Me.dbg_pesquisa.TabIndex = 1
        '
        'Codigo
        '
        Me.Codigo.HeaderText = "Codigo"
        Me.Codigo.Name = "Codigo"
        '
        'Produto
        '
        Me.Produto.HeaderText = "Produto"
        Me.Produto.Name = "Produto"
        Me.Produto.Width = 348
        '
        'Qtde
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.Qtde.DefaultCellStyle = DataGridViewCellStyle1
        Me.Qtde.HeaderText = "Qtde"
        Me.Qtde.Name = "Qtde"
        Me.Qtde.Width = 70
        '
        'VlrCusto
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.VlrCusto.DefaultCellStyle = DataGridViewCellStyle2
        Me.VlrCusto.HeaderText = "Vlr.Ttl.Custo"
        Me.VlrCusto.Name = "VlrCusto"
        '
        'VlrTtlVenda
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.VlrTtlVenda.DefaultCellStyle = DataGridViewCellStyle3
        Me.VlrTtlVenda.HeaderText = "Vlr.Ttl.Venda"
        Me.VlrTtlVenda.Name = "VlrTtlVenda"
        '
        'CustoMedio
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.CustoMedio.DefaultCellStyle = DataGridViewCellStyle4
        Me.CustoMedio.HeaderText = "Lucro em R$"
        Me.CustoMedio.Name = "CustoMedio"
        '
        'Part
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Part.DefaultCellStyle = DataGridViewCellStyle5
        Me.Part.HeaderText = "Part"
        Me.Part.Name = "Part"
        Me.Part.Width = 50
        '
        'Tmd
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Tmd.DefaultCellStyle = DataGridViewCellStyle6
        Me.Tmd.HeaderText = "Tmd"
        Me.Tmd.Name = "Tmd"
        '
        'Imposto
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Imposto.DefaultCellStyle = DataGridViewCellStyle7
        Me.Imposto.HeaderText = "Vlr.Imp."
        Me.Imposto.Name = "Imposto"
        Me.Imposto.ReadOnly = True
        '
        'Vlr_Cartao
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Vlr_Cartao.DefaultCellStyle = DataGridViewCellStyle8
        Me.Vlr_Cartao.HeaderText = "Vlr.Cartão"
        Me.Vlr_Cartao.Name = "Vlr_Cartao"
        Me.Vlr_Cartao.ReadOnly = True
        Me.Vlr_Cartao.Width = 66
        '
        'TPe
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TPe.DefaultCellStyle = DataGridViewCellStyle9
        Me.TPe.HeaderText = "TPe"
        Me.TPe.Name = "TPe"
        Me.TPe.Width = 60
        '
        'TMesa
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.TMesa.DefaultCellStyle = DataGridViewCellStyle10
        Me.TMesa.HeaderText = "TMesa"
        Me.TMesa.Name = "TMesa"
        Me.TMesa.Width = 69
        '
        'Descricao_Familia
        '
        Me.Descricao_Familia.HeaderText = "Descricao_Familia"
        Me.Descricao_Familia.Name = "Descricao_Familia"
        '
        'cmb_impressora
        '
        Me.cmb_impressora.FormattingEnabled = True
        Me.cmb_impressora.Location = New System.Drawing.Point(29, 407)
        Me.cmb_impressora.Name = "cmb_impressora"
        Me.cmb_impressora.Size = New System.Drawing.Size(121, 21)
        Me.cmb_impressora.TabIndex = 7
        Me.cmb_impressora.Visible = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.White
        Me.Button9.FlatAppearance.BorderSize = 0
        Me.Button9.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button9.Image = My.Resources.Resources.nbtimpressora
        Me.Button9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button9.Location = New System.Drawing.Point(1001, 532)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(138, 50)
        Me.Button9.TabIndex = 11
        Me.Button9.Text = "Gerar para " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Impressão"
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1.Image = My.Resources.Resources.nbtimpressora
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(858, 532)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(138, 50)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Imprimir [F5]"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = False
        '
        'bt_pesquisar
        '
        Me.bt_pesquisar.BackColor = System.Drawing.Color.White
        Me.bt_pesquisar.FlatAppearance.BorderSize = 0
        Me.bt_pesquisar.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesquisar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_pesquisar.Image = My.Resources.Resources.nbtfiltrar
        Me.bt_pesquisar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_pesquisar.Location = New System.Drawing.Point(715, 532)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(138, 50)
        Me.bt_pesquisar.TabIndex = 1
        Me.bt_pesquisar.Text = "Pesquisar [F4]"
        Me.bt_pesquisar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_pesquisar.UseVisualStyleBackColor = False
        '
        'lbl_lucro
        '
        Me.lbl_lucro.Font = New System.Drawing.Font("Arial Rounded MT Bold", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_lucro.ForeColor = System.Drawing.Color.Blue
        Me.lbl_lucro.Location = New System.Drawing.Point(719, 4)
        Me.lbl_lucro.Name = "lbl_lucro"
        Me.lbl_lucro.Size = New System.Drawing.Size(100, 23)
        Me.lbl_lucro.TabIndex = 6
        Me.lbl_lucro.Text = "0,00"
        Me.lbl_lucro.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_custo
        '
        Me.lbl_custo.Font = New System.Drawing.Font("Arial Rounded MT Bold", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_custo.ForeColor = System.Drawing.Color.Maroon
        Me.lbl_custo.Location = New System.Drawing.Point(520, 4)
        Me.lbl_custo.Name = "lbl_custo"
        Me.lbl_custo.Size = New System.Drawing.Size(100, 23)
        Me.lbl_custo.TabIndex = 5
        Me.lbl_custo.Text = "0,00"
        Me.lbl_custo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_venda
        '
        Me.lbl_venda.Font = New System.Drawing.Font("Arial Rounded MT Bold", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_venda.ForeColor = System.Drawing.Color.Green
        Me.lbl_venda.Location = New System.Drawing.Point(619, 4)
        Me.lbl_venda.Name = "lbl_venda"
        Me.lbl_venda.Size = New System.Drawing.Size(100, 23)
        Me.lbl_venda.TabIndex = 4
        Me.lbl_venda.Text = "0,00"
        Me.lbl_venda.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.bt_sair.Location = New System.Drawing.Point(1143, 532)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(138, 50)
        Me.bt_sair.TabIndex = 3
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'lbl_total_produto
        '
        Me.lbl_total_produto.Font = New System.Drawing.Font("Arial Rounded MT Bold", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_total_produto.ForeColor = System.Drawing.Color.Green
        Me.lbl_total_produto.Location = New System.Drawing.Point(420, 4)
        Me.lbl_total_produto.Name = "lbl_total_produto"
        Me.lbl_total_produto.Size = New System.Drawing.Size(100, 23)
        Me.lbl_total_produto.TabIndex = 12
        Me.lbl_total_produto.Text = "0,00"
        Me.lbl_total_produto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial Rounded MT Bold", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Green
        Me.Label12.Location = New System.Drawing.Point(220, 6)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(61, 24)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "Total"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(8, 97)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(105, 25)
        Me.Button2.TabIndex = 13
        Me.Button2.Text = "Código <"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(108, 97)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(355, 25)
        Me.Button3.TabIndex = 14
        Me.Button3.Text = "Produto <"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(457, 97)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(78, 25)
        Me.Button4.TabIndex = 15
        Me.Button4.Text = "Qtde <"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(528, 97)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(104, 25)
        Me.Button5.TabIndex = 16
        Me.Button5.Text = "Vlr.Ttl.Custo <"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.White
        Me.Button6.Location = New System.Drawing.Point(627, 97)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(107, 25)
        Me.Button6.TabIndex = 17
        Me.Button6.Text = "Vlr.Ttl.Venda <"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.White
        Me.Button7.Location = New System.Drawing.Point(727, 97)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(107, 25)
        Me.Button7.TabIndex = 18
        Me.Button7.Text = "Margem <"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ForeColor = System.Drawing.Color.White
        Me.Button8.Location = New System.Drawing.Point(828, 97)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(50, 25)
        Me.Button8.TabIndex = 19
        Me.Button8.Text = "Perc <"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.lbl_valor_cartao)
        Me.Panel2.Controls.Add(Me.lbl_valor_imposto)
        Me.Panel2.Controls.Add(Me.lbl_lucro)
        Me.Panel2.Controls.Add(Me.lbl_venda)
        Me.Panel2.Controls.Add(Me.lbl_custo)
        Me.Panel2.Controls.Add(Me.lbl_total_produto)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Location = New System.Drawing.Point(8, 492)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1269, 33)
        Me.Panel2.TabIndex = 20
        '
        'lbl_valor_cartao
        '
        Me.lbl_valor_cartao.Font = New System.Drawing.Font("Arial Rounded MT Bold", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_cartao.ForeColor = System.Drawing.Color.Red
        Me.lbl_valor_cartao.Location = New System.Drawing.Point(993, 4)
        Me.lbl_valor_cartao.Name = "lbl_valor_cartao"
        Me.lbl_valor_cartao.Size = New System.Drawing.Size(74, 23)
        Me.lbl_valor_cartao.TabIndex = 14
        Me.lbl_valor_cartao.Text = "0,00"
        Me.lbl_valor_cartao.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_valor_imposto
        '
        Me.lbl_valor_imposto.Font = New System.Drawing.Font("Arial Rounded MT Bold", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_imposto.ForeColor = System.Drawing.Color.Red
        Me.lbl_valor_imposto.Location = New System.Drawing.Point(861, 4)
        Me.lbl_valor_imposto.Name = "lbl_valor_imposto"
        Me.lbl_valor_imposto.Size = New System.Drawing.Size(107, 23)
        Me.lbl_valor_imposto.TabIndex = 13
        Me.lbl_valor_imposto.Text = "0,00"
        Me.lbl_valor_imposto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.ForeColor = System.Drawing.Color.White
        Me.Button10.Location = New System.Drawing.Point(1070, 97)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(67, 25)
        Me.Button10.TabIndex = 21
        Me.Button10.Text = "TMed"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'lbl_quantidade_atendimento
        '
        Me.lbl_quantidade_atendimento.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_quantidade_atendimento.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_quantidade_atendimento.Location = New System.Drawing.Point(22, 656)
        Me.lbl_quantidade_atendimento.Name = "lbl_quantidade_atendimento"
        Me.lbl_quantidade_atendimento.Size = New System.Drawing.Size(88, 16)
        Me.lbl_quantidade_atendimento.TabIndex = 22
        Me.lbl_quantidade_atendimento.Text = "0,00"
        Me.lbl_quantidade_atendimento.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_quantidade_atendimento.Visible = False
        '
        'lbl_quantidade_pessoas
        '
        Me.lbl_quantidade_pessoas.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_quantidade_pessoas.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_quantidade_pessoas.Location = New System.Drawing.Point(138, 656)
        Me.lbl_quantidade_pessoas.Name = "lbl_quantidade_pessoas"
        Me.lbl_quantidade_pessoas.Size = New System.Drawing.Size(88, 16)
        Me.lbl_quantidade_pessoas.TabIndex = 23
        Me.lbl_quantidade_pessoas.Text = "0,00"
        Me.lbl_quantidade_pessoas.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_quantidade_pessoas.Visible = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.ForeColor = System.Drawing.Color.White
        Me.Button11.Location = New System.Drawing.Point(1136, 97)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(67, 25)
        Me.Button11.TabIndex = 24
        Me.Button11.Text = "TMPe"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.ForeColor = System.Drawing.Color.White
        Me.Button12.Location = New System.Drawing.Point(1202, 97)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(75, 25)
        Me.Button12.TabIndex = 25
        Me.Button12.Text = "TMMe"
        Me.Button12.UseVisualStyleBackColor = False
        '
        'lbl_mensagem
        '
        Me.lbl_mensagem.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_mensagem.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_mensagem.ForeColor = System.Drawing.Color.White
        Me.lbl_mensagem.Location = New System.Drawing.Point(70, 204)
        Me.lbl_mensagem.Name = "lbl_mensagem"
        Me.lbl_mensagem.Size = New System.Drawing.Size(940, 209)
        Me.lbl_mensagem.TabIndex = 26
        Me.lbl_mensagem.Text = "Aguarde .... Gerando Pesquisa."
        Me.lbl_mensagem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_mensagem.Visible = False
        '
        'lbl_valor_medio_produto
        '
        Me.lbl_valor_medio_produto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_medio_produto.ForeColor = System.Drawing.Color.Green
        Me.lbl_valor_medio_produto.Location = New System.Drawing.Point(195, 535)
        Me.lbl_valor_medio_produto.Name = "lbl_valor_medio_produto"
        Me.lbl_valor_medio_produto.Size = New System.Drawing.Size(88, 16)
        Me.lbl_valor_medio_produto.TabIndex = 27
        Me.lbl_valor_medio_produto.Text = "0,00"
        Me.lbl_valor_medio_produto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Green
        Me.Label7.Location = New System.Drawing.Point(12, 535)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(177, 16)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "Valor médio por produto"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.ForeColor = System.Drawing.Color.White
        Me.Button13.Location = New System.Drawing.Point(877, 97)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(100, 25)
        Me.Button13.TabIndex = 29
        Me.Button13.Text = "Vlr.Imp"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.ForeColor = System.Drawing.Color.White
        Me.Button14.Location = New System.Drawing.Point(976, 97)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(100, 25)
        Me.Button14.TabIndex = 30
        Me.Button14.Text = "Vlr.Cartão"
        Me.Button14.UseVisualStyleBackColor = False
        '
        'frm_pesq_resumo_produtos_vendidos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1287, 586)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lbl_valor_medio_produto)
        Me.Controls.Add(Me.lbl_mensagem)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.lbl_quantidade_atendimento)
        Me.Controls.Add(Me.lbl_quantidade_pessoas)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.bt_pesquisar)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.dbg_pesquisa)
        Me.Controls.Add(Me.cmb_impressora)
        Me.Controls.Add(Me.Panel1)
        Me.ForeColor = System.Drawing.Color.Maroon
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frm_pesq_resumo_produtos_vendidos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pesquisa Resumo de Produtos Vendidos"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dbg_pesquisa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmb_produto_final As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmb_produto_inicial As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dbg_pesquisa As System.Windows.Forms.DataGridView
    Friend WithEvents bt_pesquisar As System.Windows.Forms.Button
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents dt_data_final As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dt_data_inicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents cmb_impressora As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_nome_familia As System.Windows.Forms.ComboBox
    Friend WithEvents txt_id_familia As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbl_lucro As System.Windows.Forms.Label
    Friend WithEvents lbl_custo As System.Windows.Forms.Label
    Friend WithEvents lbl_venda As System.Windows.Forms.Label
    Friend WithEvents lbl_total_produto As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents chk_incluir_inativos As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents lbl_quantidade_atendimento As System.Windows.Forms.Label
    Friend WithEvents lbl_quantidade_pessoas As System.Windows.Forms.Label
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents lbl_mensagem As System.Windows.Forms.Label
    Friend WithEvents chk_imprimir_familia_x_produto As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_valor_medio_produto As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents lbl_valor_cartao As System.Windows.Forms.Label
    Friend WithEvents lbl_valor_imposto As System.Windows.Forms.Label
    Friend WithEvents Codigo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Produto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Qtde As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VlrCusto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VlrTtlVenda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CustoMedio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Part As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tmd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Imposto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Vlr_Cartao As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TPe As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TMesa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Descricao_Familia As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
