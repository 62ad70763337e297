<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_rel_estoque_minimo_maximo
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_rel_estoque_minimo_maximo))
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.txt_familia_final = New System.Windows.Forms.TextBox()
        Me.txt_familia_inicial = New System.Windows.Forms.TextBox()
        Me.cmb_produto_final = New System.Windows.Forms.ComboBox()
        Me.cmb_produto_inicial = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.bt_limpar = New System.Windows.Forms.Button()
        Me.bt_pesquisar = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.opt_estoque_maximo = New System.Windows.Forms.RadioButton()
        Me.opt_estoque_minimo = New System.Windows.Forms.RadioButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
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
        Me.semana_1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Semana_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.semana_3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Semana_4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        CType(Me.dbg_pesquisa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'txt_familia_final
        '
        Me.txt_familia_final.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txt_familia_final.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_familia_final.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_familia_final.Location = New System.Drawing.Point(380, 41)
        Me.txt_familia_final.MaxLength = 6
        Me.txt_familia_final.Name = "txt_familia_final"
        Me.txt_familia_final.Size = New System.Drawing.Size(100, 21)
        Me.txt_familia_final.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.txt_familia_final, "Informe a família final. Caso queira de tudo, informe 999999")
        '
        'txt_familia_inicial
        '
        Me.txt_familia_inicial.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txt_familia_inicial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_familia_inicial.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_familia_inicial.Location = New System.Drawing.Point(114, 40)
        Me.txt_familia_inicial.MaxLength = 6
        Me.txt_familia_inicial.Name = "txt_familia_inicial"
        Me.txt_familia_inicial.Size = New System.Drawing.Size(100, 21)
        Me.txt_familia_inicial.TabIndex = 23
        Me.ToolTip1.SetToolTip(Me.txt_familia_inicial, "Informe a família inicial. Caso queira de tudo, informe 999999")
        '
        'cmb_produto_final
        '
        Me.cmb_produto_final.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_produto_final.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_produto_final.FormattingEnabled = True
        Me.cmb_produto_final.Location = New System.Drawing.Point(633, 12)
        Me.cmb_produto_final.Name = "cmb_produto_final"
        Me.cmb_produto_final.Size = New System.Drawing.Size(433, 23)
        Me.cmb_produto_final.TabIndex = 20
        '
        'cmb_produto_inicial
        '
        Me.cmb_produto_inicial.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.cmb_produto_inicial.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_produto_inicial.FormattingEnabled = True
        Me.cmb_produto_inicial.Location = New System.Drawing.Point(112, 11)
        Me.cmb_produto_inicial.Name = "cmb_produto_inicial"
        Me.cmb_produto_inicial.Size = New System.Drawing.Size(405, 23)
        Me.cmb_produto_inicial.TabIndex = 18
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(298, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 15)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "Familia Final"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(25, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 15)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Familia Inicial"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(549, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 15)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Produto Final"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(23, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 15)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "Produto Inicial"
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
        Me.bt_sair.Location = New System.Drawing.Point(8, 180)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(138, 50)
        Me.bt_sair.TabIndex = 28
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_sair.UseVisualStyleBackColor = False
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
        Me.bt_limpar.Location = New System.Drawing.Point(8, 125)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(138, 50)
        Me.bt_limpar.TabIndex = 27
        Me.bt_limpar.Text = "Limpar [F5]"
        Me.bt_limpar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_limpar.UseVisualStyleBackColor = False
        '
        'bt_pesquisar
        '
        Me.bt_pesquisar.BackColor = System.Drawing.Color.White
        Me.bt_pesquisar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_pesquisar.FlatAppearance.BorderSize = 0
        Me.bt_pesquisar.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesquisar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_pesquisar.Image = My.Resources.Resources.nbtimpressora
        Me.bt_pesquisar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_pesquisar.Location = New System.Drawing.Point(8, 70)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(138, 50)
        Me.bt_pesquisar.TabIndex = 26
        Me.bt_pesquisar.Text = "Gerar [F4]"
        Me.bt_pesquisar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_pesquisar.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.opt_estoque_maximo)
        Me.Panel1.Controls.Add(Me.opt_estoque_minimo)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(154, 97)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1078, 50)
        Me.Panel1.TabIndex = 29
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(11, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(108, 15)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "Imprimir somente"
        '
        'opt_estoque_maximo
        '
        Me.opt_estoque_maximo.AutoSize = True
        Me.opt_estoque_maximo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.opt_estoque_maximo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt_estoque_maximo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.opt_estoque_maximo.Location = New System.Drawing.Point(311, 17)
        Me.opt_estoque_maximo.Name = "opt_estoque_maximo"
        Me.opt_estoque_maximo.Size = New System.Drawing.Size(115, 19)
        Me.opt_estoque_maximo.TabIndex = 1
        Me.opt_estoque_maximo.TabStop = True
        Me.opt_estoque_maximo.Text = "Estoque Máximo"
        Me.opt_estoque_maximo.UseVisualStyleBackColor = True
        '
        'opt_estoque_minimo
        '
        Me.opt_estoque_minimo.AutoSize = True
        Me.opt_estoque_minimo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.opt_estoque_minimo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt_estoque_minimo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.opt_estoque_minimo.Location = New System.Drawing.Point(155, 17)
        Me.opt_estoque_minimo.Name = "opt_estoque_minimo"
        Me.opt_estoque_minimo.Size = New System.Drawing.Size(113, 19)
        Me.opt_estoque_minimo.TabIndex = 0
        Me.opt_estoque_minimo.TabStop = True
        Me.opt_estoque_minimo.Text = "Estoque Minimo"
        Me.opt_estoque_minimo.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(219, 39)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(28, 25)
        Me.Button1.TabIndex = 30
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(487, 40)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(28, 25)
        Me.Button2.TabIndex = 31
        Me.Button2.Text = "..."
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.White
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button3.Image = My.Resources.Resources.nbtfiltrar
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(8, 15)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(138, 50)
        Me.Button3.TabIndex = 34
        Me.Button3.Text = "Pesquisar"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.UseVisualStyleBackColor = False
        '
        'dbg_pesquisa
        '
        Me.dbg_pesquisa.BackgroundColor = System.Drawing.Color.White
        Me.dbg_pesquisa.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_pesquisa.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_pesquisa.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Codigo, Me.DescProduto, Me.UM, Me.QtdEstoque, Me.EstMin, Me.EstMinFalta, Me.ImgMinimo, Me.EstMax, Me.EstMaxFalta, Me.ImgMax, Me.semana_1, Me.Semana_2, Me.semana_3, Me.Semana_4})
        Me.dbg_pesquisa.Location = New System.Drawing.Point(153, 153)
        Me.dbg_pesquisa.Name = "dbg_pesquisa"
        Me.dbg_pesquisa.RowHeadersVisible = False
        Me.dbg_pesquisa.Size = New System.Drawing.Size(1079, 383)
        Me.dbg_pesquisa.TabIndex = 33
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
        Me.DescProduto.Width = 310
        '
        'UM
        '
        Me.UM.HeaderText = "UM"
        Me.UM.Name = "UM"
        Me.UM.Width = 30
        '
        'QtdEstoque
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.QtdEstoque.DefaultCellStyle = DataGridViewCellStyle7
        Me.QtdEstoque.HeaderText = "Estoque"
        Me.QtdEstoque.Name = "QtdEstoque"
        Me.QtdEstoque.Width = 75
        '
        'EstMin
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.EstMin.DefaultCellStyle = DataGridViewCellStyle8
        Me.EstMin.HeaderText = "Est.Min."
        Me.EstMin.Name = "EstMin"
        Me.EstMin.Width = 75
        '
        'EstMinFalta
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.EstMinFalta.DefaultCellStyle = DataGridViewCellStyle9
        Me.EstMinFalta.HeaderText = "Falta"
        Me.EstMinFalta.Name = "EstMinFalta"
        Me.EstMinFalta.Width = 75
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
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.EstMax.DefaultCellStyle = DataGridViewCellStyle10
        Me.EstMax.HeaderText = "Est.Máx."
        Me.EstMax.Name = "EstMax"
        Me.EstMax.Width = 75
        '
        'EstMaxFalta
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.EstMaxFalta.DefaultCellStyle = DataGridViewCellStyle11
        Me.EstMaxFalta.HeaderText = "Falta"
        Me.EstMaxFalta.Name = "EstMaxFalta"
        Me.EstMaxFalta.Width = 75
        '
        'ImgMax
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.NullValue = CType(resources.GetObject("DataGridViewCellStyle6.NullValue"), Object)
        Me.ImgMax.DefaultCellStyle = DataGridViewCellStyle12
        Me.ImgMax.HeaderText = ""
        Me.ImgMax.Name = "ImgMax"
        Me.ImgMax.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ImgMax.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ImgMax.Width = 30
        '
        'semana_1
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.semana_1.DefaultCellStyle = DataGridViewCellStyle13
        Me.semana_1.HeaderText = "Sem 1"
        Me.semana_1.Name = "semana_1"
        Me.semana_1.Width = 60
        '
        'Semana_2
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Semana_2.DefaultCellStyle = DataGridViewCellStyle14
        Me.Semana_2.HeaderText = "Sem 2"
        Me.Semana_2.Name = "Semana_2"
        Me.Semana_2.Width = 60
        '
        'semana_3
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.semana_3.DefaultCellStyle = DataGridViewCellStyle15
        Me.semana_3.HeaderText = "Sem 3"
        Me.semana_3.Name = "semana_3"
        Me.semana_3.Width = 60
        '
        'Semana_4
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Semana_4.DefaultCellStyle = DataGridViewCellStyle16
        Me.Semana_4.HeaderText = "Sem 4"
        Me.Semana_4.Name = "Semana_4"
        Me.Semana_4.Width = 60
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "bt_circ_branco.jpg")
        Me.ImageList1.Images.SetKeyName(1, "bt_circ_vermelho.jpg")
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel3.Controls.Add(Me.cmb_produto_inicial)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Button2)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.Button1)
        Me.Panel3.Controls.Add(Me.cmb_produto_final)
        Me.Panel3.Controls.Add(Me.txt_familia_final)
        Me.Panel3.Controls.Add(Me.txt_familia_inicial)
        Me.Panel3.Location = New System.Drawing.Point(153, 15)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1079, 75)
        Me.Panel3.TabIndex = 34
        '
        'frm_rel_estoque_minimo_maximo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1246, 548)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.bt_pesquisar)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.bt_limpar)
        Me.Controls.Add(Me.dbg_pesquisa)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "frm_rel_estoque_minimo_maximo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relação de estoque minimo e maximo"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dbg_pesquisa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bt_sair As Button
    Friend WithEvents bt_limpar As Button
    Friend WithEvents bt_pesquisar As Button
    Friend WithEvents txt_familia_final As TextBox
    Friend WithEvents txt_familia_inicial As TextBox
    Friend WithEvents cmb_produto_final As ComboBox
    Friend WithEvents cmb_produto_inicial As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents opt_estoque_maximo As RadioButton
    Friend WithEvents opt_estoque_minimo As RadioButton
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents dbg_pesquisa As DataGridView
    Friend WithEvents Button3 As Button
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Codigo As DataGridViewTextBoxColumn
    Friend WithEvents DescProduto As DataGridViewTextBoxColumn
    Friend WithEvents UM As DataGridViewTextBoxColumn
    Friend WithEvents QtdEstoque As DataGridViewTextBoxColumn
    Friend WithEvents EstMin As DataGridViewTextBoxColumn
    Friend WithEvents EstMinFalta As DataGridViewTextBoxColumn
    Friend WithEvents ImgMinimo As DataGridViewImageColumn
    Friend WithEvents EstMax As DataGridViewTextBoxColumn
    Friend WithEvents EstMaxFalta As DataGridViewTextBoxColumn
    Friend WithEvents ImgMax As DataGridViewImageColumn
    Friend WithEvents semana_1 As DataGridViewTextBoxColumn
    Friend WithEvents Semana_2 As DataGridViewTextBoxColumn
    Friend WithEvents semana_3 As DataGridViewTextBoxColumn
    Friend WithEvents Semana_4 As DataGridViewTextBoxColumn
End Class
