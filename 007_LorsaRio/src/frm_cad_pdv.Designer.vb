<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_pdv
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_id_garcom = New System.Windows.Forms.TextBox()
        Me.bt_garcom = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_id_comanda = New System.Windows.Forms.TextBox()
        Me.bt_abrir_comanda = New System.Windows.Forms.Button()
        Me.bt_pesq_cliente = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_solicitar_mesa = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_prox_entrega = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dt_data_emissao = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_hora = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_id_produto = New System.Windows.Forms.TextBox()
        Me.bt_escolhe_produto = New System.Windows.Forms.Button()
        Me.lbl_nome_produto = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt_quantidade = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txt_valor_unitario = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txt_valor_total_produto = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txt_observacao = New System.Windows.Forms.TextBox()
        Me.bt_remove_item = New System.Windows.Forms.Button()
        Me.bt_incluir = New System.Windows.Forms.Button()
        Me.dbg_itens = New System.Windows.Forms.DataGridView()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txt_soma_total = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txt_id_ncomanda = New System.Windows.Forms.TextBox()
        Me.bt_lancar = New System.Windows.Forms.Button()
        Me.bt_receber = New System.Windows.Forms.Button()
        Me.bt_credito_cliente = New System.Windows.Forms.Button()
        Me.bt_mapa_mesa = New System.Windows.Forms.Button()
        Me.bt_pesq_mesa = New System.Windows.Forms.Button()
        Me.bt_produtos_comprados = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.QUANTIDADE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ID_PRODUTO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DESCRICAO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VALOR_UNITARIO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VALOR_TOTAL = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OBSERVACAO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ID_FAMILIA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PORTA_SAIDA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TAXA_SERVICO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.dbg_itens, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = False
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(15, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 20)
        Me.Label1.Text = "Garçom"
        '
        'txt_id_garcom
        '
        Me.txt_id_garcom.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_garcom.Location = New System.Drawing.Point(15, 34)
        Me.txt_id_garcom.Name = "txt_id_garcom"
        Me.txt_id_garcom.Size = New System.Drawing.Size(90, 26)
        Me.txt_id_garcom.MaxLength = 6
        Me.txt_id_garcom.TabIndex = 1
        '
        'bt_garcom
        '
        Me.bt_garcom.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_garcom.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_garcom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_garcom.ForeColor = System.Drawing.Color.White
        Me.bt_garcom.Location = New System.Drawing.Point(110, 30)
        Me.bt_garcom.Name = "bt_garcom"
        Me.bt_garcom.Size = New System.Drawing.Size(110, 34)
        Me.bt_garcom.TabIndex = 2
        Me.bt_garcom.TabStop = False
        Me.bt_garcom.Text = "Garçom [F6]"
        Me.bt_garcom.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = False
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(240, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 20)
        Me.Label2.Text = "Comanda/Mesa"
        '
        'txt_id_comanda
        '
        Me.txt_id_comanda.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_comanda.Location = New System.Drawing.Point(240, 34)
        Me.txt_id_comanda.Name = "txt_id_comanda"
        Me.txt_id_comanda.Size = New System.Drawing.Size(120, 26)
        Me.txt_id_comanda.MaxLength = 15
        Me.txt_id_comanda.TabIndex = 3
        '
        'bt_abrir_comanda
        '
        Me.bt_abrir_comanda.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_abrir_comanda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_abrir_comanda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_abrir_comanda.ForeColor = System.Drawing.Color.White
        Me.bt_abrir_comanda.Location = New System.Drawing.Point(365, 30)
        Me.bt_abrir_comanda.Name = "bt_abrir_comanda"
        Me.bt_abrir_comanda.Size = New System.Drawing.Size(100, 34)
        Me.bt_abrir_comanda.TabIndex = 4
        Me.bt_abrir_comanda.TabStop = False
        Me.bt_abrir_comanda.Text = "Abrir [F7]"
        Me.bt_abrir_comanda.UseVisualStyleBackColor = False
        '
        'bt_pesq_cliente
        '
        Me.bt_pesq_cliente.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_pesq_cliente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_pesq_cliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesq_cliente.ForeColor = System.Drawing.Color.White
        Me.bt_pesq_cliente.Location = New System.Drawing.Point(470, 30)
        Me.bt_pesq_cliente.Name = "bt_pesq_cliente"
        Me.bt_pesq_cliente.Size = New System.Drawing.Size(100, 34)
        Me.bt_pesq_cliente.TabIndex = 5
        Me.bt_pesq_cliente.TabStop = False
        Me.bt_pesq_cliente.Text = "Cliente [F4]"
        Me.bt_pesq_cliente.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = False
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(590, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 20)
        Me.Label3.Text = "Mesa"
        '
        'txt_solicitar_mesa
        '
        Me.txt_solicitar_mesa.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_solicitar_mesa.Location = New System.Drawing.Point(590, 34)
        Me.txt_solicitar_mesa.Name = "txt_solicitar_mesa"
        Me.txt_solicitar_mesa.Size = New System.Drawing.Size(70, 26)
        Me.txt_solicitar_mesa.MaxLength = 4
        Me.txt_solicitar_mesa.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = False
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(670, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 20)
        Me.Label4.Text = "Entrega"
        '
        'txt_prox_entrega
        '
        Me.txt_prox_entrega.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_prox_entrega.Location = New System.Drawing.Point(670, 34)
        Me.txt_prox_entrega.Name = "txt_prox_entrega"
        Me.txt_prox_entrega.Size = New System.Drawing.Size(90, 26)
        Me.txt_prox_entrega.MaxLength = 10
        Me.txt_prox_entrega.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = False
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(775, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 20)
        Me.Label5.Text = "Data"
        '
        'dt_data_emissao
        '
        Me.dt_data_emissao.Enabled = False
        Me.dt_data_emissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_emissao.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dt_data_emissao.Location = New System.Drawing.Point(775, 34)
        Me.dt_data_emissao.Name = "dt_data_emissao"
        Me.dt_data_emissao.Size = New System.Drawing.Size(110, 26)
        Me.dt_data_emissao.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = False
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(890, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(95, 20)
        Me.Label6.Text = "Hora"
        '
        'txt_hora
        '
        Me.txt_hora.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_hora.Location = New System.Drawing.Point(890, 34)
        Me.txt_hora.Name = "txt_hora"
        Me.txt_hora.Size = New System.Drawing.Size(95, 26)
        Me.txt_hora.ReadOnly = True
        Me.txt_hora.TabIndex = 8
        '
        'Label7
        '
        Me.Label7.AutoSize = False
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(15, 80)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 20)
        Me.Label7.Text = "Produto"
        '
        'txt_id_produto
        '
        Me.txt_id_produto.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_produto.Location = New System.Drawing.Point(15, 102)
        Me.txt_id_produto.Name = "txt_id_produto"
        Me.txt_id_produto.Size = New System.Drawing.Size(90, 26)
        Me.txt_id_produto.MaxLength = 14
        Me.txt_id_produto.TabIndex = 9
        '
        'bt_escolhe_produto
        '
        Me.bt_escolhe_produto.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_escolhe_produto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_escolhe_produto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_escolhe_produto.ForeColor = System.Drawing.Color.White
        Me.bt_escolhe_produto.Location = New System.Drawing.Point(110, 98)
        Me.bt_escolhe_produto.Name = "bt_escolhe_produto"
        Me.bt_escolhe_produto.Size = New System.Drawing.Size(110, 34)
        Me.bt_escolhe_produto.TabIndex = 10
        Me.bt_escolhe_produto.TabStop = False
        Me.bt_escolhe_produto.Text = "Produtos [F3]"
        Me.bt_escolhe_produto.UseVisualStyleBackColor = False
        '
        'lbl_nome_produto
        '
        Me.lbl_nome_produto.AutoSize = False
        Me.lbl_nome_produto.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_nome_produto.ForeColor = System.Drawing.Color.Yellow
        Me.lbl_nome_produto.Location = New System.Drawing.Point(240, 102)
        Me.lbl_nome_produto.Name = "lbl_nome_produto"
        Me.lbl_nome_produto.Size = New System.Drawing.Size(420, 26)
        Me.lbl_nome_produto.Text = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = False
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(670, 80)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 20)
        Me.Label8.Text = "Qtde"
        '
        'txt_quantidade
        '
        Me.txt_quantidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_quantidade.Location = New System.Drawing.Point(670, 102)
        Me.txt_quantidade.Name = "txt_quantidade"
        Me.txt_quantidade.Size = New System.Drawing.Size(80, 26)
        Me.txt_quantidade.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_quantidade.TabIndex = 11
        Me.txt_quantidade.Text = "1,00"
        '
        'Label9
        '
        Me.Label9.AutoSize = False
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(755, 80)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(110, 20)
        Me.Label9.Text = "Vlr. Unit."
        '
        'txt_valor_unitario
        '
        Me.txt_valor_unitario.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_unitario.Location = New System.Drawing.Point(755, 102)
        Me.txt_valor_unitario.Name = "txt_valor_unitario"
        Me.txt_valor_unitario.Size = New System.Drawing.Size(110, 26)
        Me.txt_valor_unitario.ReadOnly = True
        Me.txt_valor_unitario.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_valor_unitario.TabIndex = 12
        Me.txt_valor_unitario.Text = "0,00"
        '
        'Label10
        '
        Me.Label10.AutoSize = False
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(870, 80)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(115, 20)
        Me.Label10.Text = "Total"
        '
        'txt_valor_total_produto
        '
        Me.txt_valor_total_produto.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_total_produto.Location = New System.Drawing.Point(870, 102)
        Me.txt_valor_total_produto.Name = "txt_valor_total_produto"
        Me.txt_valor_total_produto.Size = New System.Drawing.Size(115, 26)
        Me.txt_valor_total_produto.ReadOnly = True
        Me.txt_valor_total_produto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_valor_total_produto.TabIndex = 13
        Me.txt_valor_total_produto.Text = "0,00"
        '
        'Label11
        '
        Me.Label11.AutoSize = False
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(15, 140)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(120, 20)
        Me.Label11.Text = "Observação"
        '
        'txt_observacao
        '
        Me.txt_observacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_observacao.Location = New System.Drawing.Point(15, 162)
        Me.txt_observacao.Name = "txt_observacao"
        Me.txt_observacao.Size = New System.Drawing.Size(645, 26)
        Me.txt_observacao.MaxLength = 255
        Me.txt_observacao.TabIndex = 14
        '
        'bt_remove_item
        '
        Me.bt_remove_item.BackColor = System.Drawing.Color.Maroon
        Me.bt_remove_item.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_remove_item.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_remove_item.ForeColor = System.Drawing.Color.White
        Me.bt_remove_item.Location = New System.Drawing.Point(670, 158)
        Me.bt_remove_item.Name = "bt_remove_item"
        Me.bt_remove_item.Size = New System.Drawing.Size(150, 34)
        Me.bt_remove_item.TabIndex = 15
        Me.bt_remove_item.TabStop = False
        Me.bt_remove_item.Text = "Remover itens"
        Me.bt_remove_item.UseVisualStyleBackColor = False
        '
        'bt_incluir
        '
        Me.bt_incluir.BackColor = System.Drawing.Color.Green
        Me.bt_incluir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_incluir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_incluir.ForeColor = System.Drawing.Color.White
        Me.bt_incluir.Image = My.Resources.Resources.bt_adicionar_item
        Me.bt_incluir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_incluir.Location = New System.Drawing.Point(835, 158)
        Me.bt_incluir.Name = "bt_incluir"
        Me.bt_incluir.Size = New System.Drawing.Size(150, 34)
        Me.bt_incluir.TabIndex = 16
        Me.bt_incluir.TabStop = False
        Me.bt_incluir.Text = "Incluir [F8]"
        Me.bt_incluir.UseVisualStyleBackColor = False
        Me.bt_incluir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dbg_itens
        '
        Me.dbg_itens.AllowUserToAddRows = False
        Me.dbg_itens.AllowUserToResizeRows = False
        Me.dbg_itens.BackgroundColor = System.Drawing.Color.White
        Me.dbg_itens.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_itens.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.QUANTIDADE, Me.ID_PRODUTO, Me.DESCRICAO, Me.VALOR_UNITARIO, Me.VALOR_TOTAL, Me.OBSERVACAO, Me.ID_FAMILIA, Me.PORTA_SAIDA, Me.UM, Me.TAXA_SERVICO})
        Me.dbg_itens.Location = New System.Drawing.Point(15, 205)
        Me.dbg_itens.MultiSelect = False
        Me.dbg_itens.Name = "dbg_itens"
        Me.dbg_itens.ReadOnly = True
        Me.dbg_itens.RowHeadersVisible = False
        Me.dbg_itens.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbg_itens.Size = New System.Drawing.Size(970, 330)
        Me.dbg_itens.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = False
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(760, 548)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(90, 30)
        Me.Label12.Text = "TOTAL"
        '
        'txt_soma_total
        '
        Me.txt_soma_total.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_soma_total.Location = New System.Drawing.Point(850, 545)
        Me.txt_soma_total.Name = "txt_soma_total"
        Me.txt_soma_total.Size = New System.Drawing.Size(135, 31)
        Me.txt_soma_total.ReadOnly = True
        Me.txt_soma_total.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_soma_total.TabIndex = 17
        Me.txt_soma_total.Text = "0,00"
        '
        'Label13
        '
        Me.Label13.AutoSize = False
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(600, 553)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(30, 20)
        Me.Label13.Text = "Nº"
        '
        'txt_id_ncomanda
        '
        Me.txt_id_ncomanda.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_ncomanda.Location = New System.Drawing.Point(630, 548)
        Me.txt_id_ncomanda.Name = "txt_id_ncomanda"
        Me.txt_id_ncomanda.Size = New System.Drawing.Size(120, 26)
        Me.txt_id_ncomanda.ReadOnly = True
        Me.txt_id_ncomanda.TabIndex = 18
        '
        'bt_lancar
        '
        Me.bt_lancar.BackColor = System.Drawing.Color.Green
        Me.bt_lancar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_lancar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_lancar.ForeColor = System.Drawing.Color.White
        Me.bt_lancar.Image = My.Resources.Resources.bt_enter
        Me.bt_lancar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_lancar.Location = New System.Drawing.Point(15, 590)
        Me.bt_lancar.Name = "bt_lancar"
        Me.bt_lancar.Size = New System.Drawing.Size(135, 45)
        Me.bt_lancar.TabIndex = 19
        Me.bt_lancar.TabStop = False
        Me.bt_lancar.Text = "Lançar [F2]"
        Me.bt_lancar.UseVisualStyleBackColor = False
        Me.bt_lancar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'bt_receber
        '
        Me.bt_receber.BackColor = System.Drawing.Color.Green
        Me.bt_receber.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_receber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_receber.ForeColor = System.Drawing.Color.White
        Me.bt_receber.Image = My.Resources.Resources.bt_cifrao
        Me.bt_receber.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_receber.Location = New System.Drawing.Point(155, 590)
        Me.bt_receber.Name = "bt_receber"
        Me.bt_receber.Size = New System.Drawing.Size(135, 45)
        Me.bt_receber.TabIndex = 20
        Me.bt_receber.TabStop = False
        Me.bt_receber.Text = "Receber [F5]"
        Me.bt_receber.UseVisualStyleBackColor = False
        Me.bt_receber.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'bt_credito_cliente
        '
        Me.bt_credito_cliente.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_credito_cliente.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_credito_cliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_credito_cliente.ForeColor = System.Drawing.Color.White
        Me.bt_credito_cliente.Location = New System.Drawing.Point(295, 590)
        Me.bt_credito_cliente.Name = "bt_credito_cliente"
        Me.bt_credito_cliente.Size = New System.Drawing.Size(135, 45)
        Me.bt_credito_cliente.TabIndex = 21
        Me.bt_credito_cliente.TabStop = False
        Me.bt_credito_cliente.Text = "Crédito [F9]"
        Me.bt_credito_cliente.UseVisualStyleBackColor = False
        '
        'bt_mapa_mesa
        '
        Me.bt_mapa_mesa.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_mapa_mesa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_mapa_mesa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_mapa_mesa.ForeColor = System.Drawing.Color.White
        Me.bt_mapa_mesa.Location = New System.Drawing.Point(435, 590)
        Me.bt_mapa_mesa.Name = "bt_mapa_mesa"
        Me.bt_mapa_mesa.Size = New System.Drawing.Size(135, 45)
        Me.bt_mapa_mesa.TabIndex = 22
        Me.bt_mapa_mesa.TabStop = False
        Me.bt_mapa_mesa.Text = "Mapa de mesas"
        Me.bt_mapa_mesa.UseVisualStyleBackColor = False
        '
        'bt_pesq_mesa
        '
        Me.bt_pesq_mesa.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_pesq_mesa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_pesq_mesa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesq_mesa.ForeColor = System.Drawing.Color.White
        Me.bt_pesq_mesa.Location = New System.Drawing.Point(575, 590)
        Me.bt_pesq_mesa.Name = "bt_pesq_mesa"
        Me.bt_pesq_mesa.Size = New System.Drawing.Size(135, 45)
        Me.bt_pesq_mesa.TabIndex = 23
        Me.bt_pesq_mesa.TabStop = False
        Me.bt_pesq_mesa.Text = "Consultar mesa"
        Me.bt_pesq_mesa.UseVisualStyleBackColor = False
        '
        'bt_produtos_comprados
        '
        Me.bt_produtos_comprados.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_produtos_comprados.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_produtos_comprados.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_produtos_comprados.ForeColor = System.Drawing.Color.White
        Me.bt_produtos_comprados.Location = New System.Drawing.Point(715, 590)
        Me.bt_produtos_comprados.Name = "bt_produtos_comprados"
        Me.bt_produtos_comprados.Size = New System.Drawing.Size(135, 45)
        Me.bt_produtos_comprados.TabIndex = 24
        Me.bt_produtos_comprados.TabStop = False
        Me.bt_produtos_comprados.Text = "Comprados"
        Me.bt_produtos_comprados.UseVisualStyleBackColor = False
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.Image = My.Resources.Resources.nbtsair
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(850, 590)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(135, 45)
        Me.bt_sair.TabIndex = 25
        Me.bt_sair.TabStop = False
        Me.bt_sair.Text = "SaiR"
        Me.bt_sair.UseVisualStyleBackColor = False
        Me.bt_sair.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'QUANTIDADE
        '
        Me.QUANTIDADE.HeaderText = "Qtde"
        Me.QUANTIDADE.Name = "QUANTIDADE"
        Me.QUANTIDADE.Width = 60
        '
        'ID_PRODUTO
        '
        Me.ID_PRODUTO.HeaderText = "Código"
        Me.ID_PRODUTO.Name = "ID_PRODUTO"
        Me.ID_PRODUTO.Width = 70
        '
        'DESCRICAO
        '
        Me.DESCRICAO.HeaderText = "Descrição"
        Me.DESCRICAO.Name = "DESCRICAO"
        Me.DESCRICAO.Width = 330
        '
        'VALOR_UNITARIO
        '
        Me.VALOR_UNITARIO.HeaderText = "Vlr. Unit."
        Me.VALOR_UNITARIO.Name = "VALOR_UNITARIO"
        Me.VALOR_UNITARIO.Width = 90
        '
        'VALOR_TOTAL
        '
        Me.VALOR_TOTAL.HeaderText = "Vlr. Total"
        Me.VALOR_TOTAL.Name = "VALOR_TOTAL"
        Me.VALOR_TOTAL.Width = 90
        '
        'OBSERVACAO
        '
        Me.OBSERVACAO.HeaderText = "Observação"
        Me.OBSERVACAO.Name = "OBSERVACAO"
        Me.OBSERVACAO.Width = 305
        '
        'ID_FAMILIA
        '
        Me.ID_FAMILIA.HeaderText = "Família"
        Me.ID_FAMILIA.Name = "ID_FAMILIA"
        Me.ID_FAMILIA.Visible = False
        Me.ID_FAMILIA.Width = 60
        '
        'PORTA_SAIDA
        '
        Me.PORTA_SAIDA.HeaderText = "Impressora"
        Me.PORTA_SAIDA.Name = "PORTA_SAIDA"
        Me.PORTA_SAIDA.Visible = False
        Me.PORTA_SAIDA.Width = 60
        '
        'UM
        '
        Me.UM.HeaderText = "UM"
        Me.UM.Name = "UM"
        Me.UM.Visible = False
        Me.UM.Width = 40
        '
        'TAXA_SERVICO
        '
        Me.TAXA_SERVICO.HeaderText = "Taxa serviço"
        Me.TAXA_SERVICO.Name = "TAXA_SERVICO"
        Me.TAXA_SERVICO.Visible = False
        Me.TAXA_SERVICO.Width = 40
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'frm_cad_pdv
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1000, 650)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.bt_produtos_comprados)
        Me.Controls.Add(Me.bt_pesq_mesa)
        Me.Controls.Add(Me.bt_mapa_mesa)
        Me.Controls.Add(Me.bt_credito_cliente)
        Me.Controls.Add(Me.bt_receber)
        Me.Controls.Add(Me.bt_lancar)
        Me.Controls.Add(Me.txt_id_ncomanda)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txt_soma_total)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.dbg_itens)
        Me.Controls.Add(Me.bt_incluir)
        Me.Controls.Add(Me.bt_remove_item)
        Me.Controls.Add(Me.txt_observacao)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txt_valor_total_produto)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txt_valor_unitario)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txt_quantidade)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lbl_nome_produto)
        Me.Controls.Add(Me.bt_escolhe_produto)
        Me.Controls.Add(Me.txt_id_produto)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txt_hora)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.dt_data_emissao)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txt_prox_entrega)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txt_solicitar_mesa)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.bt_pesq_cliente)
        Me.Controls.Add(Me.bt_abrir_comanda)
        Me.Controls.Add(Me.txt_id_comanda)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.bt_garcom)
        Me.Controls.Add(Me.txt_id_garcom)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frm_cad_pdv"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PDV - Comandas e mesas"
        CType(Me.dbg_itens, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_id_garcom As System.Windows.Forms.TextBox
    Friend WithEvents bt_garcom As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_id_comanda As System.Windows.Forms.TextBox
    Friend WithEvents bt_abrir_comanda As System.Windows.Forms.Button
    Friend WithEvents bt_pesq_cliente As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_solicitar_mesa As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_prox_entrega As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dt_data_emissao As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_hora As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_id_produto As System.Windows.Forms.TextBox
    Friend WithEvents bt_escolhe_produto As System.Windows.Forms.Button
    Friend WithEvents lbl_nome_produto As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txt_quantidade As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt_valor_unitario As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txt_valor_total_produto As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txt_observacao As System.Windows.Forms.TextBox
    Friend WithEvents bt_remove_item As System.Windows.Forms.Button
    Friend WithEvents bt_incluir As System.Windows.Forms.Button
    Friend WithEvents dbg_itens As System.Windows.Forms.DataGridView
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txt_soma_total As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txt_id_ncomanda As System.Windows.Forms.TextBox
    Friend WithEvents bt_lancar As System.Windows.Forms.Button
    Friend WithEvents bt_receber As System.Windows.Forms.Button
    Friend WithEvents bt_credito_cliente As System.Windows.Forms.Button
    Friend WithEvents bt_mapa_mesa As System.Windows.Forms.Button
    Friend WithEvents bt_pesq_mesa As System.Windows.Forms.Button
    Friend WithEvents bt_produtos_comprados As System.Windows.Forms.Button
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents QUANTIDADE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ID_PRODUTO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DESCRICAO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VALOR_UNITARIO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VALOR_TOTAL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OBSERVACAO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ID_FAMILIA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PORTA_SAIDA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TAXA_SERVICO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
