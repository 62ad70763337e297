Partial Class frm_cad_empresa
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()

        Me.Label24.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(148, 74)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(90, 15)
        Me.Label24.TabIndex = 41
        Me.Label24.Text = "Abre Comanda"
        '
        'cmb_abre_comanda
        '
        Me.cmb_abre_comanda.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_abre_comanda.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_abre_comanda.FormattingEnabled = True
        Me.cmb_abre_comanda.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_abre_comanda.Location = New System.Drawing.Point(242, 70)
        Me.cmb_abre_comanda.Name = "cmb_abre_comanda"
        Me.cmb_abre_comanda.Size = New System.Drawing.Size(77, 23)
        Me.cmb_abre_comanda.TabIndex = 34
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(154, 15)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(84, 15)
        Me.Label25.TabIndex = 43
        Me.Label25.Text = "Solicitar Mesa"
        '
        'cmb_solicitar_mesa
        '
        Me.cmb_solicitar_mesa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_solicitar_mesa.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_solicitar_mesa.FormattingEnabled = True
        Me.cmb_solicitar_mesa.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_solicitar_mesa.Location = New System.Drawing.Point(242, 11)
        Me.cmb_solicitar_mesa.Name = "cmb_solicitar_mesa"
        Me.cmb_solicitar_mesa.Size = New System.Drawing.Size(77, 23)
        Me.cmb_solicitar_mesa.TabIndex = 31
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(98, 106)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(140, 15)
        Me.Label26.TabIndex = 45
        Me.Label26.Text = "Imprimir F.P. Via cliente?"
        '
        'cmb_imprimir_fp_via_cliente
        '
        Me.cmb_imprimir_fp_via_cliente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_imprimir_fp_via_cliente.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_imprimir_fp_via_cliente.FormattingEnabled = True
        Me.cmb_imprimir_fp_via_cliente.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_imprimir_fp_via_cliente.Location = New System.Drawing.Point(242, 102)
        Me.cmb_imprimir_fp_via_cliente.Name = "cmb_imprimir_fp_via_cliente"
        Me.cmb_imprimir_fp_via_cliente.Size = New System.Drawing.Size(77, 23)
        Me.cmb_imprimir_fp_via_cliente.TabIndex = 36
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(67, 353)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(78, 15)
        Me.Label27.TabIndex = 47
        Me.Label27.Text = "Próx. Cupom"
        '
        'txt_prox_cupom
        '
        Me.txt_prox_cupom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_prox_cupom.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_prox_cupom.Location = New System.Drawing.Point(148, 350)
        Me.txt_prox_cupom.Name = "txt_prox_cupom"
        Me.txt_prox_cupom.Size = New System.Drawing.Size(83, 21)
        Me.txt_prox_cupom.TabIndex = 23
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(66, 51)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(162, 15)
        Me.Label28.TabIndex = 48
        Me.Label28.Text = "Zera automatico numeração"
        '
        'cmb_zera_entrega_automatico
        '
        Me.cmb_zera_entrega_automatico.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_zera_entrega_automatico.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_zera_entrega_automatico.FormattingEnabled = True
        Me.cmb_zera_entrega_automatico.Location = New System.Drawing.Point(231, 47)
        Me.cmb_zera_entrega_automatico.Name = "cmb_zera_entrega_automatico"
        Me.cmb_zera_entrega_automatico.Size = New System.Drawing.Size(73, 23)
        Me.cmb_zera_entrega_automatico.TabIndex = 50
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.cmb_mostra_fiado)
        Me.GroupBox1.Controls.Add(Me.cmb_mostra_entrada)
        Me.GroupBox1.Controls.Add(Me.cmb_mostra_sangria)
        Me.GroupBox1.Controls.Add(Me.cmb_mostra_ticket)
        Me.GroupBox1.Controls.Add(Me.cmb_mostra_cartao_credito)
        Me.GroupBox1.Controls.Add(Me.cmb_mostra_cartao_debito)
        Me.GroupBox1.Controls.Add(Me.cmb_mostra_cheque)
        Me.GroupBox1.Controls.Add(Me.cmb_mostra_dinheiro)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.Label35)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.SteelBlue
        Me.GroupBox1.Location = New System.Drawing.Point(324, 103)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(474, 122)
        Me.GroupBox1.TabIndex = 87
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Imprimir no resumo"
        '
        'cmb_mostra_fiado
        '
        Me.cmb_mostra_fiado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_mostra_fiado.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_mostra_fiado.FormattingEnabled = True
        Me.cmb_mostra_fiado.Items.AddRange(New Object() {"Sim", "Nao"})
        Me.cmb_mostra_fiado.Location = New System.Drawing.Point(385, 59)
        Me.cmb_mostra_fiado.Name = "cmb_mostra_fiado"
        Me.cmb_mostra_fiado.Size = New System.Drawing.Size(64, 23)
        Me.cmb_mostra_fiado.TabIndex = 95
        '
        'cmb_mostra_entrada
        '
        Me.cmb_mostra_entrada.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_mostra_entrada.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_mostra_entrada.FormattingEnabled = True
        Me.cmb_mostra_entrada.Items.AddRange(New Object() {"Sim", "Nao"})
        Me.cmb_mostra_entrada.Location = New System.Drawing.Point(241, 55)
        Me.cmb_mostra_entrada.Name = "cmb_mostra_entrada"
        Me.cmb_mostra_entrada.Size = New System.Drawing.Size(64, 23)
        Me.cmb_mostra_entrada.TabIndex = 93
        '
        'cmb_mostra_sangria
        '
        Me.cmb_mostra_sangria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_mostra_sangria.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_mostra_sangria.FormattingEnabled = True
        Me.cmb_mostra_sangria.Items.AddRange(New Object() {"Sim", "Nao"})
        Me.cmb_mostra_sangria.Location = New System.Drawing.Point(385, 22)
        Me.cmb_mostra_sangria.Name = "cmb_mostra_sangria"
        Me.cmb_mostra_sangria.Size = New System.Drawing.Size(64, 23)
        Me.cmb_mostra_sangria.TabIndex = 94
        '
        'cmb_mostra_ticket
        '
        Me.cmb_mostra_ticket.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_mostra_ticket.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_mostra_ticket.FormattingEnabled = True
        Me.cmb_mostra_ticket.Items.AddRange(New Object() {"Sim", "Nao"})
        Me.cmb_mostra_ticket.Location = New System.Drawing.Point(241, 23)
        Me.cmb_mostra_ticket.Name = "cmb_mostra_ticket"
        Me.cmb_mostra_ticket.Size = New System.Drawing.Size(64, 23)
        Me.cmb_mostra_ticket.TabIndex = 92
        '
        'cmb_mostra_cartao_credito
        '
        Me.cmb_mostra_cartao_credito.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_mostra_cartao_credito.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_mostra_cartao_credito.FormattingEnabled = True
        Me.cmb_mostra_cartao_credito.Items.AddRange(New Object() {"Sim", "Nao"})
        Me.cmb_mostra_cartao_credito.Location = New System.Drawing.Point(241, 86)
        Me.cmb_mostra_cartao_credito.Name = "cmb_mostra_cartao_credito"
        Me.cmb_mostra_cartao_credito.Size = New System.Drawing.Size(64, 23)
        Me.cmb_mostra_cartao_credito.TabIndex = 91
        '
        'cmb_mostra_cartao_debito
        '
        Me.cmb_mostra_cartao_debito.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_mostra_cartao_debito.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_mostra_cartao_debito.FormattingEnabled = True
        Me.cmb_mostra_cartao_debito.Items.AddRange(New Object() {"Sim", "Nao"})
        Me.cmb_mostra_cartao_debito.Location = New System.Drawing.Point(87, 86)
        Me.cmb_mostra_cartao_debito.Name = "cmb_mostra_cartao_debito"
        Me.cmb_mostra_cartao_debito.Size = New System.Drawing.Size(64, 23)
        Me.cmb_mostra_cartao_debito.TabIndex = 90
        '
        'cmb_mostra_cheque
        '
        Me.cmb_mostra_cheque.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_mostra_cheque.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_mostra_cheque.FormattingEnabled = True
        Me.cmb_mostra_cheque.Items.AddRange(New Object() {"Sim", "Nao"})
        Me.cmb_mostra_cheque.Location = New System.Drawing.Point(87, 55)
        Me.cmb_mostra_cheque.Name = "cmb_mostra_cheque"
        Me.cmb_mostra_cheque.Size = New System.Drawing.Size(64, 23)
        Me.cmb_mostra_cheque.TabIndex = 89
        '
        'cmb_mostra_dinheiro
        '
        Me.cmb_mostra_dinheiro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_mostra_dinheiro.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_mostra_dinheiro.FormattingEnabled = True
        Me.cmb_mostra_dinheiro.Items.AddRange(New Object() {"Sim", "Nao"})
        Me.cmb_mostra_dinheiro.Location = New System.Drawing.Point(87, 23)
        Me.cmb_mostra_dinheiro.Name = "cmb_mostra_dinheiro"
        Me.cmb_mostra_dinheiro.Size = New System.Drawing.Size(64, 23)
        Me.cmb_mostra_dinheiro.TabIndex = 88
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(344, 62)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(38, 15)
        Me.Label36.TabIndex = 7
        Me.Label36.Text = "Fiado"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label35.Location = New System.Drawing.Point(187, 59)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(50, 15)
        Me.Label35.TabIndex = 6
        Me.Label35.Text = "Entrada"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(332, 26)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(50, 15)
        Me.Label34.TabIndex = 5
        Me.Label34.Text = "Sangria"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(199, 26)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(39, 15)
        Me.Label33.TabIndex = 4
        Me.Label33.Text = "Ticket"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(163, 90)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(74, 15)
        Me.Label32.TabIndex = 3
        Me.Label32.Text = "Cartão Créd"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(14, 90)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(70, 15)
        Me.Label31.TabIndex = 2
        Me.Label31.Text = "Cartão Déb"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(33, 59)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(51, 15)
        Me.Label30.TabIndex = 1
        Me.Label30.Text = "Cheque"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(30, 26)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(54, 15)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "Dinheiro"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label37.Location = New System.Drawing.Point(96, 13)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(122, 15)
        Me.Label37.TabIndex = 50
        Me.Label37.Text = "Conta resumida CX?"
        '
        'cmb_conta_resumida
        '
        Me.cmb_conta_resumida.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_conta_resumida.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_conta_resumida.FormattingEnabled = True
        Me.cmb_conta_resumida.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_conta_resumida.Location = New System.Drawing.Point(222, 10)
        Me.cmb_conta_resumida.Name = "cmb_conta_resumida"
        Me.cmb_conta_resumida.Size = New System.Drawing.Size(85, 23)
        Me.cmb_conta_resumida.TabIndex = 68
        '
        'cmb_unificar_comanda_cozinha
        '
        Me.cmb_unificar_comanda_cozinha.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_unificar_comanda_cozinha.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_unificar_comanda_cozinha.ForeColor = System.Drawing.Color.Red
        Me.cmb_unificar_comanda_cozinha.FormattingEnabled = True
        Me.cmb_unificar_comanda_cozinha.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_unificar_comanda_cozinha.Location = New System.Drawing.Point(731, 511)
        Me.cmb_unificar_comanda_cozinha.Name = "cmb_unificar_comanda_cozinha"
        Me.cmb_unificar_comanda_cozinha.Size = New System.Drawing.Size(77, 23)
        Me.cmb_unificar_comanda_cozinha.TabIndex = 32
        Me.cmb_unificar_comanda_cozinha.Visible = False
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label39.Location = New System.Drawing.Point(103, 111)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(124, 15)
        Me.Label39.TabIndex = 54
        Me.Label39.Text = "Controlar entrega por"
        '
        'cmb_control_entrega
        '
        Me.cmb_control_entrega.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_control_entrega.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_control_entrega.FormattingEnabled = True
        Me.cmb_control_entrega.Items.AddRange(New Object() {"Geral", "Data"})
        Me.cmb_control_entrega.Location = New System.Drawing.Point(232, 106)
        Me.cmb_control_entrega.Name = "cmb_control_entrega"
        Me.cmb_control_entrega.Size = New System.Drawing.Size(134, 23)
        Me.cmb_control_entrega.TabIndex = 52
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Red
        Me.Label40.Location = New System.Drawing.Point(605, 515)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(125, 15)
        Me.Label40.TabIndex = 56
        Me.Label40.Text = "Comanda resumida?"
        Me.Label40.Visible = False
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label41.Location = New System.Drawing.Point(97, 81)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(130, 15)
        Me.Label41.TabIndex = 58
        Me.Label41.Text = "Qtde.Entrega por Hora"
        '
        'txt_quant_ent_hora
        '
        Me.txt_quant_ent_hora.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_quant_ent_hora.Location = New System.Drawing.Point(231, 78)
        Me.txt_quant_ent_hora.Name = "txt_quant_ent_hora"
        Me.txt_quant_ent_hora.Size = New System.Drawing.Size(73, 21)
        Me.txt_quant_ent_hora.TabIndex = 51
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label42.Location = New System.Drawing.Point(37, 169)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(190, 15)
        Me.Label42.TabIndex = 59
        Me.Label42.Text = "Baixar Delivery No Recebimento?"
        '
        'cmb_baixa_delivery
        '
        Me.cmb_baixa_delivery.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_baixa_delivery.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_baixa_delivery.FormattingEnabled = True
        Me.cmb_baixa_delivery.Items.AddRange(New Object() {"Sim", "Nao"})
        Me.cmb_baixa_delivery.Location = New System.Drawing.Point(231, 165)
        Me.cmb_baixa_delivery.Name = "cmb_baixa_delivery"
        Me.cmb_baixa_delivery.Size = New System.Drawing.Size(65, 23)
        Me.cmb_baixa_delivery.TabIndex = 54
        '
        'bt_salvar
        '
        Me.bt_salvar.BackColor = System.Drawing.Color.White
        Me.bt_salvar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_salvar.FlatAppearance.BorderSize = 0
        Me.bt_salvar.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_salvar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_salvar.Image = Global.MidaLin.My.Resources.Resources.nbtsalvar
        Me.bt_salvar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_salvar.Location = New System.Drawing.Point(10, 14)
        Me.bt_salvar.Name = "bt_salvar"
        Me.bt_salvar.Size = New System.Drawing.Size(138, 50)
        Me.bt_salvar.TabIndex = 38
        Me.bt_salvar.Text = "Salvar [F2]"
        Me.bt_salvar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_salvar.UseVisualStyleBackColor = False
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.White
        Me.bt_sair.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_sair.FlatAppearance.BorderSize = 0
        Me.bt_sair.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.bt_sair.Image = Global.MidaLin.My.Resources.Resources.nbtsair
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(10, 69)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(138, 50)
        Me.bt_sair.TabIndex = 42
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmb_alterar_taxa_entrega)
        Me.GroupBox2.Controls.Add(Me.Label72)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.cmb_controle_entrega)
        Me.GroupBox2.Controls.Add(Me.cmb_baixa_delivery)
        Me.GroupBox2.Controls.Add(Me.Label39)
        Me.GroupBox2.Controls.Add(Me.Label42)
        Me.GroupBox2.Controls.Add(Me.cmb_control_entrega)
        Me.GroupBox2.Controls.Add(Me.txt_quant_ent_hora)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.Label41)
        Me.GroupBox2.Controls.Add(Me.txt_prox_entrega)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.cmb_zera_entrega_automatico)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.SteelBlue
        Me.GroupBox2.Location = New System.Drawing.Point(428, 5)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(380, 228)
        Me.GroupBox2.TabIndex = 48
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Controle das Entregas"
        '
        'cmb_alterar_taxa_entrega
        '
        Me.cmb_alterar_taxa_entrega.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_alterar_taxa_entrega.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_alterar_taxa_entrega.FormattingEnabled = True
        Me.cmb_alterar_taxa_entrega.Items.AddRange(New Object() {"Sim", "Nao"})
        Me.cmb_alterar_taxa_entrega.Location = New System.Drawing.Point(231, 195)
        Me.cmb_alterar_taxa_entrega.Name = "cmb_alterar_taxa_entrega"
        Me.cmb_alterar_taxa_entrega.Size = New System.Drawing.Size(65, 23)
        Me.cmb_alterar_taxa_entrega.TabIndex = 55
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label72.Location = New System.Drawing.Point(48, 199)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(180, 15)
        Me.Label72.TabIndex = 61
        Me.Label72.Text = "Alterar taxa de entrega no PDV?"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txt_prox_senha)
        Me.GroupBox3.Controls.Add(Me.Label44)
        Me.GroupBox3.Controls.Add(Me.cmb_usa_senha)
        Me.GroupBox3.Controls.Add(Me.Label43)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.SteelBlue
        Me.GroupBox3.Location = New System.Drawing.Point(428, 296)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(380, 53)
        Me.GroupBox3.TabIndex = 59
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Senha"
        '
        'txt_prox_senha
        '
        Me.txt_prox_senha.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_prox_senha.Location = New System.Drawing.Point(287, 17)
        Me.txt_prox_senha.Name = "txt_prox_senha"
        Me.txt_prox_senha.Size = New System.Drawing.Size(80, 21)
        Me.txt_prox_senha.TabIndex = 61
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label44.Location = New System.Drawing.Point(214, 20)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(70, 15)
        Me.Label44.TabIndex = 2
        Me.Label44.Text = "Prox.Senha"
        '
        'cmb_usa_senha
        '
        Me.cmb_usa_senha.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_usa_senha.FormattingEnabled = True
        Me.cmb_usa_senha.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_usa_senha.Location = New System.Drawing.Point(96, 17)
        Me.cmb_usa_senha.Name = "cmb_usa_senha"
        Me.cmb_usa_senha.Size = New System.Drawing.Size(101, 23)
        Me.cmb_usa_senha.TabIndex = 60
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label43.Location = New System.Drawing.Point(17, 21)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(76, 15)
        Me.Label43.TabIndex = 0
        Me.Label43.Text = "Usa Senha?"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        Me.TabControl1.Controls.Add(Me.TabPage11)
        Me.TabControl1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(15, 7)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(827, 606)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label153)
        Me.TabPage1.Controls.Add(Me.txt_mesa_isenta)
        Me.TabPage1.Controls.Add(Me.lbl_observacao_leitura_contrato)
        Me.TabPage1.Controls.Add(Me.txt_taxa_cartao)
        Me.TabPage1.Controls.Add(Me.Label146)
        Me.TabPage1.Controls.Add(Me.Label147)
        Me.TabPage1.Controls.Add(Me.txt_aliquota_imposto)
        Me.TabPage1.Controls.Add(Me.Label134)
        Me.TabPage1.Controls.Add(Me.cmb_usa_welriza)
        Me.TabPage1.Controls.Add(Me.cmb_alterar_taxa_servico)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.Label64)
        Me.TabPage1.Controls.Add(Me.txt_percentual_garcom)
        Me.TabPage1.Controls.Add(Me.txt_welriza_habilitado)
        Me.TabPage1.Controls.Add(Me.Label129)
        Me.TabPage1.Controls.Add(Me.Label130)
        Me.TabPage1.Controls.Add(Me.txt_codigo_cliente_1)
        Me.TabPage1.Controls.Add(Me.Label122)
        Me.TabPage1.Controls.Add(Me.txt_senha_email)
        Me.TabPage1.Controls.Add(Me.Label120)
        Me.TabPage1.Controls.Add(Me.txt_porta_email)
        Me.TabPage1.Controls.Add(Me.Button6)
        Me.TabPage1.Controls.Add(Me.lbl_codigo_municipio)
        Me.TabPage1.Controls.Add(Me.lbl_codigo_uf)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.txt_id_empresa)
        Me.TabPage1.Controls.Add(Me.txt_razao_social)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.txt_nome_fantasia)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.txt_endereco)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.txt_numero_predio)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.txt_bairro)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.cmb_uf)
        Me.TabPage1.Controls.Add(Me.txt_prox_cupom)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label27)
        Me.TabPage1.Controls.Add(Me.cmb_cidade)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.txt_cep)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.txt_telefone_1)
        Me.TabPage1.Controls.Add(Me.txt_telefone_2)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.txt_prox_ct_rec)
        Me.TabPage1.Controls.Add(Me.txt_disk_entrega)
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.txt_cnpj)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.txt_prox_caixa)
        Me.TabPage1.Controls.Add(Me.txt_ie)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.txt_prox_comanda)
        Me.TabPage1.Controls.Add(Me.txt_email)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.txt_site)
        Me.TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(819, 578)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Dados da Empresa"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label153.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label153.Location = New System.Drawing.Point(496, 474)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(135, 15)
        Me.Label153.TabIndex = 93
        Me.Label153.Text = "Isentar mesa/comanda"
        '
        'txt_mesa_isenta
        '
        Me.txt_mesa_isenta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_mesa_isenta.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_mesa_isenta.Location = New System.Drawing.Point(633, 471)
        Me.txt_mesa_isenta.Name = "txt_mesa_isenta"
        Me.txt_mesa_isenta.Size = New System.Drawing.Size(85, 21)
        Me.txt_mesa_isenta.TabIndex = 92
        '
        'lbl_observacao_leitura_contrato
        '
        Me.lbl_observacao_leitura_contrato.AutoSize = True
        Me.lbl_observacao_leitura_contrato.ForeColor = System.Drawing.Color.Green
        Me.lbl_observacao_leitura_contrato.Location = New System.Drawing.Point(27, 544)
        Me.lbl_observacao_leitura_contrato.Name = "lbl_observacao_leitura_contrato"
        Me.lbl_observacao_leitura_contrato.Size = New System.Drawing.Size(0, 15)
        Me.lbl_observacao_leitura_contrato.TabIndex = 91
        '
        'txt_taxa_cartao
        '
        Me.txt_taxa_cartao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_taxa_cartao.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_taxa_cartao.Location = New System.Drawing.Point(392, 503)
        Me.txt_taxa_cartao.Name = "txt_taxa_cartao"
        Me.txt_taxa_cartao.Size = New System.Drawing.Size(84, 21)
        Me.txt_taxa_cartao.TabIndex = 30
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label146.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label146.Location = New System.Drawing.Point(24, 504)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(121, 15)
        Me.Label146.TabIndex = 87
        Me.Label146.Text = "Alíquota Imposto (%)"
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label147.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label147.Location = New System.Drawing.Point(298, 505)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(91, 15)
        Me.Label147.TabIndex = 90
        Me.Label147.Text = "Taxa cartão (%)"
        '
        'txt_aliquota_imposto
        '
        Me.txt_aliquota_imposto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_aliquota_imposto.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_aliquota_imposto.Location = New System.Drawing.Point(146, 501)
        Me.txt_aliquota_imposto.Name = "txt_aliquota_imposto"
        Me.txt_aliquota_imposto.Size = New System.Drawing.Size(85, 21)
        Me.txt_aliquota_imposto.TabIndex = 29
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label134.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label134.Location = New System.Drawing.Point(57, 443)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(87, 15)
        Me.Label134.TabIndex = 86
        Me.Label134.Text = "Usa o Evrevo?"
        '
        'cmb_alterar_taxa_servico
        '
        Me.cmb_alterar_taxa_servico.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_alterar_taxa_servico.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_alterar_taxa_servico.FormattingEnabled = True
        Me.cmb_alterar_taxa_servico.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_alterar_taxa_servico.Location = New System.Drawing.Point(392, 471)
        Me.cmb_alterar_taxa_servico.Name = "cmb_alterar_taxa_servico"
        Me.cmb_alterar_taxa_servico.Size = New System.Drawing.Size(84, 23)
        Me.cmb_alterar_taxa_servico.TabIndex = 28
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(29, 474)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(113, 15)
        Me.Label18.TabIndex = 81
        Me.Label18.Text = "Taxa de serviço (%)"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label64.Location = New System.Drawing.Point(251, 475)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(137, 15)
        Me.Label64.TabIndex = 84
        Me.Label64.Text = "Alterar Taxa de Serviço?"
        '
        'txt_percentual_garcom
        '
        Me.txt_percentual_garcom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_percentual_garcom.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_percentual_garcom.Location = New System.Drawing.Point(146, 471)
        Me.txt_percentual_garcom.Name = "txt_percentual_garcom"
        Me.txt_percentual_garcom.Size = New System.Drawing.Size(85, 21)
        Me.txt_percentual_garcom.TabIndex = 27
        '
        'txt_welriza_habilitado
        '
        Me.txt_welriza_habilitado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_welriza_habilitado.Enabled = False
        Me.txt_welriza_habilitado.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_welriza_habilitado.Location = New System.Drawing.Point(148, 409)
        Me.txt_welriza_habilitado.Name = "txt_welriza_habilitado"
        Me.txt_welriza_habilitado.Size = New System.Drawing.Size(83, 21)
        Me.txt_welriza_habilitado.TabIndex = 25
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Enabled = False
        Me.Label129.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label129.Location = New System.Drawing.Point(30, 412)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(115, 15)
        Me.Label129.TabIndex = 66
        Me.Label129.Text = "Welriza habilitado?"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label130.Location = New System.Drawing.Point(412, 9)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(106, 15)
        Me.Label130.TabIndex = 64
        Me.Label130.Text = "Código do Cliente"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label122.Location = New System.Drawing.Point(631, 235)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(43, 15)
        Me.Label122.TabIndex = 58
        Me.Label122.Text = "Senha"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label120.Location = New System.Drawing.Point(504, 236)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(36, 15)
        Me.Label120.TabIndex = 56
        Me.Label120.Text = "Porta"
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.ForeColor = System.Drawing.Color.White
        Me.Button6.Location = New System.Drawing.Point(310, 3)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(94, 27)
        Me.Button6.TabIndex = 2
        Me.Button6.Text = "Pesquisar"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button6.UseVisualStyleBackColor = False
        '
        'lbl_codigo_municipio
        '
        Me.lbl_codigo_municipio.AutoSize = True
        Me.lbl_codigo_municipio.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_codigo_municipio.Location = New System.Drawing.Point(565, 146)
        Me.lbl_codigo_municipio.Name = "lbl_codigo_municipio"
        Me.lbl_codigo_municipio.Size = New System.Drawing.Size(0, 15)
        Me.lbl_codigo_municipio.TabIndex = 53
        '
        'lbl_codigo_uf
        '
        Me.lbl_codigo_uf.AutoSize = True
        Me.lbl_codigo_uf.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_codigo_uf.Location = New System.Drawing.Point(215, 150)
        Me.lbl_codigo_uf.Name = "lbl_codigo_uf"
        Me.lbl_codigo_uf.Size = New System.Drawing.Size(21, 15)
        Me.lbl_codigo_uf.TabIndex = 50
        Me.lbl_codigo_uf.Text = "99"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.cmb_controlar_tempo_de_preparo)
        Me.TabPage2.Controls.Add(Me.Label154)
        Me.TabPage2.Controls.Add(Me.cmb_indexar_cliente_comanda)
        Me.TabPage2.Controls.Add(Me.Label143)
        Me.TabPage2.Controls.Add(Me.cmb_avisar_estoque_minimo)
        Me.TabPage2.Controls.Add(Me.Label142)
        Me.TabPage2.Controls.Add(Me.cmb_imprimir_comanda_delivery)
        Me.TabPage2.Controls.Add(Me.Label141)
        Me.TabPage2.Controls.Add(Me.cmb_numeracao_sequencial)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.cmb_imp_mov_estoque)
        Me.TabPage2.Controls.Add(Me.Label124)
        Me.TabPage2.Controls.Add(Me.Label118)
        Me.TabPage2.Controls.Add(Me.txt_valor_adicional_flacao)
        Me.TabPage2.Controls.Add(Me.cmb_solicita_senha_cancelamento_item)
        Me.TabPage2.Controls.Add(Me.Label103)
        Me.TabPage2.Controls.Add(Me.cmb_alterar_valor_unitario_pdv)
        Me.TabPage2.Controls.Add(Me.Label96)
        Me.TabPage2.Controls.Add(Me.Label94)
        Me.TabPage2.Controls.Add(Me.cmb_separar_fornecedor)
        Me.TabPage2.Controls.Add(Me.Label73)
        Me.TabPage2.Controls.Add(Me.cmd_cad_cliente_comanda)
        Me.TabPage2.Controls.Add(Me.Label67)
        Me.TabPage2.Controls.Add(Me.txt_taxa_app_delivery)
        Me.TabPage2.Controls.Add(Me.cmb_comanda_diaria)
        Me.TabPage2.Controls.Add(Me.Label62)
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.cmb_garcom_fixo)
        Me.TabPage2.Controls.Add(Me.Label47)
        Me.TabPage2.Controls.Add(Me.cmb_imprimir_cancelamento_produto)
        Me.TabPage2.Controls.Add(Me.Label45)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.Label21)
        Me.TabPage2.Controls.Add(Me.cmb_abre_comanda)
        Me.TabPage2.Controls.Add(Me.txt_qtde_vias_impressao_delivery)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Controls.Add(Me.Label40)
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Controls.Add(Me.cmb_unificar_comanda_cozinha)
        Me.TabPage2.Controls.Add(Me.cmb_solicitar_mesa)
        Me.TabPage2.Controls.Add(Me.Label26)
        Me.TabPage2.Controls.Add(Me.cmb_imprimir_fp_via_cliente)
        Me.TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(819, 578)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Configuração Geral"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'cmb_controlar_tempo_de_preparo
        '
        Me.cmb_controlar_tempo_de_preparo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_controlar_tempo_de_preparo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_controlar_tempo_de_preparo.FormattingEnabled = True
        Me.cmb_controlar_tempo_de_preparo.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_controlar_tempo_de_preparo.Location = New System.Drawing.Point(242, 416)
        Me.cmb_controlar_tempo_de_preparo.Name = "cmb_controlar_tempo_de_preparo"
        Me.cmb_controlar_tempo_de_preparo.Size = New System.Drawing.Size(77, 23)
        Me.cmb_controlar_tempo_de_preparo.TabIndex = 121
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label154.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label154.Location = New System.Drawing.Point(73, 420)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(166, 15)
        Me.Label154.TabIndex = 122
        Me.Label154.Text = "Controlar tempo de preparo?"
        '
        'cmb_indexar_cliente_comanda
        '
        Me.cmb_indexar_cliente_comanda.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_indexar_cliente_comanda.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_indexar_cliente_comanda.FormattingEnabled = True
        Me.cmb_indexar_cliente_comanda.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_indexar_cliente_comanda.Location = New System.Drawing.Point(731, 481)
        Me.cmb_indexar_cliente_comanda.Name = "cmb_indexar_cliente_comanda"
        Me.cmb_indexar_cliente_comanda.Size = New System.Drawing.Size(77, 23)
        Me.cmb_indexar_cliente_comanda.TabIndex = 67
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label143.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label143.Location = New System.Drawing.Point(566, 485)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(164, 15)
        Me.Label143.TabIndex = 118
        Me.Label143.Text = "Indexar Cliente a Comanda?"
        '
        'cmb_avisar_estoque_minimo
        '
        Me.cmb_avisar_estoque_minimo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_avisar_estoque_minimo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_avisar_estoque_minimo.FormattingEnabled = True
        Me.cmb_avisar_estoque_minimo.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_avisar_estoque_minimo.Location = New System.Drawing.Point(241, 384)
        Me.cmb_avisar_estoque_minimo.Name = "cmb_avisar_estoque_minimo"
        Me.cmb_avisar_estoque_minimo.Size = New System.Drawing.Size(77, 23)
        Me.cmb_avisar_estoque_minimo.TabIndex = 47
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label142.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label142.Location = New System.Drawing.Point(16, 388)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(222, 15)
        Me.Label142.TabIndex = 116
        Me.Label142.Text = "Avisar quando atingir estoque minimo?"
        '
        'cmb_imprimir_comanda_delivery
        '
        Me.cmb_imprimir_comanda_delivery.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_imprimir_comanda_delivery.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_imprimir_comanda_delivery.FormattingEnabled = True
        Me.cmb_imprimir_comanda_delivery.Items.AddRange(New Object() {"Sim", "Nao"})
        Me.cmb_imprimir_comanda_delivery.Location = New System.Drawing.Point(731, 359)
        Me.cmb_imprimir_comanda_delivery.Name = "cmb_imprimir_comanda_delivery"
        Me.cmb_imprimir_comanda_delivery.Size = New System.Drawing.Size(77, 23)
        Me.cmb_imprimir_comanda_delivery.TabIndex = 62
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label141.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label141.Location = New System.Drawing.Point(503, 363)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(224, 15)
        Me.Label141.TabIndex = 114
        Me.Label141.Text = "Imprimir comandas/pedido do delivery?" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'cmb_numeracao_sequencial
        '
        Me.cmb_numeracao_sequencial.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_numeracao_sequencial.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_numeracao_sequencial.FormattingEnabled = True
        Me.cmb_numeracao_sequencial.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_numeracao_sequencial.Location = New System.Drawing.Point(731, 450)
        Me.cmb_numeracao_sequencial.Name = "cmb_numeracao_sequencial"
        Me.cmb_numeracao_sequencial.Size = New System.Drawing.Size(77, 23)
        Me.cmb_numeracao_sequencial.TabIndex = 66
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(498, 454)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(229, 15)
        Me.Label17.TabIndex = 112
        Me.Label17.Text = "Utilizar numeração sequencial no caixa?"
        '
        'cmb_imp_mov_estoque
        '
        Me.cmb_imp_mov_estoque.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_imp_mov_estoque.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_imp_mov_estoque.FormattingEnabled = True
        Me.cmb_imp_mov_estoque.Items.AddRange(New Object() {"Sim", "Nao"})
        Me.cmb_imp_mov_estoque.Location = New System.Drawing.Point(732, 419)
        Me.cmb_imp_mov_estoque.Name = "cmb_imp_mov_estoque"
        Me.cmb_imp_mov_estoque.Size = New System.Drawing.Size(77, 23)
        Me.cmb_imp_mov_estoque.TabIndex = 65
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label124.Location = New System.Drawing.Point(520, 423)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(208, 15)
        Me.Label124.TabIndex = 110
        Me.Label124.Text = "Imprimir Movimentação do Estoque?"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label118.Location = New System.Drawing.Point(524, 392)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(204, 15)
        Me.Label118.TabIndex = 108
        Me.Label118.Text = "Taxa extra pizza acima de 2 sabores"
        '
        'txt_valor_adicional_flacao
        '
        Me.txt_valor_adicional_flacao.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_valor_adicional_flacao.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_valor_adicional_flacao.Location = New System.Drawing.Point(732, 389)
        Me.txt_valor_adicional_flacao.Name = "txt_valor_adicional_flacao"
        Me.txt_valor_adicional_flacao.Size = New System.Drawing.Size(77, 21)
        Me.txt_valor_adicional_flacao.TabIndex = 64
        '
        'cmb_solicita_senha_cancelamento_item
        '
        Me.cmb_solicita_senha_cancelamento_item.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_solicita_senha_cancelamento_item.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_solicita_senha_cancelamento_item.FormattingEnabled = True
        Me.cmb_solicita_senha_cancelamento_item.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_solicita_senha_cancelamento_item.Location = New System.Drawing.Point(242, 166)
        Me.cmb_solicita_senha_cancelamento_item.Name = "cmb_solicita_senha_cancelamento_item"
        Me.cmb_solicita_senha_cancelamento_item.Size = New System.Drawing.Size(77, 23)
        Me.cmb_solicita_senha_cancelamento_item.TabIndex = 39
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label103.Location = New System.Drawing.Point(35, 170)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(203, 15)
        Me.Label103.TabIndex = 104
        Me.Label103.Text = "Senha para cancelamento de item?"
        '
        'cmb_alterar_valor_unitario_pdv
        '
        Me.cmb_alterar_valor_unitario_pdv.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_alterar_valor_unitario_pdv.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_alterar_valor_unitario_pdv.FormattingEnabled = True
        Me.cmb_alterar_valor_unitario_pdv.Items.AddRange(New Object() {"Nao", "Sim"})
        Me.cmb_alterar_valor_unitario_pdv.Location = New System.Drawing.Point(242, 290)
        Me.cmb_alterar_valor_unitario_pdv.Name = "cmb_alterar_valor_unitario_pdv"
        Me.cmb_alterar_valor_unitario_pdv.Size = New System.Drawing.Size(77, 23)
        Me.cmb_alterar_valor_unitario_pdv.TabIndex = 43
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))

    End Sub

End Class
