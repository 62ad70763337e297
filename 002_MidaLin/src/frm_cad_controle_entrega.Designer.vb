Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_cad_controle_entrega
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
    Private components As IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.dbg_pesquisa = New System.Windows.Forms.DataGridView()
        Me.Telefone = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NomeCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Valor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pago = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Atendente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HorarioPedido = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatusAcompanhamento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatusMotoboy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValorTaxa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HorarioEntrega = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdComanda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdEntrega = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MaquinaCartao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TrocoPara = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataEntrega = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Observacao = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdInterno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Motoboy = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DtRetira = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_telefone = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dt_data_entrega = New System.Windows.Forms.DateTimePicker()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chk_baixar_delivery = New System.Windows.Forms.CheckBox()
        Me.cmb_status = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txt_id_comanda_alteracao = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.bt_salvar = New System.Windows.Forms.Button()
        Me.lbl_id_interno = New System.Windows.Forms.Label()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.LBL_TOTAL = New System.Windows.Forms.Label()
        Me.lbl_id_entregador_alteracao = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmb_entregador_alteracao = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_telefone_alteracao = New System.Windows.Forms.TextBox()
        CType(Me.dbg_pesquisa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'dbg_pesquisa
        '
        Me.dbg_pesquisa.BackgroundColor = System.Drawing.Color.White
        Me.dbg_pesquisa.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_pesquisa.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Telefone, Me.NomeCliente, Me.Valor, Me.Pago, Me.Atendente, Me.HorarioPedido, Me.StatusAcompanhamento, Me.StatusMotoboy, Me.ValorTaxa, Me.HorarioEntrega, Me.IdComanda, Me.IdEntrega, Me.MaquinaCartao, Me.TrocoPara, Me.DataEntrega, Me.Observacao, Me.IdInterno, Me.Motoboy, Me.DtRetira, Me.SR})
        Me.dbg_pesquisa.Location = New System.Drawing.Point(5, 54)
        Me.dbg_pesquisa.Name = "dbg_pesquisa"
        Me.dbg_pesquisa.ReadOnly = True
        Me.dbg_pesquisa.RowHeadersVisible = False
        Me.dbg_pesquisa.Size = New System.Drawing.Size(1173, 461)
        Me.dbg_pesquisa.TabIndex = 0
        '
        'Telefone
        '
        Me.Telefone.HeaderText = "Telefone"
        Me.Telefone.Name = "Telefone"
        Me.Telefone.ToolTipText = "Número do telefone do cliente"
        Me.Telefone.Width = 65
        '
        'NomeCliente
        '
        Me.NomeCliente.HeaderText = "Nome Cliente"
        Me.NomeCliente.Name = "NomeCliente"
        Me.NomeCliente.Width = 153
        '
        'Valor
        '
        Me.Valor.HeaderText = "Valor"
        Me.Valor.Name = "Valor"
        Me.Valor.ToolTipText = "Valor da comanda sem a taxa"
        Me.Valor.Width = 55
        '
        'Pago
        '
        Me.Pago.HeaderText = "Pago"
        Me.Pago.Name = "Pago"
        Me.Pago.ToolTipText = "Pagamento efetuado?"
        Me.Pago.Width = 35
        '
        'Atendente
        '
        Me.Atendente.HeaderText = "Id.Atend."
        Me.Atendente.Name = "Atendente"
        Me.Atendente.ToolTipText = "Código usuário"
        Me.Atendente.Width = 55
        '
        'HorarioPedido
        '
        Me.HorarioPedido.HeaderText = "H.P."
        Me.HorarioPedido.Name = "HorarioPedido"
        Me.HorarioPedido.ToolTipText = "Horário em que foi feito o pedido"
        Me.HorarioPedido.Width = 40
        '
        'StatusAcompanhamento
        '
        Me.StatusAcompanhamento.HeaderText = "S.A."
        Me.StatusAcompanhamento.Name = "StatusAcompanhamento"
        Me.StatusAcompanhamento.ToolTipText = "Status de acompanhamento"
        Me.StatusAcompanhamento.Width = 30
        '
        'StatusMotoboy
        '
        Me.StatusMotoboy.HeaderText = "S.M."
        Me.StatusMotoboy.Name = "StatusMotoboy"
        Me.StatusMotoboy.ToolTipText = "Status do motoboy"
        Me.StatusMotoboy.Width = 30
        '
        'ValorTaxa
        '
        Me.ValorTaxa.HeaderText = "Vlr.Tx."
        Me.ValorTaxa.Name = "ValorTaxa"
        Me.ValorTaxa.ToolTipText = "Valor da taxa de entrega"
        Me.ValorTaxa.Width = 50
        '
        'HorarioEntrega
        '
        Me.HorarioEntrega.HeaderText = "H.E."
        Me.HorarioEntrega.Name = "HorarioEntrega"
        Me.HorarioEntrega.ToolTipText = "Horário para entrega"
        Me.HorarioEntrega.Width = 45
        '
        'IdComanda
        '
        Me.IdComanda.HeaderText = "Id.Com."
        Me.IdComanda.Name = "IdComanda"
        Me.IdComanda.ToolTipText = "Código da comanda"
        Me.IdComanda.Width = 67
        '
        'IdEntrega
        '
        Me.IdEntrega.HeaderText = "Id.Ent."
        Me.IdEntrega.Name = "IdEntrega"
        Me.IdEntrega.ToolTipText = "Código da entrega"
        Me.IdEntrega.Width = 67
        '
        'MaquinaCartao
        '
        Me.MaquinaCartao.HeaderText = "M.C."
        Me.MaquinaCartao.Name = "MaquinaCartao"
        Me.MaquinaCartao.ToolTipText = "Levar máquina"
        Me.MaquinaCartao.Width = 30
        '
        'TrocoPara
        '
        Me.TrocoPara.HeaderText = "Troco"
        Me.TrocoPara.Name = "TrocoPara"
        Me.TrocoPara.ToolTipText = "Levar troco para"
        Me.TrocoPara.Width = 45
        '
        'DataEntrega
        '
        Me.DataEntrega.HeaderText = "Dt.Entrega"
        Me.DataEntrega.Name = "DataEntrega"
        Me.DataEntrega.ToolTipText = "Data de entrega"
        Me.DataEntrega.Width = 75
        '
        'Observacao
        '
        Me.Observacao.HeaderText = "Observação"
        Me.Observacao.Name = "Observacao"
        Me.Observacao.ToolTipText = "Observação"
        Me.Observacao.Width = 105
        '
        'IdInterno
        '
        Me.IdInterno.HeaderText = "IdInterno"
        Me.IdInterno.Name = "IdInterno"
        Me.IdInterno.Visible = False
        '
        'Motoboy
        '
        Me.Motoboy.HeaderText = "Entregador"
        Me.Motoboy.Name = "Motoboy"
        Me.Motoboy.Width = 110
        '
        'DtRetira
        '
        Me.DtRetira.HeaderText = "Dt.Retira"
        Me.DtRetira.Name = "DtRetira"
        Me.DtRetira.Width = 75
        '
        'SR
        '
        Me.SR.HeaderText = "SR"
        Me.SR.Name = "SR"
        Me.SR.Width = 25
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(200, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 16)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "Procurar por:  "
        '
        'txt_telefone
        '
        Me.txt_telefone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_telefone.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_telefone.Location = New System.Drawing.Point(395, 14)
        Me.txt_telefone.Name = "txt_telefone"
        Me.txt_telefone.Size = New System.Drawing.Size(100, 22)
        Me.txt_telefone.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(288, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(102, 16)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "TELEFONE [F3]"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(506, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(133, 16)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "DATA ENTREGA [F4]"
        '
        'dt_data_entrega
        '
        Me.dt_data_entrega.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_entrega.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_entrega.Location = New System.Drawing.Point(644, 14)
        Me.dt_data_entrega.Name = "dt_data_entrega"
        Me.dt_data_entrega.Size = New System.Drawing.Size(82, 22)
        Me.dt_data_entrega.TabIndex = 2
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.chk_baixar_delivery)
        Me.Panel1.Controls.Add(Me.cmb_status)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.dt_data_entrega)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txt_telefone)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(0, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1182, 50)
        Me.Panel1.TabIndex = 32
        '
        'chk_baixar_delivery
        '
        Me.chk_baixar_delivery.AutoSize = True
        Me.chk_baixar_delivery.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_baixar_delivery.ForeColor = System.Drawing.Color.Black
        Me.chk_baixar_delivery.Location = New System.Drawing.Point(737, 15)
        Me.chk_baixar_delivery.Name = "chk_baixar_delivery"
        Me.chk_baixar_delivery.Size = New System.Drawing.Size(125, 20)
        Me.chk_baixar_delivery.TabIndex = 3
        Me.chk_baixar_delivery.Text = "Baixar Delivery"
        Me.chk_baixar_delivery.UseVisualStyleBackColor = True
        '
        'cmb_status
        '
        Me.cmb_status.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_status.FormattingEnabled = True
        Me.cmb_status.Items.AddRange(New Object() {"Aberto", "Viagem", "Entregue", "Todos"})
        Me.cmb_status.Location = New System.Drawing.Point(73, 13)
        Me.cmb_status.Name = "cmb_status"
        Me.cmb_status.Size = New System.Drawing.Size(121, 24)
        Me.cmb_status.TabIndex = 33
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(14, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 16)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "STATUS"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.txt_id_comanda_alteracao)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.bt_salvar)
        Me.Panel2.Controls.Add(Me.lbl_id_interno)
        Me.Panel2.Controls.Add(Me.bt_sair)
        Me.Panel2.Controls.Add(Me.LBL_TOTAL)
        Me.Panel2.Controls.Add(Me.lbl_id_entregador_alteracao)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.cmb_entregador_alteracao)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.txt_telefone_alteracao)
        Me.Panel2.Location = New System.Drawing.Point(-3, 518)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1182, 71)
        Me.Panel2.TabIndex = 33
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.White
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button2.Image = My.Resources.Resources.nbtfiltrar
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(753, 10)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(138, 50)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "Pesquisar [F5]"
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
        Me.Button1.Image = My.Resources.Resources.nbtimpressora
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(895, 10)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(138, 50)
        Me.Button1.TabIndex = 7
        Me.Button1.Text = "Imprimir " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Romaneio"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = False
        '
        'txt_id_comanda_alteracao
        '
        Me.txt_id_comanda_alteracao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_comanda_alteracao.Enabled = False
        Me.txt_id_comanda_alteracao.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_comanda_alteracao.Location = New System.Drawing.Point(157, 46)
        Me.txt_id_comanda_alteracao.Name = "txt_id_comanda_alteracao"
        Me.txt_id_comanda_alteracao.Size = New System.Drawing.Size(81, 23)
        Me.txt_id_comanda_alteracao.TabIndex = 1
        Me.txt_id_comanda_alteracao.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(77, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(85, 15)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Id.Comanda"
        Me.Label6.Visible = False
        '
        'bt_salvar
        '
        Me.bt_salvar.BackColor = System.Drawing.Color.White
        Me.bt_salvar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_salvar.FlatAppearance.BorderSize = 0
        Me.bt_salvar.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_salvar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_salvar.Image = My.Resources.Resources.nbtsalvar
        Me.bt_salvar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_salvar.Location = New System.Drawing.Point(612, 10)
        Me.bt_salvar.Name = "bt_salvar"
        Me.bt_salvar.Size = New System.Drawing.Size(138, 50)
        Me.bt_salvar.TabIndex = 5
        Me.bt_salvar.Text = "Salvar [F2]"
        Me.bt_salvar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_salvar.UseVisualStyleBackColor = False
        '
        'lbl_id_interno
        '
        Me.lbl_id_interno.AutoSize = True
        Me.lbl_id_interno.Location = New System.Drawing.Point(618, 30)
        Me.lbl_id_interno.Name = "lbl_id_interno"
        Me.lbl_id_interno.Size = New System.Drawing.Size(0, 13)
        Me.lbl_id_interno.TabIndex = 7
        Me.lbl_id_interno.Visible = False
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
        Me.bt_sair.Location = New System.Drawing.Point(1037, 10)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(138, 50)
        Me.bt_sair.TabIndex = 8
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'LBL_TOTAL
        '
        Me.LBL_TOTAL.Font = New System.Drawing.Font("Arial Rounded MT Bold", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_TOTAL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LBL_TOTAL.Location = New System.Drawing.Point(475, 22)
        Me.LBL_TOTAL.Name = "LBL_TOTAL"
        Me.LBL_TOTAL.Size = New System.Drawing.Size(100, 23)
        Me.LBL_TOTAL.TabIndex = 1
        Me.LBL_TOTAL.Text = "0,00"
        '
        'lbl_id_entregador_alteracao
        '
        Me.lbl_id_entregador_alteracao.AutoSize = True
        Me.lbl_id_entregador_alteracao.Location = New System.Drawing.Point(548, 35)
        Me.lbl_id_entregador_alteracao.Name = "lbl_id_entregador_alteracao"
        Me.lbl_id_entregador_alteracao.Size = New System.Drawing.Size(0, 13)
        Me.lbl_id_entregador_alteracao.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(111, 7)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(71, 16)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Entregador"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial Rounded MT Bold", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(393, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(81, 24)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "TOTAL"
        '
        'cmb_entregador_alteracao
        '
        Me.cmb_entregador_alteracao.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_entregador_alteracao.FormattingEnabled = True
        Me.cmb_entregador_alteracao.Location = New System.Drawing.Point(114, 23)
        Me.cmb_entregador_alteracao.Name = "cmb_entregador_alteracao"
        Me.cmb_entregador_alteracao.Size = New System.Drawing.Size(268, 24)
        Me.cmb_entregador_alteracao.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(4, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 16)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Telefone"
        '
        'txt_telefone_alteracao
        '
        Me.txt_telefone_alteracao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_telefone_alteracao.Enabled = False
        Me.txt_telefone_alteracao.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_telefone_alteracao.Location = New System.Drawing.Point(7, 23)
        Me.txt_telefone_alteracao.Name = "txt_telefone_alteracao"
        Me.txt_telefone_alteracao.Size = New System.Drawing.Size(100, 22)
        Me.txt_telefone_alteracao.TabIndex = 2
        '
        'frm_cad_controle_entrega
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1182, 601)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.dbg_pesquisa)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_cad_controle_entrega"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Controle de entrega"
        CType(Me.dbg_pesquisa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dbg_pesquisa As DataGridView
    Friend WithEvents bt_sair As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents txt_telefone As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents dt_data_entrega As DateTimePicker
    Friend WithEvents Panel1 As Panel
    Friend WithEvents cmb_status As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label5 As Label
    Friend WithEvents LBL_TOTAL As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents cmb_entregador_alteracao As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txt_telefone_alteracao As TextBox
    Friend WithEvents txt_id_comanda_alteracao As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents bt_salvar As Button
    Friend WithEvents lbl_id_entregador_alteracao As Label
    Friend WithEvents lbl_id_interno As Label
    Friend WithEvents chk_baixar_delivery As CheckBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Telefone As DataGridViewTextBoxColumn
    Friend WithEvents NomeCliente As DataGridViewTextBoxColumn
    Friend WithEvents Valor As DataGridViewTextBoxColumn
    Friend WithEvents Pago As DataGridViewTextBoxColumn
    Friend WithEvents Atendente As DataGridViewTextBoxColumn
    Friend WithEvents HorarioPedido As DataGridViewTextBoxColumn
    Friend WithEvents StatusAcompanhamento As DataGridViewTextBoxColumn
    Friend WithEvents StatusMotoboy As DataGridViewTextBoxColumn
    Friend WithEvents ValorTaxa As DataGridViewTextBoxColumn
    Friend WithEvents HorarioEntrega As DataGridViewTextBoxColumn
    Friend WithEvents IdComanda As DataGridViewTextBoxColumn
    Friend WithEvents IdEntrega As DataGridViewTextBoxColumn
    Friend WithEvents MaquinaCartao As DataGridViewTextBoxColumn
    Friend WithEvents TrocoPara As DataGridViewTextBoxColumn
    Friend WithEvents DataEntrega As DataGridViewTextBoxColumn
    Friend WithEvents Observacao As DataGridViewTextBoxColumn
    Friend WithEvents IdInterno As DataGridViewTextBoxColumn
    Friend WithEvents Motoboy As DataGridViewTextBoxColumn
    Friend WithEvents DtRetira As DataGridViewTextBoxColumn
    Friend WithEvents SR As DataGridViewTextBoxColumn
End Class
