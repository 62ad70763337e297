<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pesq_conferir_caixa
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
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Total = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbl_valor_dinheiro = New System.Windows.Forms.Label()
        Me.lbl_valor_cheque = New System.Windows.Forms.Label()
        Me.lbl_valor_cartao_debito = New System.Windows.Forms.Label()
        Me.lbl_valor_cartao_credito = New System.Windows.Forms.Label()
        Me.lbl_valor_ticket = New System.Windows.Forms.Label()
        Me.lbl_valor_entrada = New System.Windows.Forms.Label()
        Me.lbl_valor_sangria = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbl_valor_total = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbl_valor_app_delivery = New System.Windows.Forms.Label()
        Me.lbl_total_mais_abertura = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lbl_valor_abertura = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lbl_valor_fiado = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lbl_valor_aberto_delivery = New System.Windows.Forms.Label()
        Me.lbl_valor_aberto = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblQuantidadeRecebimento = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lbl_valor_entregas = New System.Windows.Forms.Label()
        Me.lbl_valor_outras_entradas = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lbl_valor_descontos_concedidos = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lbl_mensagem = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.White
        Me.bt_sair.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_sair.FlatAppearance.BorderSize = 0
        Me.bt_sair.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_sair.Image = My.Resources.Resources.nbtsair
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(568, 390)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(138, 50)
        Me.bt_sair.TabIndex = 9
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(33, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 17)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Dinheiro"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(33, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 17)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "PIX"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(32, 98)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(109, 17)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Cartão Débito"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(32, 128)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(116, 17)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Cartão Crédito"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(32, 158)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 17)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Ticket"
        '
        'Total
        '
        Me.Total.AutoSize = True
        Me.Total.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Total.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Total.Location = New System.Drawing.Point(32, 278)
        Me.Total.Name = "Total"
        Me.Total.Size = New System.Drawing.Size(65, 17)
        Me.Total.TabIndex = 15
        Me.Total.Text = "Sangria"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(32, 188)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(66, 17)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Entrada"
        '
        'lbl_valor_dinheiro
        '
        Me.lbl_valor_dinheiro.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_dinheiro.ForeColor = System.Drawing.Color.Green
        Me.lbl_valor_dinheiro.Location = New System.Drawing.Point(196, 38)
        Me.lbl_valor_dinheiro.Name = "lbl_valor_dinheiro"
        Me.lbl_valor_dinheiro.Size = New System.Drawing.Size(100, 23)
        Me.lbl_valor_dinheiro.TabIndex = 17
        Me.lbl_valor_dinheiro.Text = "Label8"
        Me.lbl_valor_dinheiro.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_valor_cheque
        '
        Me.lbl_valor_cheque.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_cheque.ForeColor = System.Drawing.Color.Green
        Me.lbl_valor_cheque.Location = New System.Drawing.Point(196, 68)
        Me.lbl_valor_cheque.Name = "lbl_valor_cheque"
        Me.lbl_valor_cheque.Size = New System.Drawing.Size(100, 23)
        Me.lbl_valor_cheque.TabIndex = 18
        Me.lbl_valor_cheque.Text = "Label9"
        Me.lbl_valor_cheque.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_valor_cartao_debito
        '
        Me.lbl_valor_cartao_debito.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_cartao_debito.ForeColor = System.Drawing.Color.Green
        Me.lbl_valor_cartao_debito.Location = New System.Drawing.Point(196, 98)
        Me.lbl_valor_cartao_debito.Name = "lbl_valor_cartao_debito"
        Me.lbl_valor_cartao_debito.Size = New System.Drawing.Size(100, 23)
        Me.lbl_valor_cartao_debito.TabIndex = 19
        Me.lbl_valor_cartao_debito.Text = "Label10"
        Me.lbl_valor_cartao_debito.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_valor_cartao_credito
        '
        Me.lbl_valor_cartao_credito.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_cartao_credito.ForeColor = System.Drawing.Color.Green
        Me.lbl_valor_cartao_credito.Location = New System.Drawing.Point(196, 128)
        Me.lbl_valor_cartao_credito.Name = "lbl_valor_cartao_credito"
        Me.lbl_valor_cartao_credito.Size = New System.Drawing.Size(100, 23)
        Me.lbl_valor_cartao_credito.TabIndex = 20
        Me.lbl_valor_cartao_credito.Text = "Label11"
        Me.lbl_valor_cartao_credito.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_valor_ticket
        '
        Me.lbl_valor_ticket.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_ticket.ForeColor = System.Drawing.Color.Green
        Me.lbl_valor_ticket.Location = New System.Drawing.Point(196, 158)
        Me.lbl_valor_ticket.Name = "lbl_valor_ticket"
        Me.lbl_valor_ticket.Size = New System.Drawing.Size(100, 23)
        Me.lbl_valor_ticket.TabIndex = 21
        Me.lbl_valor_ticket.Text = "Label12"
        Me.lbl_valor_ticket.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_valor_entrada
        '
        Me.lbl_valor_entrada.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_entrada.ForeColor = System.Drawing.Color.Green
        Me.lbl_valor_entrada.Location = New System.Drawing.Point(196, 188)
        Me.lbl_valor_entrada.Name = "lbl_valor_entrada"
        Me.lbl_valor_entrada.Size = New System.Drawing.Size(100, 23)
        Me.lbl_valor_entrada.TabIndex = 22
        Me.lbl_valor_entrada.Text = "Label13"
        Me.lbl_valor_entrada.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_valor_sangria
        '
        Me.lbl_valor_sangria.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_sangria.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_valor_sangria.Location = New System.Drawing.Point(196, 278)
        Me.lbl_valor_sangria.Name = "lbl_valor_sangria"
        Me.lbl_valor_sangria.Size = New System.Drawing.Size(100, 23)
        Me.lbl_valor_sangria.TabIndex = 23
        Me.lbl_valor_sangria.Text = "Label14"
        Me.lbl_valor_sangria.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(32, 308)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(44, 17)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "Total"
        '
        'lbl_valor_total
        '
        Me.lbl_valor_total.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_total.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_valor_total.Location = New System.Drawing.Point(196, 308)
        Me.lbl_valor_total.Name = "lbl_valor_total"
        Me.lbl_valor_total.Size = New System.Drawing.Size(100, 23)
        Me.lbl_valor_total.TabIndex = 25
        Me.lbl_valor_total.Text = "Label14"
        Me.lbl_valor_total.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.lbl_valor_app_delivery)
        Me.Panel1.Controls.Add(Me.lbl_total_mais_abertura)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.lbl_valor_abertura)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.lbl_valor_total)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.lbl_valor_sangria)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.lbl_valor_entrada)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.lbl_valor_ticket)
        Me.Panel1.Controls.Add(Me.lbl_valor_fiado)
        Me.Panel1.Controls.Add(Me.Total)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.lbl_valor_cartao_credito)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.lbl_valor_cartao_debito)
        Me.Panel1.Controls.Add(Me.lbl_valor_dinheiro)
        Me.Panel1.Controls.Add(Me.lbl_valor_cheque)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(343, 368)
        Me.Panel1.TabIndex = 26
        '
        'lbl_valor_app_delivery
        '
        Me.lbl_valor_app_delivery.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_app_delivery.ForeColor = System.Drawing.Color.Green
        Me.lbl_valor_app_delivery.Location = New System.Drawing.Point(197, 248)
        Me.lbl_valor_app_delivery.Name = "lbl_valor_app_delivery"
        Me.lbl_valor_app_delivery.Size = New System.Drawing.Size(100, 23)
        Me.lbl_valor_app_delivery.TabIndex = 30
        Me.lbl_valor_app_delivery.Text = "Label12"
        Me.lbl_valor_app_delivery.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_total_mais_abertura
        '
        Me.lbl_total_mais_abertura.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_total_mais_abertura.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_total_mais_abertura.Location = New System.Drawing.Point(196, 340)
        Me.lbl_total_mais_abertura.Name = "lbl_total_mais_abertura"
        Me.lbl_total_mais_abertura.Size = New System.Drawing.Size(100, 23)
        Me.lbl_total_mais_abertura.TabIndex = 27
        Me.lbl_total_mais_abertura.Text = "0,00"
        Me.lbl_total_mais_abertura.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(33, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(197, 17)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "Vlr. Abertura  do caixa R$"
        '
        'lbl_valor_abertura
        '
        Me.lbl_valor_abertura.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_abertura.ForeColor = System.Drawing.Color.Green
        Me.lbl_valor_abertura.Location = New System.Drawing.Point(196, 8)
        Me.lbl_valor_abertura.Name = "lbl_valor_abertura"
        Me.lbl_valor_abertura.Size = New System.Drawing.Size(100, 23)
        Me.lbl_valor_abertura.TabIndex = 26
        Me.lbl_valor_abertura.Text = "Label8"
        Me.lbl_valor_abertura.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(32, 248)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(101, 17)
        Me.Label14.TabIndex = 29
        Me.Label14.Text = "App Delivery"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial Rounded MT Bold", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(29, 340)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(159, 22)
        Me.Label15.TabIndex = 26
        Me.Label15.Text = "Total + Abertura"
        '
        'lbl_valor_fiado
        '
        Me.lbl_valor_fiado.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_fiado.ForeColor = System.Drawing.Color.Green
        Me.lbl_valor_fiado.Location = New System.Drawing.Point(195, 218)
        Me.lbl_valor_fiado.Name = "lbl_valor_fiado"
        Me.lbl_valor_fiado.Size = New System.Drawing.Size(100, 23)
        Me.lbl_valor_fiado.TabIndex = 18
        Me.lbl_valor_fiado.Text = "Label8"
        Me.lbl_valor_fiado.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(32, 218)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 17)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Fiado"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.lblQuantidadeRecebimento)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.lbl_valor_entregas)
        Me.Panel2.Controls.Add(Me.lbl_valor_outras_entradas)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.lbl_valor_descontos_concedidos)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Location = New System.Drawing.Point(361, 12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(343, 368)
        Me.Panel2.TabIndex = 27
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.Controls.Add(Me.lbl_valor_aberto_delivery)
        Me.Panel3.Controls.Add(Me.lbl_valor_aberto)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Location = New System.Drawing.Point(38, 213)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(265, 139)
        Me.Panel3.TabIndex = 30
        '
        'lbl_valor_aberto_delivery
        '
        Me.lbl_valor_aberto_delivery.AutoSize = True
        Me.lbl_valor_aberto_delivery.Font = New System.Drawing.Font("Arial Rounded MT Bold", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_aberto_delivery.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_valor_aberto_delivery.Location = New System.Drawing.Point(155, 105)
        Me.lbl_valor_aberto_delivery.Name = "lbl_valor_aberto_delivery"
        Me.lbl_valor_aberto_delivery.Size = New System.Drawing.Size(53, 24)
        Me.lbl_valor_aberto_delivery.TabIndex = 43
        Me.lbl_valor_aberto_delivery.Text = "0,00"
        '
        'lbl_valor_aberto
        '
        Me.lbl_valor_aberto.AutoSize = True
        Me.lbl_valor_aberto.Font = New System.Drawing.Font("Arial Rounded MT Bold", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_aberto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_valor_aberto.Location = New System.Drawing.Point(155, 58)
        Me.lbl_valor_aberto.Name = "lbl_valor_aberto"
        Me.lbl_valor_aberto.Size = New System.Drawing.Size(53, 24)
        Me.lbl_valor_aberto.TabIndex = 42
        Me.lbl_valor_aberto.Text = "0,00"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial Rounded MT Bold", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(30, 9)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(217, 120)
        Me.Label24.TabIndex = 44
        Me.Label24.Text = "Valores em ABERTO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "         MESA" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "DELIVERY"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(31, 68)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 17)
        Me.Label16.TabIndex = 29
        Me.Label16.Text = "Serviços"
        '
        'lblQuantidadeRecebimento
        '
        Me.lblQuantidadeRecebimento.AutoSize = True
        Me.lblQuantidadeRecebimento.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuantidadeRecebimento.ForeColor = System.Drawing.Color.Green
        Me.lblQuantidadeRecebimento.Location = New System.Drawing.Point(238, 188)
        Me.lblQuantidadeRecebimento.Name = "lblQuantidadeRecebimento"
        Me.lblQuantidadeRecebimento.Size = New System.Drawing.Size(66, 17)
        Me.lblQuantidadeRecebimento.TabIndex = 28
        Me.lblQuantidadeRecebimento.Text = "Label14"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(33, 188)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(192, 17)
        Me.Label13.TabIndex = 27
        Me.Label13.Text = "Quantidade Recebimento"
        '
        'lbl_valor_entregas
        '
        Me.lbl_valor_entregas.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_entregas.ForeColor = System.Drawing.Color.Green
        Me.lbl_valor_entregas.Location = New System.Drawing.Point(202, 128)
        Me.lbl_valor_entregas.Name = "lbl_valor_entregas"
        Me.lbl_valor_entregas.Size = New System.Drawing.Size(100, 23)
        Me.lbl_valor_entregas.TabIndex = 24
        Me.lbl_valor_entregas.Text = "Label8"
        Me.lbl_valor_entregas.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_valor_outras_entradas
        '
        Me.lbl_valor_outras_entradas.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_outras_entradas.ForeColor = System.Drawing.Color.Green
        Me.lbl_valor_outras_entradas.Location = New System.Drawing.Point(202, 98)
        Me.lbl_valor_outras_entradas.Name = "lbl_valor_outras_entradas"
        Me.lbl_valor_outras_entradas.Size = New System.Drawing.Size(100, 23)
        Me.lbl_valor_outras_entradas.TabIndex = 23
        Me.lbl_valor_outras_entradas.Text = "Label8"
        Me.lbl_valor_outras_entradas.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(33, 128)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(150, 17)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Taxa de entrega R$"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(32, 98)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(149, 17)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "Taxa de Serviço R$"
        '
        'lbl_valor_descontos_concedidos
        '
        Me.lbl_valor_descontos_concedidos.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_valor_descontos_concedidos.ForeColor = System.Drawing.Color.Green
        Me.lbl_valor_descontos_concedidos.Location = New System.Drawing.Point(217, 8)
        Me.lbl_valor_descontos_concedidos.Name = "lbl_valor_descontos_concedidos"
        Me.lbl_valor_descontos_concedidos.Size = New System.Drawing.Size(85, 23)
        Me.lbl_valor_descontos_concedidos.TabIndex = 20
        Me.lbl_valor_descontos_concedidos.Text = "Label8"
        Me.lbl_valor_descontos_concedidos.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial Rounded MT Bold", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(32, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(175, 17)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "Descontos Concedidos"
        '
        'lbl_mensagem
        '
        Me.lbl_mensagem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_mensagem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_mensagem.Location = New System.Drawing.Point(12, 383)
        Me.lbl_mensagem.Name = "lbl_mensagem"
        Me.lbl_mensagem.Size = New System.Drawing.Size(367, 50)
        Me.lbl_mensagem.TabIndex = 28
        Me.lbl_mensagem.Text = "Mensagem"
        '
        'frm_pesq_conferir_caixa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(718, 454)
        Me.Controls.Add(Me.lbl_mensagem)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.bt_sair)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_pesq_conferir_caixa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pesquisa de Caixa"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents bt_sair As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Total As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents lbl_valor_dinheiro As Label
    Friend WithEvents lbl_valor_cheque As Label
    Friend WithEvents lbl_valor_cartao_debito As Label
    Friend WithEvents lbl_valor_cartao_credito As Label
    Friend WithEvents lbl_valor_ticket As Label
    Friend WithEvents lbl_valor_entrada As Label
    Friend WithEvents lbl_valor_sangria As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents lbl_valor_total As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents lbl_valor_fiado As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents lbl_valor_entregas As Label
    Friend WithEvents lbl_valor_outras_entradas As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents lbl_valor_descontos_concedidos As Label
    Friend WithEvents lbl_mensagem As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents lbl_valor_abertura As Label
    Friend WithEvents lblQuantidadeRecebimento As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents lbl_valor_aberto As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents lbl_valor_aberto_delivery As Label
    Friend WithEvents lbl_total_mais_abertura As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents lbl_valor_app_delivery As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label16 As Label
End Class
